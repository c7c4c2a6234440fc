' Lets a scanner type codes into a grid of tUkolovyListok records and archives scanned records
' over a date range. KeyPress builds up a buffer of typed characters, and KeyDown on Enter reads
' that buffer. If the code contains "+1C-", KeyDown hands it to
' EditUkolovyListokSkenovanieRallevik through its shared nasledujuciDataMatrix field and then
' clicks the New button. Archiving asks for a date range and a selection mode. It then archives
' either every scanned record in the period or only the selected rows inside the range. The grid
' is refreshed afterwards.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraBars
Imports DevExpress.Xpo

Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridUkolovyListokSkenovanie

    Inherits uPanelGrid

    Public Overrides Sub PoInit()
        If Systemove.IsDesignMode Then Return

        ' DC_Postfix is set before MyBase.PoInit runs, so the base initialization already sees the
        ' "ES" suffix.
        If oAplikaciaData.SpolocneAppData.Rallevik Then DC_Postfix = "ES"
        MyBase.PoInit()
    End Sub

    ''' <summary>
    ''' Buffer pre skenovaný kód.
    ''' </summary>
    Private skenovanyText As System.Text.StringBuilder = New System.Text.StringBuilder()

    ''' <summary>
    ''' Čas posledného zachyteného znaku, pre detekciu, či už ide o ďalší sken.
    ''' </summary>
    Private poslednyZnak As DateTime = DateTime.MinValue

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            Dim skenovanyKod As String = skenovanyText.ToString().Trim()
            ' Only codes containing "+1C-" are captured. Any other Enter goes on to the grid's
            ' normal handling, and the buffer is left as it is until the next timeout clears it.
            If skenovanyKod.Contains("+1C-") Then
                e.Handled = True
                e.SuppressKeyPress = True
                skenovanyText.Clear()

                EditUkolovyListokSkenovanieRallevik.nasledujuciDataMatrix = skenovanyKod
                ' BeginInvoke delays the New click until the current key event has finished.
                BeginInvoke(Sub() Me.BarButtonItemNovy.PerformClick())
            End If
        End If
    End Sub

    Private Sub GridControl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridControl.KeyPress
        ' Characters that arrive within 100 ms of each other belong to one scan. For example, a
        ' scanner sending keys 20 ms apart keeps adding to the buffer, while a 300 ms pause starts
        ' a fresh one. The DateTime.MinValue start value means the very first key always clears
        ' the buffer.
        If DateTime.Now.Subtract(poslednyZnak).TotalMilliseconds > 100 Then
            skenovanyText.Clear()
        End If
        poslednyZnak = DateTime.Now

        ' The carriage return is kept out of the buffer, so the buffer holds only the scanned
        ' code.
        If e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ChrW(13) Then
            e.Handled = True
        Else
            skenovanyText.Append(e.KeyChar)
        End If
    End Sub

    Private Sub BarButtonItemArchivovatOznacene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemArchivovatOznacene.ItemClick
        Archivovat()
    End Sub

    Private Sub Archivovat()
        ' These defaults (1 January of the current year through today) are passed to the dialog,
        ' which may change them.
        Dim datumOd As Date = New Date(Today.Year, 1, 1)
        Dim datumDo As Date = Today
        Dim typ As eTypVyberu
        If Not Info.ZadajDatumOdDoASposobOznacenia("Archivácia skenovaných mzdových lístkov", "Rozsah dátumov lístkov:", datumOd, datumDo, typ) Then Return

        If datumOd.Date > datumDo.Date Then
            Info.Zakaz("Dátum od musí byť pred dátumom do.")
            Return
        End If

        Try
            Using uow As New UnitOfWorkEcoSun(CType(oAplikaciaData, AplikaciaDataEcosun))
                If typ = eTypVyberu.tvVybratDoklady Then
                    ' The upper bound is exclusive and set to the next midnight, so records later
                    ' in the day of datumDo still count. For example, datumDo of 10 May becomes <
                    ' 11 May 00:00. Only records with Typ = 1 are counted.
                    Dim datumDoVylucne As Date = datumDo.Date.AddDays(1)
                    Dim pocetSkenov = New XPQuery(Of tUkolovyListok)(uow).Count(Function(x) x.Typ = 1 AndAlso x.Datum >= datumOd.Date AndAlso x.Datum < datumDoVylucne)

                    If pocetSkenov = 0 Then
                        Info.Oznam("Vo vybranom rozsahu nie sú žiadne skenované lístky.")
                        Return
                    End If

                    If Not Info.Yn($"Archivovať všetkých {pocetSkenov} skenovaných lístkov v období?") Then
                        Return
                    End If

                    Dim archivovane = ArchivaciaSkenovanychUkolovychListkov.ArchivujZaObdobie(CType(oAplikaciaData, AplikaciaDataEcosun), datumOd, datumDo)
                    Info.Oznam($"Archivovaných lístkov: {archivovane}.")
                    Return
                End If

                Dim vsetky = DajOznacene(typ, uow)
                If vsetky Is Nothing OrElse vsetky.Count = 0 Then
                    Return
                End If

                ' Selected rows are checked against the range by date only, inclusive at both
                ' ends. Duplicate Oids are then removed.
                Dim listky = vsetky.Cast(Of tUkolovyListok)().Where(Function(x) x.Datum.Date >= datumOd.Date AndAlso x.Datum.Date <= datumDo.Date)
                Dim oidy = listky.Select(Function(x) x.Oid).Distinct.ToList

                If oidy.Count = 0 Then
                    Info.Oznam("Vo vybranom rozsahu nie sú žiadne lístky.")
                    Exit Sub
                End If

                If Not Info.Yn($"Archivovať {oidy.Count} skenovaných lístkov?") Then
                    Exit Sub
                End If

                Dim archivovane2 = ArchivaciaSkenovanychUkolovychListkov.Archivuj(uow, oidy, datumOd, datumDo)
                Info.Oznam($"Archivovaných lístkov: {archivovane2}.")
            End Using
        Catch ex As Exception
            Info.Zakaz(ex.Message)
        Finally
            Me.RefreshGrid()
        End Try
    End Sub
End Class

End Namespace
