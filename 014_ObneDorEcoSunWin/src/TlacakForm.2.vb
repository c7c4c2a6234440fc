' This part of the form sets up its state when it is built and then runs printing either through
' the dialog or directly from a parameter object in RozhodniCoTlacak. Setup runs in a fixed order:
' the export settings object, tree images, parameter objects, the favourites tree, and then the
' per-application report record. Export settings move between oTypExportuRpt and
' PomOdkladaciObjektPreTlacak, which is saved to and loaded from the file path built by CestaMemo.
' Most Spracuj methods save the current settings, override the export type, export, and then
' reload, so the override is not what gets stored.
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Xapi
Imports ObneDor.EcoSun.Win.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Partial Public Class TlacakForm
    Inherits bXtraFormEcoSun

#Region "Property"
    Public WithEvents PomOdkladaciObjektPreTlacak As New OdkladaciObjektPreTlacak
    ''' <summary>
    ''' Builds the path once and caches it in _CestaMemo. The file name includes
    ''' AplikaciaData.ROT.Aplikacia, so each application keeps its own MemoHodnoty XML file in the
    ''' LayNew.Cesta folder.
    ''' </summary>
    Private Function CestaMemo() As String
        If String.IsNullOrEmpty(_CestaMemo) Then
            _CestaMemo = Path.Combine(LayNew.Cesta, String.Format("MemoHodnoty_{0}.xml", AplikaciaData.ROT.Aplikacia))
        End If
        Return _CestaMemo
    End Function


#End Region

#Region "Vytvorenie a inicializácia"
    ''' <summary>
    ''' nechcemOblubene must be set before Inicializuj runs, because Inicializuj reads it to skip
    ''' loading favourites and to hide the favourites and all-reports groups.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lTlacakObjekt As TlacakObjekt, lnechcemOblubene As Boolean)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akúkoľvek ďalšiu inicializáciu po volaní InitializeComponent().
        nechcemOblubene = lnechcemOblubene
        Inicializuj(lTlacakObjekt)

    End Sub

    ''' <summary>
    ''' Calls neither Inicializuj nor DefOParam, so oTypExportuRpt, oTlacakObjekt and the parameter
    ''' objects stay unset after this constructor.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akúkoľvek ďalšiu inicializáciu po volaní InitializeComponent().
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lTlacakObjekt As TlacakObjekt)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akúkoľvek ďalšiu inicializáciu po volaní InitializeComponent().
        Inicializuj(lTlacakObjekt)

    End Sub

    Private Sub Inicializuj(lTlacakObjekt As TlacakObjekt)
        ' In the designer, no runtime data is available, so all setup is skipped.
        If Systemove.IsDesignMode Then
            Return
        End If

        ' Created first because HodnotyUlozVsetky and HodnotyNacitajVsetky read and write it.
        oTypExportuRpt = New ObneDor.Fw.Win.TypExportuRpt

        pripravGroupsReports()
        ' Images must be in the list before InitOblubene builds the tree, since the nodes refer to
        ' them by state image index.
        PripravObrazky()
        oTlacakObjekt = lTlacakObjekt
        pTlacakParametreEcoSun = lTlacakObjekt.oTlacakParametreEcoSun
        Me.Text = Me.Text & " " & AplikaciaData.ROT.Aplikacia.ToString()
        oNodeHelper = New TlacakNodeHelper

        If Not nechcemOblubene = True Then
            InitOblubene()
        End If

        SetNastaveniePoStarte()

        TreeListVsetky.Appearance.Row.TextOptions.WordWrap = WordWrap.Wrap

        textVlastne = LCVlastne.Text
        DefOParam()
        ' Creates TlacakEcoSunParam through a constructor that takes these three arguments: the
        ' print parameters, Nothing and the application window. InicializujGroup then has to run
        ' before PoShowGroup.
        Dim propArr As [Object]() = Nothing
        propArr = New [Object]() {pTlacakParametreEcoSun, Nothing, Me.AplikaciaWinEcoSun}
        AktualneParametreTlace = CType(Activator.CreateInstance(GetType(TlacakEcoSunParam), propArr), TlacakEcoSunParam)
        AktualneParametreTlace.InicializujGroup()
        AktualneParametreTlace.PoShowGroup()
        If nechcemOblubene = True Then
            GroupOblubene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            GroupVsetky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' If there is no Panel, NechcemGroupVsetky is cleared before SkryGroupVsetky decides
        ' whether to show that group.
        If IsNothing(lTlacakObjekt.oTlacakParametreEcoSun.Panel) Then
            NechcemGroupVsetky = False
        End If
        SkryGroupVsetky()
    End Sub

    ''' <summary>
    ''' Uses its own unit of work and makes sure objtParametreReport is never Nothing. If no
    ''' tParametreReport exists for this application type, it creates and adds one; otherwise it
    ''' uses the first one and ignores any others.
    ''' </summary>
    Private Sub DefOParam()

        VlastnyUow = New UnitOfWorkEcoSun(AplikaciaData)
        'Načítanie pomocného parametra eviduje možnosti tlačí a ich miesto v strome

        EditCollectionParametreReport = New ObneDor.Fw.Data.XPCollectionSunDisplay(VlastnyUow, GetType(tParametreReport), CriteriaOperator.Parse("TypApp = ? ", AplikaciaData.SpolocneAppBase.Typ))

        If EditCollectionParametreReport.Count = 0 Then
            objtParametreReport = New tParametreReport(VlastnyUow)
            objtParametreReport.TypApp = AplikaciaData.SpolocneAppBase.Typ
            EditCollectionParametreReport.Add(objtParametreReport)
        Else
            objtParametreReport = CType(EditCollectionParametreReport(0), tParametreReport)
        End If

    End Sub

    Private Sub pripravGroupsReports()

    End Sub

    Public Overrides Sub HodnotyUlozVsetky()
        MyBase.HodnotyUlozVsetky()
        ' The base values are always saved. Export settings are written to the file only when the
        ' parameters are not external and the app is not a web app. Because And does not
        ' short-circuit, both conditions are always evaluated.
        If Not oTypExportuRpt.ParametrezVonka And Not AplikaciaData.SpolocneAppData.JeWebApp Then
            PomOdkladaciObjektPreTlacak.Subor = CestaMemo()
            PomOdkladaciObjektPreTlacak.TypExportTo = oTypExportuRpt.TypExportTo
            PomOdkladaciObjektPreTlacak.SendEmail = oTypExportuRpt.SendEmail
            PomOdkladaciObjektPreTlacak.Nastavenia = oTypExportuRpt.Nastavenia
            PomOdkladaciObjektPreTlacak.TypDesigneru = oTypExportuRpt.TypDesigneru
            PomOdkladaciObjektPreTlacak.Uloz()
        End If
    End Sub

    Public Overrides Sub HodnotyNacitajVsetky()
        If Not AplikaciaData.SpolocneAppData.JeWebApp Then
            MyBase.HodnotyNacitajVsetky()
            PomOdkladaciObjektPreTlacak.Subor = CestaMemo()
            PomOdkladaciObjektPreTlacak.Nacitaj()
        End If
        ' In a web app nothing is loaded from the file, but whatever PomOdkladaciObjektPreTlacak
        ' holds is still copied into oTypExportuRpt, and the export and designer icons are
        ' refreshed.
        oTypExportuRpt.TypExportTo = PomOdkladaciObjektPreTlacak.TypExportTo
        oTypExportuRpt.SendEmail = PomOdkladaciObjektPreTlacak.SendEmail
        oTypExportuRpt.Nastavenia = PomOdkladaciObjektPreTlacak.Nastavenia
        oTypExportuRpt.TypDesigneru = PomOdkladaciObjektPreTlacak.TypDesigneru
        nastavIkonyExportu()
        nastavIkonyDesigneru()
    End Sub

    Private Sub frmParametre_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        zahodlayouty()
    End Sub

    ''' <summary>
    ''' The trailing numbers are positions in the list and are used as state image indexes.
    ''' Inserting an image shifts every later index in all three tree lists that share this list.
    ''' </summary>
    Private Sub PripravObrazky()
        ImageList1.Images.Add(My.Resources.None_clip) '0
        ImageList1.Images.Add(My.Resources.Action_New) '1
        ImageList1.Images.Add(My.Resources.BO_Report) '2
        ImageList1.Images.Add(My.Resources.snap) '3
        ImageList1.Images.Add(My.Resources.exporttopdf_16x16) '4
        ImageList1.Images.Add(My.Resources.exporttoxml_16x16) '5
        ImageList1.Images.Add(My.Resources.exporttocsv_16x16) '6
        ImageList1.Images.Add(My.Resources.BO_ReportVlastny) '7
        ImageList1.Images.Add(My.Resources.Action_Export_ToExcel) '8
        ImageList1.Images.Add(My.Resources.PivotGridControl) '9
        ImageList1.Images.Add(My.Resources.Action_OrganizeDashboard) '10 'pre designer 
        ImageList1.Images.Add(My.Resources.richtext_16x16) '11
        TreeListVsetky.StateImageList = ImageList1
        TreeListAktualne.StateImageList = ImageList1
        TreeListOblubene.StateImageList = ImageList1
    End Sub

    ''' <summary>
    ''' Favourites are loaded and filled with defaults, and the favourites helper is made active
    ''' before VytvorStrom builds the tree. UzPrepolOblubene is set only after that has finished.
    ''' </summary>
    Private Sub InitOblubene()
        OblubeneHelper = New TlacakOblubeneHelper(Me)
        OblubeneHelper.NacitajOblubene()
        oTlacakObjekt.NaplnDefaultOblubene(False)
        TreeListOblubene.OptionsDragAndDrop.DragNodesMode = DevExpress.XtraTreeList.DragNodesMode.[Single]
        SetHelperToOblubene()
        VytvorStrom(oNodeHelper)
        UzPrepolOblubene = True
    End Sub


