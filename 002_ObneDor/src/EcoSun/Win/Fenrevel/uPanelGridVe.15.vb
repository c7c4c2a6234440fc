' Handles keyboard shortcuts and an FTP upload action for a grid panel of documents. The key
' handler matches each exact Ctrl/Alt/Shift combination plus a key, then calls a print, payment,
' shipping, export or locking routine. Most of these act on the open document EditDoklad. Many
' shortcuts first check the matching toolbar item's Enabled or Visibility, so they do nothing
' while that item is unavailable. The FTP handler regenerates the document's PDF, copies it under
' a customer-prefixed name in the configured PDF folder, uploads the copy through a named FTP
' connection and deletes the copy.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports System.IO.Compression
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Charts.Model
Imports System.Linq.Expressions
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars.Dock
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Win
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList
Imports DevExpress.Xpo
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraCharts.Native
Imports DevExpress.RichEdit.Export
Imports DevExpress.RichEdit.Export.OpenDocument
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid
    Implements iFiscalEcoSunForm

#Region "Udalosti Gridu"

    ''' <summary>
    ''' As an Async Sub, the handler returns to the grid at the Await on Ctrl+E while Expedicia
    ''' continues later. e.Handled is not set anywhere here, so the key still goes on to normal grid
    ''' processing.
    ''' </summary>
    Private Async Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        ' Every branch tests all three modifier flags, so exactly one branch can match a given
        ' combination. Alt+Shift and Ctrl+Alt+Shift match no branch and do nothing.
        If e.Control = False And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F
                    ' The array overload prints reports 1 and 3 in one call, with the arrays
                    ' lining up by position, one entry per print. Plain F at 201 prints the same
                    ' pair and differs only in passing Shift instead of Ctrl as the key flag.
                    VytlacDokladOznacene(AddressOf SpolFunES.VytlacDokladVE, {1, 3}, {eTlacCezKlaves.Ctrl, eTlacCezKlaves.Ctrl}, {Me, Me}, {EditDoklad, EditDoklad}, {"", ""}, {False, False})
                Case Keys.L
                    ' Alt+L and plain L (203) both print report 33 with 132 and differ only in the
                    ' key flag. Shift+L prints 333 instead.
                    SpolFunES.VytlacDokladVE(33, eTlacCezKlaves.Ctrl, Me, EditDoklad, Nothing, False, False, 132)
                Case Keys.D
                    ' This is the single-print overload. Alt+D prints report 20, while plain D
                    ' prints report 2.
                    VytlacDokladOznacene(AddressOf SpolFunES.VytlacDokladVE, 20, eTlacCezKlaves.Ctrl, Me, EditDoklad, "", False)
                Case Keys.Z
                    ' Guarding on the toolbar button's Enabled keeps the shortcut in step with the
                    ' button, so a disabled button also blocks the key.
                    If BarButtonItemGenZber.Enabled Then UrobGenZber()
                Case Keys.J
                    If BarButtonItemEtikety.Enabled Then RobEtikety()
                Case Keys.S
                    If BarButtonItemStrono.Enabled Then urobStornoAktualnehoDokladu()
                Case Keys.N
                    If BarButtonNulujDoklad.Enabled Then NulovanieAktualnehoDokladu()
                Case Keys.W
                    ' Alt+W and Alt+B print reports 4 and 40 through VytlacDokladVEVY. Plain W and
                    ' B at 223 and 225 print the same reports with the Shift flag.
                    SpolFunES.VytlacDokladVEVY(4, eTlacCezKlaves.Ctrl, Me, EditDoklad)
                Case Keys.B
                    SpolFunES.VytlacDokladVEVY(40, eTlacCezKlaves.Ctrl, Me, EditDoklad)
                Case Keys.Insert
                    ' PerformClick raises the button's own ItemClick handler, so the same code
                    ' runs as for a mouse click.
                    If BarButtonItemVyraditZoSkladu.Enabled Then BarButtonItemVyraditZoSkladu.PerformClick()
                Case Keys.T
                    ' Runs only when the Pelvino application setting is on.
                    If ADE.SpolocneAppDataEcoSun.Pelvino Then GenerujDokladPrePelvinoCZ()
                Case Keys.K
                    ' Unlike its neighbours, Alt+K has no toolbar guard.
                    KontrolaDLBaz()
            End Select
        ElseIf e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    ' Both conditions must hold: the item is shown at all times and is enabled.
                    ' The non-short-circuit And evaluates both.
                    If BarButtonItemUhradaHotovostna.Visibility = BarItemVisibility.Always And BarButtonItemUhradaHotovostna.Enabled Then
                        HotovostnaUhrada()
                    End If
                Case Keys.F7
                    If BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Always And BarButtonItemPrevodSHOP.Enabled Then
                        ' The Nothing check is needed because reading .Oid on a missing document
                        ' would throw.
                        If Not EditDoklad Is Nothing Then VydajCezParagon(EditDoklad.Oid)
                    End If
                Case Keys.R
                    ' EditDoklad is passed as is, even when no document is open.
                    If BarButtonItemRozvozy.Enabled Then UrobRozvozy(EditDoklad, oAplikaciaWin, False)
                Case Keys.G
                    If BarButtonItemKatDokl.Enabled Then
                        kategorizujDoklad()
                    End If
                Case Keys.Q
                    ' This acts on the grid's focused row, not on EditDoklad. CType throws if that
                    ' row is not a tDokladFS, while Nothing passes through.
                    If BarButtonItemServisOprava.Visibility = BarItemVisibility.Always Then SpolfunOasis.ServisnaOpravaDokladu(CType(FocusedObject, tDokladFS), oAplikaciaWin, Me)
                Case Keys.F12
                    If BarButtonItemDokladPrecislovanie.Enabled Then DokladPrecislovanie()
                Case Keys.W
                    PoslatNaSchvalenie()
                Case Keys.L
                    If BarSubItemGLS.Visibility <> BarItemVisibility.Never Then GLS_TlacStitkov()
                Case Keys.Y
                    If BarSubItemUPS.Visibility <> BarItemVisibility.Never Then UPS_Funkcie()
                Case Keys.E
                    Await Expedicia()
                Case Keys.F
                    GenerujFa()
                Case Keys.K
                    ' The test <> Never accepts every visibility mode except Never, unlike the =
                    ' Always checks above, and it ignores Enabled.
                    If BarButtonItemCalririoAPI.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemCalririoAPI.PerformClick()
                    End If
                Case Keys.T
                    If BarButtonItemUlozStitok.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemUlozStitok.PerformClick()
                    End If
            End Select
        ElseIf e.Control = True And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.L
                    If BarSubItemGLS.Visibility <> BarItemVisibility.Never Then GLS_ImportBalikov()
                Case Keys.Z
                    If BarButtonUkazZberFADL.Enabled Then UkazZber()
                Case Keys.M
                    If BarButtonItemMailSablona.Visibility = BarItemVisibility.Always AndAlso BarButtonItemMailSablona.Enabled Then
                        BarButtonItemMailSablona.PerformClick()
                    End If
                Case Keys.N
                    If BarButtonItemPriraditNotifikaciaID.Visibility = BarItemVisibility.Always AndAlso BarButtonItemPriraditNotifikaciaID.Enabled Then
                        BarButtonItemPriraditNotifikaciaID.PerformClick()
                    End If
                Case Keys.T
                    If BarButtonItemTerminalEan.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemTerminalEan.PerformClick()
                    End If
                Case Keys.O
                    If BarButtonItemPoslatNaFTP.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemPoslatNaFTP.PerformClick()
                    End If
                Case Keys.S
                    If BarButtonItemGenerovatPDF_DL_PrinoRel.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemGenerovatPDF_DL_PrinoRel.PerformClick()
                    End If
                Case Keys.P
                    ' Unlike the other Ctrl+Alt keys, P clicks its button without any visibility
                    ' check.
                    BarButtonItemGenerovatPDF_DL.PerformClick()
                Case Keys.E
                    If BarButtonItemOdoslatEfaktury.Visibility <> BarItemVisibility.Never Then
                        BarButtonItemOdoslatEfaktury.PerformClick()
                    End If
                ' The cases from Q through Y match and then do nothing, which has the same effect
                ' as a key that is not listed.
                Case Keys.Q

                Case Keys.R

                Case Keys.U

                Case Keys.V

                Case Keys.W

                Case Keys.X

                Case Keys.Y

            End Select
        ElseIf e.Shift = True And e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    ' Shift+F6 passes eAkeSaldo.saldo, while plain F6 at 209 passes
                    ' eAkeSaldo.Úhrada. Each is guarded by its own button.
                    If BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.saldo)
                Case Keys.F4
                    If BarButtonPredkontDokladu.Enabled Then
                        ZobrazPredkontaciuDokladu()
                    End If
                Case Keys.F3
                    If BarButtonGenerAutoPredkonta.Enabled Then
                        SubGenerAutoPredkontacii()
                    End If
                Case Keys.G
                    ' Shift+G and Shift+Z click their buttons without checking Enabled or
                    ' Visibility.
                    BarButtonItemGenerovatKorekciuVyroby.PerformClick()
                Case Keys.Z
                    BarButtonItemZrusitKorekciuVyroby.PerformClick()
                Case Keys.L
                    SpolFunES.VytlacDokladVE(333, eTlacCezKlaves.Shift, Me, EditDoklad, Nothing, False, False, 132)
                Case Keys.E
                    ' Picks the export by FaSkl. Any value other than Sklady or Pelvino exports
                    ' nothing.
                    If FaSkl = eFaSkl.SKL Then
                        ExportTXTD(6, True)
                    End If
                    If FaSkl = eFaSkl.Pelvino Then
                        ExportTXTT(10, True)
                    End If
                Case Keys.Y
                    ' Shift+Y always passes True. Plain Y at 233 passes False, and only when a
                    ' carrier submenu is visible.
                    NastavPocetBalikov(True)
                Case Keys.W
                    PodpisovanieDokladu()
            End Select
        ElseIf e.Shift = True And e.Control = True And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.E
                    VytvorPDFOdosliAjPrilohy()
                Case Keys.Z
                    ' Locking and unlocking (Ctrl+Shift+O below) both receive the panel and its
                    ' unit of work Uow.
                    SpolfunOasis.UzamkniDoklad(Me, Uow)
                Case Keys.O
                    SpolfunOasis.Odomknidoklad(Me, Uow)
                Case Keys.D
                    BarButtonItemDodakCezFiskal.PerformClick()
            End Select
        ElseIf e.Shift = False And e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.F
                    VytlacDokladOznacene(AddressOf SpolFunES.VytlacDokladVE, {1, 3}, {eTlacCezKlaves.Shift, eTlacCezKlaves.Shift}, {Me, Me}, {EditDoklad, EditDoklad}, {"", ""}, {False, False})
                Case Keys.L
                    SpolFunES.VytlacDokladVE(33, eTlacCezKlaves.Shift, Me, EditDoklad, Nothing, False, False, 132)
                Case Keys.T
                    VytlacPrepravnyDoklad()
                Case Keys.D
                    VytlacDokladOznacene(AddressOf SpolFunES.VytlacDokladVE, 2, eTlacCezKlaves.Shift, Me, EditDoklad, "", False)
                Case Keys.F6
                    If BarButtonItemUhrada.Enabled Then urobUhraduSaldo(eAkeSaldo.Úhrada)
                Case Keys.Q
                    If BarButtonItemPrehOdbyObd.Enabled Then UkazBarButtonItemPrehOdbyObd(1)
                Case Keys.S
                    SaldoOrganizacie()
                Case Keys.P
                    ' ?. passes Nothing when no document is open. A document that is not a
                    ' tDokladFenrevelShop makes CType throw.
                    SpolFunES.ZobrazPartnera(Me, CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
                Case Keys.I
                    SpolFunES.UkazFinstat(CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
                Case Keys.F12
                    ' F12 only switches the editor type to EditVE. No form is opened here.
                    EditForm = GetType(EditVE)
                Case Keys.W
                    SpolFunES.VytlacDokladVEVY(4, eTlacCezKlaves.Shift, Me, EditDoklad)
                Case Keys.B
                    SpolFunES.VytlacDokladVEVY(40, eTlacCezKlaves.Shift, Me, EditDoklad)
                Case Keys.N
                    If BarButtonItemUhradaCezRoFiscal.Visibility = BarItemVisibility.Always And BarButtonItemUhradaCezRoFiscal.Enabled Then
                        UhradaCezRoFiscal()
                    End If
                Case Keys.Y
                    Dim prepraveBarItems() As BarItem = {BarSubItemCalririo, BarSubItemUPS, BarSubItemSPS, BarSubItem123kurier, BarSubItem123kurierCZ, BarSubItemDPD, BarSubItemSDS, BarSubItemPacketa}
                    ' The condition is true when at least one of the eight carrier submenus has
                    ' any visibility other than Never.
                    If prepraveBarItems.Where(Function(x) x.Visibility <> DevExpress.XtraBars.BarItemVisibility.Never).Any() Then
                        NastavPocetBalikov(False)
                    End If
            End Select
        End If
    End Sub

#End Region

#Region "Reporty postacia zakaznika"
    ''' <summary>
    ''' The flow is: regenerate the PDF for a tDokladVE, find it in the PDF folder by its expected
    ''' name, copy it under a customer-prefixed name, upload that copy to FTP, then delete the copy.
    ''' Any failure recorded in popisZavady is reported once at the end.
    ''' </summary>
    Private Async Sub BarButtonItemPoslatNaFTP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoslatNaFTP.ItemClick
        Dim plnyNazovPDFSuboru As String
        Dim pdfAdresar As IO.DirectoryInfo, suborPdf As IO.FileInfo, suborPdfZmenenyNazov As IO.FileInfo
        Dim nazovSuboru As String, novyNazovSuboru As String, popisZavady As String
        If EditDoklad Is Nothing Then Return
        If ExtensionsString.IsEmpty(ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF) Then
            Info.Zakaz("Chyba pri generovaní PDF - cesta pre PDF nie je vyplnená")
            Return
        End If
        ' Only a tDokladVE gets its PDF regenerated here. Other document types depend on a file
        ' already being in the folder. The attachments flag is True only while the generation is
        ' awaited.
        If TypeOf EditDoklad Is tDokladVE Then
            PribalitAjPrilohyKariet = True
            Await SpolFunES.AutomatGenerovaniePDFAsTask(EditDoklad, Me, True)
            PribalitAjPrilohyKariet = False
        End If

        plnyNazovPDFSuboru = ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF
        pdfAdresar = New IO.DirectoryInfo(plnyNazovPDFSuboru)

        ' Substring(2) drops the first two characters of the postfix and throws if it is shorter
        ' than two. For example, a postfix "XXABC" with Cislo 125 gives "ABC 125.pdf".
        nazovSuboru = $"{DC_Postfix.Substring(2)} {CType(EditDoklad, tDokladFS).Cislo}.pdf"

        ' The match is on the exact file name, which is case-sensitive under String =. GetFiles
        ' lists the whole folder and throws if the folder does not exist.
        suborPdf = pdfAdresar.GetFiles().Where(Function(x) x.Name = nazovSuboru).FirstOrDefault

        suborPdfZmenenyNazov = Nothing
        novyNazovSuboru = String.Empty
        popisZavady = String.Empty
        If Not suborPdf Is Nothing AndAlso suborPdf.Exists Then
            ' Customer name, a dash, then the file name with its spaces removed, e.g. "ABC
            ' 125.pdf" becomes "Name-ABC125.pdf". It casts EditDoklad to tDokladFenrevelShop and its
            ' Organizacia to tOrganizaciaBase.
            novyNazovSuboru = $"{CType(CType(EditDoklad, tDokladFenrevelShop).Organizacia, tOrganizaciaBase).Nazov}-{suborPdf.Name.Replace(" ", "")}"
            novyNazovSuboru = Subory.VratKorektnyNazovSuboru(novyNazovSuboru, "-"c)
            ' The target path is built by replacing nazovSuboru in the full path, and an existing
            ' file is overwritten. Every occurrence of that text in the path is replaced.
            My.Computer.FileSystem.CopyFile(suborPdf.FullName, suborPdf.FullName.Replace(nazovSuboru, novyNazovSuboru), True)
            ' The folder is listed again to get a FileInfo for the copy. The result is Nothing if
            ' the cleaned name does not match exactly.
            suborPdfZmenenyNazov = pdfAdresar.GetFiles().Where(Function(x) x.Name = novyNazovSuboru).FirstOrDefault

            ' This setting is read only after the copy exists. An early Return here leaves the
            ' renamed copy in the folder.
            Dim pripojenieFTP As String = CType(Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.UzivatelOasis.PripojenieFTP
            If ExtensionsString.IsEmpty(pripojenieFTP) Then
                Info.Zakaz("V nastaveniach nie je zadané FTP!")
                Return
            End If
            ' The connection is looked up by Nazov. If none is found, nothing is uploaded, the
            ' copy stays, and no message appears because popisZavady is still empty.
            Dim connFtp As tPripojenieFTP = Uow.FindObject(Of tPripojenieFTP)(CriteriaOperator.Parse("(Nazov = ?)", pripojenieFTP))
            If Not connFtp Is Nothing Then
                Dim pl As New PrenosFTP(connFtp)
                pl.UploadFile(suborPdfZmenenyNazov, popisZavady)
                ' Only the renamed copy is deleted. The original PDF stays in the folder.
                suborPdfZmenenyNazov.Delete()
            End If
        Else
            popisZavady = "Nie je žiadny súbor na odoslanie."
        End If
        ' popisZavady is set in the no-file branch above and is also handed to UploadFile. The
        ' user sees a warning whenever it ends up non-empty.
        If ExtensionsString.IsNotEmpty(popisZavady) Then
            Info.Vystraha($"Chyba pri odosielaní PDF na FTP server: ""{popisZavady}"".")
        End If
    End Sub
#End Region

End Class
End Namespace
