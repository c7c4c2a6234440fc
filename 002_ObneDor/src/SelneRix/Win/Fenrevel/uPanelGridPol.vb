' Drives a document's item grid. The export button checks the focused line's document and calls
' ExportRalvevioTXT, which picks a folder, writes every line of that document to a
' semicolon-separated text file, stores the folder in the registry, records an export event and
' refreshes the grid. The import button opens an import form or starts the import directly. The
' row-count handler locks header fields on one invoice form and recalculates a kit-priced line on
' certain documents. Other handlers pick a specialised edit form and route the bulk-change and
' fill-in buttons. Option Compare Text makes string comparisons here, such as "VE" and "F",
' case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win.Controls
Imports ObneDor.SelneRix.Win.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports System.Linq

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid


    Private Sub BarButtonItemRalvevioExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRalvevioExport.ItemClick
        ' Any visibility other than Always makes the click do nothing.
        If BarButtonItemRalvevioExport.Visibility <> BarItemVisibility.Always Then Exit Sub

        Dim o As tPolFS = FocusedObject
        ' With no focused item the export still starts, and ExportRalvevioTXT itself reports that
        ' nothing is selected. Otherwise only delivery notes may be exported.
        If o Is Nothing OrElse o.DokladFS.DL Then
            ExportRalvevioTXT()
        Else
            Info.Vystraha("Export položiek do PODISu iba z dodacích listov.")
        End If

    End Sub

    Private Sub BarButtonItemRalvevioImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRalvevioImport.ItemClick
        If BarButtonItemRalvevioImport.Visibility <> BarItemVisibility.Always Then Exit Sub

        ' The form is always created first; the branches below only decide whether it is shown as
        ' a dialog or run directly.
        Dim f As New ImportIneTXT_Ralvevio(oAplikaciaWin, "pol", ParentObject)
        'Ak je nastavene, aby zobrazoval okno na vyber cesty pri importe z Ralvevio, zobrazime mu ho
        If EditDoklad.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty Then
            f.ShowDialog()
        Else
            ' With the path dialog turned off globally, the dialog still appears for the
            ' Claney_pohyb movement type; otherwise SpustiImport(False) runs without any dialog.
            If EditDoklad.Tpoh = eTpoh.Claney_pohyb Then  'Zobraz vzdy dialog
                f.ShowDialog()
            Else
                f.SpustiImport(False)
            End If
        End If

    End Sub

    Private Sub ExportRalvevioTXT()
        Dim bOk As Boolean = False
        Dim s As String = String.Empty

        If FocusedObject Is Nothing Then
            Info.Zakaz("Nie je označená žiadna položka")
            Exit Sub
        End If

        Dim o As tPolFS = FocusedObject
        Dim gOps As tNastaveniaOasisGlobal = o.AplikaciaDataSelneRix.Nastavenia.GlobalOasis
        'Ak je nastavene, aby zobrazoval okno na vyber cesty pri exporte do Ralvevio, zobrazime mu ho
        If gOps.Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty Then
            ' The dialog starts in the folder stored under DirVeCsv, which the export writes back
            ' once it finishes. If that value is empty, the user's Documents folder is used,
            ' passed through Retazce.AddBs.
            Dim dir As String = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""))
            If String.IsNullOrEmpty(dir) Then dir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            Dim fd As New FolderBrowserDialog
            fd.SelectedPath = dir
            ' Cancelling the dialog leaves bOk False, so no file is written and no event is
            ' recorded.
            If fd.ShowDialog = DialogResult.OK Then
                bOk = True
                s = fd.SelectedPath
            End If
        Else
            ' The configured path is used as given; it is not checked here before the file is
            ' opened.
            bOk = True
            s = gOps.Ralvevio_cestaPreExportImport
        End If
        If bOk Then
            Me.Cursor = Cursors.WaitCursor
            Dim nazovSuboru As String = ""

            ' The name comes from the document number, so number 1234 gives DL_1234.txt.
            ' FileMode.Create overwrites an existing file of that name.
            nazovSuboru = "DL_" & o.DokladFS.Cislo.ToString & ".txt"
            Dim fi As New System.IO.FileInfo(System.IO.Path.Combine(s, nazovSuboru))
            Dim s1 As System.IO.Stream = fi.Open(IO.FileMode.Create)
            ' Text is written in the Windows-1250 code page, and the header names the four columns
            ' written below.
            Dim w As New System.IO.StreamWriter(s1, System.Text.Encoding.GetEncoding(1250))
            w.WriteLine("CMAT;MNOZSTVO;ID_OP;ID_PV")
            Dim txtLine As String

            Dim bodkou As Boolean = gOps.Ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou
            'Ak nema ciarku ako oddelovac, tak nastavime nas vlastny 
            Dim ni As New Globalization.NumberFormatInfo()
            ' With bodkou set, a quantity of 2.5 is written as "2.500" by ToString("F3", ni);
            ' otherwise it is written as "2,500". This does not clash with the separator, because
            ' fields are split by semicolons.
            If bodkou Then
                ni.NumberDecimalSeparator = "."
            Else
                ni.NumberDecimalSeparator = ","
            End If
            Dim idOrganizacia As String
            ' When IdOrganizacie is empty, the ICO is exported instead. The same value is repeated
            ' on every line.
            If o.DokladFS.Organizacia.IdOrganizacie.IsEmpty Then
                idOrganizacia = o.DokladFS.Organizacia.ICO
            Else
                idOrganizacia = o.DokladFS.Organizacia.IdOrganizacie
            End If
            ' This stays empty when there is no delivery address or the address has no Prevadzka;
            ' the null-conditional stops at a missing address.
            Dim idPrevadzky As String = If(o.DokladFS.AdresaDorucenia?.Prevadzka Is Nothing, String.Empty, o.DokladFS.AdresaDorucenia.Prevadzka.IdPrevadzky)

            ' The focused line only selects the document. Every line of that document is exported,
            ' ordered by PoradieRiadku.
            For Each p As tPolFS In o.DokladFS.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                txtLine = String.Format("{0};{1};{2};{3}", p.SkladKarta.Katalog.Cislo, p.Vydaj.ToString("F3", ni), idOrganizacia,
                                        idPrevadzky)

                w.WriteLine(txtLine)
            Next
            w.Dispose()
            w.Close()
            If Info.Yn("Export do DL_*.TXT ukončený.",
                       $"Do priečinka {s} bol vygenerovaný súbor ({nazovSuboru})", "Otvoriť priečinok?") Then
                Systemove.OtvorPriecinok(s, ProcessWindowStyle.Normal)
            End If
            ' The folder is saved whether it came from the dialog or from the configured path.
            Microsoft.Win32.Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", s)
            o.DokladFS.VyrobUdalost(eUdalostZaznamu.Exportovany, eUdalostZaznamuTyp.Export, "", "RALVEVIO")
            RefreshGrid()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub uPanelGridPol_GridRowCountChanged() Handles Me.GridRowCountChanged
        ' This runs on every row-count change, so deleting the last line unlocks the same fields
        ' that adding a line locked.
        If oAplikaciaData.SpolocneAppData.Jaldebex AndAlso Me.Rezim = ePanelRezim.Edit AndAlso ParentObject IsNot Nothing AndAlso TypeOf (ParentObject) Is tDokladODPFV _
            AndAlso ParentForm IsNot Nothing AndAlso TypeOf (ParentForm) Is EditODPFV Then
            ' od 11.09.2023 pre Odpisove faktury z AVECANU nastavime, ze Organizaciu, FA adresu, special DA NEMOZNO MENIT, ak su zadane polozky
            Dim panelEdit As EditODPFV = CType(ParentForm, EditODPFV)
            If GridView.RowCount > 0 Then
                panelEdit.BSearchLookUpEditOrganizacia.ReadOnly = True
                panelEdit.BGridLookUpEditFaktAdresa.ReadOnly = True
                panelEdit.BGridLookUpEditXnoAdresaDorucenia.ReadOnly = True
                panelEdit.BTextEditICO.ReadOnly = True
                panelEdit.BLookUpEditICDPH.ReadOnly = True
            Else
                panelEdit.BSearchLookUpEditOrganizacia.ReadOnly = False
                panelEdit.BGridLookUpEditFaktAdresa.ReadOnly = False
                panelEdit.BGridLookUpEditXnoAdresaDorucenia.ReadOnly = False
                panelEdit.BTextEditICO.ReadOnly = False
                panelEdit.BLookUpEditICDPH.ReadOnly = False
            End If
        End If

        ' If Typ is Nothing, the null-conditional yields Nothing, which the condition treats as
        ' False.
        If Me.Rezim = ePanelRezim.Edit AndAlso ParentObject IsNot Nothing AndAlso TypeOf (ParentObject) Is tDokladCP AndAlso CType(ParentObject, tDokladCP).Typ?.CPvlastna Then
            ' Only the first line whose card is a tKartaSkladova flagged NaCpKalkulovatAkoSadu is
            ' picked.
            Dim polKalkulacnaSada As tPolCPCD = CType(CType(ParentObject, tDokladCP).Polozky.Cast(Of Object).Select(Function(p) CType(p, tPolCPCD)).Where(Function(p) TypeOf p.SkladKarta Is tKartaSkladova AndAlso CType(p.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu).FirstOrDefault, tPolCPCD)
            If polKalkulacnaSada IsNot Nothing Then
                ' That line's price becomes the sum of all other lines' prices, with itself
                ' counted as zero. For example, other lines at 10 and 15.50 give 25.50.
                polKalkulacnaSada.CenaBezDph = CType(ParentObject, tDokladCP).Polozky.OfType(Of tPolCPCD).Sum(Function(p) If(p Is polKalkulacnaSada, 0D, p.CenaBezDph))
            End If
        End If

    End Sub

    Private Sub uPanelGridPol_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        ' The focused row's tPolFS is matched through PolozkaPFOid to a tPolOPF record, queried in
        ' the same Uow.
        If oAplikaciaData.SpolocneAppData.Jaldebex AndAlso DC_Postfix = "VE" Then
            Dim polfs As tPolFS = GridView.GetRow(GridView.FocusedRowHandle)
            Dim polopf As tPolOPF = (From polopf1 In New XPQuery(Of tPolOPF)(Uow)
                                     Where polopf1.Oid = polfs.PolozkaPFOid).FirstOrDefault
            ' An OznacF of "F" blocks deletion. This handler only ever sets VymazDisabled to True,
            ' never back to False.
            If polopf?.GetMemberValue("OznacF")?.ToString = "F" Then
                VymazDisabled = True
            Else
            End If
        Else
        End If
    End Sub

    Private Sub uPanelGridPol_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        ' Vydaj_zo_sarze without a position change gets EditPolVIZamena. Any tDokladVI with a
        ' position change gets EditPolVIPozicieSarze, whatever its movement type. Every other case
        ' keeps the default EditForm.
        If TypeOf EditDoklad Is tDokladVI AndAlso EditDoklad.Typ?.TypPohybu?.Kod = eTpoh.Vydaj_zo_sarze AndAlso EditDoklad.Typ?.ZmenaSkladovejPozicie = False Then
            EditForm = GetType(EditPolVIZamena)
        ElseIf TypeOf EditDoklad Is tDokladVI AndAlso EditDoklad.Typ?.ZmenaSkladovejPozicie Then
            EditForm = GetType(EditPolVIPozicieSarze)
        End If
    End Sub

    Private Sub BarButtonItemHromZmenPoznamka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromZmenPoznamka.ItemClick
        HromadZmenaPol(eRezimHzPol.Poznamka)
    End Sub

    Private Sub BarButtonItemHromZmenCenaBezDPH_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromZmenCenaBezDPH.ItemClick
        ' With no focused line the click is ignored silently. With prices computed Zhora, the user
        ' is told the function is unavailable.
        If FocusedObject Is Nothing Then Exit Sub
        If EditDoklad.DphVypocet = eDphVypocet.Zhora Then
            Info.Zakaz("Funkcia nie je prístupná pre nastavenie výpočtu cien zhora")
        Else
            HromadZmenaPol(eRezimHzPol.CenaBezDPH)
        End If
    End Sub

    Private Sub BarButtonItemDoplnitPolozky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDoplnitPolozky.ItemClick
        ' No focus or mode check is made here before DoplnPolozkydoObjV runs.
        DoplnPolozkydoObjV()
    End Sub

End Class
End Namespace