#End Region

#Region "Metódy Tlačového okna"
    ''' <summary>
    ''' With no parameter object, the dialog opens with UkonciLenTak set to True, and the flag is
    ''' reset when it closes. Any action other than ZobrazTlacak prepares the form without showing
    ''' it and loads saved settings, then copies the grid record choice if grid parameters exist
    ''' before running the action.
    ''' </summary>
    Public Sub RozhodniCoTlacak()
        If oParamPreTlacak Is Nothing Then
            UkonciLenTak = True
            ShowDialog()
            UkonciLenTak = False
            Return
        End If
        Select Case oParamPreTlacak.coRobit
            Case eTypCoTlacak.ZobrazTlacak
                ShowDialog()
            Case Else
                PripravPreBezShown()
                HodnotyNacitajVsetky()
                If Not AktualneParametreZgridu Is Nothing Then
                    DirectCast(AktualneParametreZgridu, TlacakEcoSunZGridu).DefaultAkeZaznamyGridu = oParamPreTlacak.CoeAkeZaznamyGridu
                End If
                Select Case oParamPreTlacak.coRobit
                    Case eTypCoTlacak.Tlac
                        TlacTlacitko()
                    Case eTypCoTlacak.TlacVyberom
                        TlaczVyberomTlacitko()
                    Case eTypCoTlacak.Preview
                        PreviewTlacitko()
                    Case eTypCoTlacak.Export
                        ExportTlacitko()
                    Case eTypCoTlacak.ExportPDF
                        SpracujPDF(False)
                    Case eTypCoTlacak.ExportPDFMail
                        SpracujPDF(True)
                    Case eTypCoTlacak.ExportHTML
                        SpracujHTML()
                    Case eTypCoTlacak.ExportParam
                        SpracujExport()
                    Case eTypCoTlacak.ExportPNG
                        SpracujPNG(False)
                    Case Else
                        ' An unlisted action exports a PDF only for the Kalendar and
                        ' PrehladUcetnychPripadov trees; for any other tree it does nothing.
                        If oTlacakObjekt.KohoChcemRozbalit = eTlacakStromVyber.Kalendar Or oTlacakObjekt.KohoChcemRozbalit = eTlacakStromVyber.PrehladUcetnychPripadov Then
                            SpracujPDF(False)
                        End If
                End Select
        End Select
    End Sub

    Private Sub SpracujExport()
        HodnotyUlozVsetky()
        NeotvaratExportTlace = NeotvaratSuborPoExporte()
        ' If oParamPreTlacak or its oTypExportuRpt is Nothing, GetValueOrDefault returns the
        ' default value of the type.
        oTypExportuRpt.TypExportTo = (oParamPreTlacak?.oTypExportuRpt?.TypExportTo).GetValueOrDefault()
        ExportTlacitko()
        HodnotyNacitajVsetky()
    End Sub

    Private Sub SpracujPDF(mail As Boolean)
        HodnotyUlozVsetky()
        NeotvaratExportTlace = NeotvaratSuborPoExporte()
        oTypExportuRpt.SendEmail = mail
        ' A fixed export type overrides the saved one only for this export. The
        ' HodnotyNacitajVsetky call that follows restores the saved value.
        oTypExportuRpt.TypExportTo = 0
        ExportTlacitko()
        HodnotyNacitajVsetky()
    End Sub
    Private Sub SpracujPNG(mail As Boolean)
        HodnotyUlozVsetky()
        NeotvaratExportTlace = NeotvaratSuborPoExporte()
        oTypExportuRpt.SendEmail = mail
        oTypExportuRpt.TypExportTo = 4
        ExportTlacitko()
        HodnotyNacitajVsetky()
    End Sub

    ''' <summary>
    ''' Unlike the other Spracuj methods, this one neither saves nor reloads, so the export type,
    ''' file name and folder stay in oTypExportuRpt afterwards. It needs oParamPreTlacak to be set,
    ''' which is always the case when it is reached from RozhodniCoTlacak.
    ''' </summary>
    Private Sub SpracujHTML()
        NeotvaratExportTlace = NeotvaratSuborPoExporte()
        oTypExportuRpt.TypExportTo = 3
        oTypExportuRpt.NazovSuboru = oParamPreTlacak.NazovSuboru
        oTypExportuRpt.Adresar = oParamPreTlacak.Adresar
        ExportTlacitko()
    End Sub

    ''' <summary>
    ''' Without a parameter object the exported file is not opened; otherwise the result is the
    ''' inverse of OtvaratExportTlace.
    ''' </summary>
    Private Function NeotvaratSuborPoExporte() As Boolean
        If oParamPreTlacak Is Nothing Then
            Return True
        End If
        Return Not oParamPreTlacak.OtvaratExportTlace
    End Function

    ''' <summary>
    ''' A tab value that is not listed leaves the active helper unchanged.
    ''' </summary>
    Public Sub ZmenAktivnyNode(zalozka As eTlacakZalozka)
        Select Case zalozka
            Case eTlacakZalozka.Všetky
                SetHelperToVsetky()
            Case eTlacakZalozka.Aktuálne
                SetHelperToAktualne()
            Case eTlacakZalozka.Obľúbené
                SetHelperToOblubene()
        End Select
    End Sub

#End Region

End Class
