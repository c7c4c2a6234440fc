' A read-only grid over archived tUkolovyListokArchiv records whose only action returns records
' from the archive. PoInit sets the data postfix, runs base initialisation, then hides the
' standard editing commands and locks the grid. The return button asks for a date range and a
' selection mode. Mode 6 returns every type-1 archived record in the range through VratZaObdobie;
' any other mode returns only the marked rows inside the range through VratZArchivu.
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridUkolovyListokSkenovanieArchiv
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overrides Sub PoInit()
        ' Skips all setup in the designer, where no application data exists.
        If Fw.Base.Systemove.IsDesignMode Then Return
        ' Set before MyBase.PoInit so the base initialisation already sees the postfix.
        Me.DC_Postfix = "ES"
        MyBase.PoInit()

        ZapniLenPrezeranie()

        Me.BarButtonItemPrezeranie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemCopy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemDalsie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemTabulka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.GridView.OptionsBehavior.Editable = False
    End Sub

    Private Sub BarButtonItemVratitOznacene_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVratitOznacene.ItemClick
        Vratit()
    End Sub

    Private Sub Vratit()

        ' Defaults to 1 January of the current year through today; the dialog can overwrite both
        ' values and the mode.
        Dim datumOd As New DateTime(Today.Year, 1, 1)
        Dim datumDo As DateTime = Today
        Dim sposob As Fw.Data.eTypVyberu

        If Not Fw.Win.Info.ZadajDatumOdDoASposobOznacenia("Vrátenie skenovaných mzdových lístkov z archívu", "Rozsah dátumov lístkov:", datumOd, datumDo, sposob) Then Return

        ' Compares date parts only, so a range of a single day is accepted whatever its time
        ' parts.
        If datumOd.Date > datumDo.Date Then
            Fw.Win.Info.Zakaz("Dátum od musí byť pred dátumom do.")
            Return
        End If

        Try
            Using oUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
                If sposob = 6 Then

                    ' Exclusive upper bound at the next midnight, so a range ending on the 10th
                    ' keeps a record stamped on the 10th at 23:59 and drops one on the 11th at
                    ' 00:00.
                    Dim datumDoNasledujuci = datumDo.Date.AddDays(1)
                    ' This count only drives the prompt; VratZaObdobie gets the application data,
                    ' not this unit of work.
                    Dim pocet = (From x In New XPQuery(Of tUkolovyListokArchiv)(oUow)
                                 Where x.Typ = 1 AndAlso
                                       x.Datum >= datumOd.Date AndAlso
                                       x.Datum < datumDoNasledujuci
                                 Select x).Count

                    If pocet = 0 Then
                        Fw.Win.Info.Oznam("Vo vybranom rozsahu nie sú žiadne archívne lístky.")
                        Return
                    End If

                    If Not Fw.Win.Info.Yn($"Vrátiť všetkých {pocet} archívnych lístkov v období?") Then Return

                    Dim n As Integer = ArchivaciaSkenovanychUkolovychListkov.VratZaObdobie(oAplikaciaData, datumOd, datumDo)

                    Fw.Win.Info.Oznam($"Vrátených lístkov: {n}.")

                Else

                    ' DajOznacene picks the rows for the chosen mode; an empty or missing result
                    ' ends quietly.
                    Dim oData As Fw.Data.XPCollectionSun = DajOznacene(sposob, oUow)
                    If oData Is Nothing OrElse oData.Count = 0 Then Return

                    Dim oOznacene = oData.Cast(Of tUkolovyListokArchiv)()
                    ' Filters in memory, inclusive at both ends by date, and Distinct passes each
                    ' Oid once.
                    Dim oVybrane = From s In oOznacene.Where(Function(x) x.Datum.Date >= datumOd.Date AndAlso x.Datum.Date <= datumDo.Date)
                                   Select s.Oid Distinct

                    ' Materialised once so the count shown and the list passed match.
                    Dim oPom = oVybrane.ToList

                    If oPom.Count = 0 Then
                        Fw.Win.Info.Oznam("Vo vybranom rozsahu nie sú žiadne lístky.")
                        Return
                    End If

                    If Not Fw.Win.Info.Yn($"Vrátiť {oPom.Count} skenovaných lístkov do hlavnej tabuľky?") Then Return

                    Dim n As Integer = ArchivaciaSkenovanychUkolovychListkov.VratZArchivu(oUow, oPom, datumOd, datumDo)

                    Fw.Win.Info.Oznam($"Vrátených lístkov: {n}.")

                End If

            End Using

        Catch ex As Exception
            Fw.Win.Info.Zakaz(ex.Message)
        Finally
            ' Runs after every Return inside the Try as well, so the grid reloads even when
            ' nothing was returned or an error was shown.
            Me.RefreshGrid()
        End Try

    End Sub

End Class
End Namespace
