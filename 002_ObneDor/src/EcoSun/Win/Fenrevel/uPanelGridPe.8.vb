' Handles toolbar clicks on the PE document grid panel. One handler lets the user pick a document
' from the previous accounting year and opens the edit form in new-document mode to reverse it.
' The others open XML, CSV or TXT import dialogs or a receipt scanning form, or start invoice
' generation. The reversal path passes state to the rest of the class through
' robimStornoDokladuMinRok and EditDokladMinRok, which are set before EditacnyFormularSpust runs.
Option Explicit On
Option Strict On

Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridPe
        Inherits uPanelGrid

        Private Sub BarButtonItemStornoMinRok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStornoMinRok.ItemClick
            Dim UowPom As UnitOfWorkEcoSun
            ' For a calendar year, the previous year is the current year number minus one.
            If (oAplikaciaData.ROT.AppRok.JeKalendarny) Then
                UowPom = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, CInt(Me.oAplikaciaData.RokAkoInt()) - 1, eAplikaciaTyp.EcoSun, "1")
            Else
                ' For a non-calendar year, the previous year comes from the dictionary lookup.
                ' Nothing means no such year exists, so the handler warns and stops.
                Dim appr = oAplikaciaData.ROTDict.PredoslyRok(oAplikaciaData.ROT.AppRok)
                If appr Is Nothing Then
                    Info.Vystraha("Predchádzajúci účtovný rok nie je definovaný.")
                    Exit Sub
                End If
                UowPom = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, appr.Rok, eAplikaciaTyp.EcoSun, "1")
            End If

            ' The dialog reads tDokladPE records through the previous year's unit of work, so the
            ' chosen document belongs to that year.
            Dim FoDoklad As New GridRok(GetType(tDokladPE), DirectCast(UowPom, UnitOfWorkSun), Me.oAplikaciaWin, Nothing, Nothing, True)
            If FoDoklad.ShowDialog() = DialogResult.OK Then
                Dim fo = DirectCast(FoDoklad.GridPanel.FocusedObject, tDokladPE)
                If fo Is Nothing Then Exit Sub
                ' The flags are set only when OverStorno returns True. They must be set before
                ' EditacnyFormularSpust so the new-document form can find the source document.
                If DokladyHelper.OverStorno(fo) Then
                    robimStornoDokladuMinRok = True
                    EditDokladMinRok = fo
                    EditacnyFormularSpust(EditMod.Novy, 0)
                End If
            End If
        End Sub

        Private Sub BarButtonItemImportXmlEcosunPE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportXmlEcosunPE.ItemClick
            ' This uses the same dialog as the next handler; only the eTpoh value differs.
            Dim fs = New ImportIneXmlEcosunPE(oAplikaciaData, eTpoh.zostatocnaPokladnica)
            fs.ShowDialog()
            fs.Dispose()
        End Sub

        Private Sub BarButtonItemImportXmlEcosunOtoceny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportXmlEcosunOtoceny.ItemClick
            Dim fs = New ImportIneXmlEcosunPE(oAplikaciaData, eTpoh.otocenaPokladnica)
            fs.ShowDialog()
            fs.Dispose()
        End Sub

        Private Sub BarButtonItemBlockyScan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBlockyScan.ItemClick
            Dim fs = New FormSkenovanieBlockovFenrevel(Me)
            ' The form receives this panel and, unlike the import dialogs, is not disposed here.
            fs.ShowDialog()
        End Sub

        Private Sub BarButtonItemImportPelmevexFD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportPelmevexFD.ItemClick
            ' Each import here gets the "PE" code and Nothing, and its dialog is disposed once it
            ' closes.
            Dim fs = New ImportIneCsv_Pelmevex(oAplikaciaWin, "PE", Nothing)
            fs.ShowDialog()
            fs.Dispose()
        End Sub

        Private Sub BarButtonItemImportLiraPrijemka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportLiraPrijemka.ItemClick
            Dim fs = New ImportIneTXT_LIRA(oAplikaciaWin, "PE", Nothing)
            fs.ShowDialog()
            fs.Dispose()
        End Sub

        Private Sub BarButtonItemShellCSV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemShellCSV.ItemClick
            Dim fs = New ImportIneCsvShellFakturaDosla(oAplikaciaWin, "PE", Nothing)
            fs.ShowDialog()
            fs.Dispose()
        End Sub

        ''' <summary>
        ''' The method name differs from the handled item, BarButtonItemGenerovanieFVASAS.
        ''' </summary>
        Private Sub BarButtonItemGenerovanieFV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovanieFVASAS.ItemClick
            ObrarelGenerovanieFV()
        End Sub


    End Class

End Namespace
