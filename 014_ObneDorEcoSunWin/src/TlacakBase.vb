' Provides the base for the print-parameter panels hosted in a TlacakForm, turning a tree item's
' settings into a report, Snap document, pivot, dashboard or filled FDF/PDF form. Entry points
' PredTlac, Tlac and Nahlad record where printing starts from (OdkialTlacim) and what to produce
' (coTlacim), and PripravReport and SpustiSnap later read those two fields to choose the data
' source and the action. Subclasses plug in through the Overridable hooks (Validator,
' UpravDataSource, CheckDataSource, JeTlacZGridu, OznamPrazdneData). The FDF methods share
' tempDirectory, tempUserDirectory and lExportPDF, so these must be set first. Control values are
' kept between sessions through one shared FormHodnotyXml store, which HodnotyNacitajVsetky fills
' and HodnotyUlozVsetky writes back and releases.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Drawing

''' <summary>
''' Most Overridable members here are empty or return a fixed value, so a subclass that does not
''' override them gets no validation, no data-source changes and no empty-data notice.
''' </summary>
Public Class TlacakBase
    Inherits parParametreBase

    ''' <summary>
    ''' Recomputed from the tree item's ImageIndex each time SchovajTlacitko runs, so the Report
    ''' default lasts only until then.
    ''' </summary>
    Public TypTlacenia As eTypTlaceniaTlacak = eTypTlaceniaTlacak.Report
    Public Zgridu As Boolean = False
    ''' <summary>
    ''' Used as the FDF source object only when there is no grid panel to take data from.
    ''' </summary>
    Public Uow As data.UnitOfWorkEcoSun
    Public DashBoardCollection As Object
    Public DashBoardFiltering As String
    Public PivotCollection As Object
    Public PivotFiltering As String
    Public Filtering As DevExpress.Data.Filtering.CriteriaOperator
    Public TypCollection As Type
    Public oAplikaciaWin As AplikaciaWinEcoSun
    Public ReadOnlySet As Boolean = False
    Public oTlacakParametreEcoSun As TlacakParametreEcoSun
    Public oTlacakTree As TlacakForm.TlacakTreeItem
    Public oTlacakEcoSunZGridu As TlacakEcoSunZGridu
    ''' <summary>
    ''' Overwritten by every call to PredTlac, Tlac and Nahlad; PripravReport and PripravSnap branch
    ''' on it, so one of those must run first.
    ''' </summary>
    Public OdkialTlacim As eGroupNastavenieTlace = eGroupNastavenieTlace.PodlaGridu
    ''' <summary>
    ''' Reset to True at the start of each print entry point, then cleared when validation or the
    ''' grid delegate refuses.
    ''' </summary>
    Public MozemTlacit As Boolean = True
    Public oMemoryParametreRpt As MemoryParametreRptEcoSun

    ''' <summary>
    ''' Folder holding the template PDF and FDF files; it must be set before any FDF method runs,
    ''' because Path.Combine throws on a Nothing part.
    ''' </summary>
    Public tempDirectory As String
    ''' <summary>
    ''' In TlacPolozkuFdf a non-empty value gets lDirectoryName appended on every call, so two calls
    ''' with "A" starting from base give base\A\A; the PAM, PU and JU variants instead rebuild it
    ''' from their own parameter each time.
    ''' </summary>
    Public tempUserDirectory As String
    ''' <summary>
    ''' Must be assigned, usually by a subclass, before any FDF method runs; every one of them calls
    ''' it without a Nothing check.
    ''' </summary>
    Public lExportPDF As ExportToFDF
    Public UzBolShow As Boolean = False
    ''' <summary>
    ''' Set True when a target directory cannot be created; nothing in this class resets it to
    ''' False.
    ''' </summary>
    Public Nepokracuj As Boolean = False
    Public OdstranDiaktritikuCesty As Boolean = True
    Public TlacitAjDeti As Boolean = False
    Public DatumZistovaniaStavu As DateTime

#Region "Constructor"
    ''' <summary>
    ''' Parameterless form, used when the panel is built without a tree item, for example by the
    ''' designer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' References are stored only outside design mode, so at design time the fields stay Nothing;
    ''' ReadOnlySet is copied only when parameters are supplied and otherwise keeps False.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        If Not IsDesignMode() Then
            oAplikaciaWin = lAplikaciaWinEcoSun
            oTlacakTree = lTlacakTree
            oTlacakParametreEcoSun = lParamParEcoSun
            If lParamParEcoSun IsNot Nothing Then
                ReadOnlySet = oTlacakParametreEcoSun.ReadOnlySet
            Else


            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' oTlacakParametreEcoSun must not be Nothing. Or does not short-circuit, so all three tests
    ''' run; a Nothing replacement type makes the first term Nothing, which counts as false unless
    ''' one of the other terms is True. A panel type matching the allowed type, or an allowed type
    ''' of uPanelGrid itself, also passes.
    ''' </summary>
    Public Function JeToMojPanel() As Boolean
        If oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso (oTlacakParametreEcoSun.Panel.NahradnyTypPreTlacak?.Equals(Me.oTlacakTree.PovolenyGridPanel.Name) Or oTlacakParametreEcoSun.Panel.[GetType] = Me.oTlacakTree.PovolenyGridPanel Or Me.oTlacakTree.PovolenyGridPanel.Equals(GetType(uPanelGrid))) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Base rule: any non-zero origin counts as ready and zero does not; subclasses that build a
    ''' real collection override this.
    ''' </summary>
    Public Overridable Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        If odkial <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' TypCollection changes only on success, so a failed call keeps the type from the previous
    ''' call.
    ''' </summary>
    Public Overridable Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As Type) As Boolean
        If odkial <> 0 AndAlso lTypCollection IsNot Nothing Then
            TypCollection = lTypCollection
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the tree item's ImageIndex into TypTlacenia and then sets the parent form's buttons to
    ''' match. For example, ImageIndex 7 gives Ziaden, which disables designer, direct print,
    ''' printer choice and export, and captions the preview button "Vytvoriť".
    ''' </summary>
    Public Sub SchovajTlacitko(ByVal enabled As Boolean)
        Select Case oTlacakTree.ImageIndex
            Case 1
                TypTlacenia = eTypTlaceniaTlacak.Ziaden
            Case 2
                TypTlacenia = eTypTlaceniaTlacak.Report
            Case 3
                TypTlacenia = eTypTlaceniaTlacak.Snap
            Case 4
                TypTlacenia = eTypTlaceniaTlacak.FDF
            Case Else
                TypTlacenia = eTypTlaceniaTlacak.Ziaden
        End Select

        ' Report and Snap enable everything; Report still disables the designer for the tree item
        ' whose Index is 100001.
        Select Case TypTlacenia
            Case eTypTlaceniaTlacak.Report
                Me.parentTlacakParam.cmdTlacimTlacakom.Enabled = True
                Me.parentTlacakParam.cmdNahlad.Enabled = True
                Me.parentTlacakParam.cmdNahlad.Text = "Náhľad"
                Me.parentTlacakParam.BSimpleButtonVyberTlace.Enabled = True
                Me.parentTlacakParam.DropDownButtonExport.Enabled = True
                If Me.oTlacakTree.Index <> 100001 Then
                    Me.parentTlacakParam.BSimpleButtonDesigner.Enabled = True

                Else
                    Me.parentTlacakParam.BSimpleButtonDesigner.Enabled = False
                End If
            Case eTypTlaceniaTlacak.Snap
                Me.parentTlacakParam.BSimpleButtonDesigner.Enabled = True
                Me.parentTlacakParam.cmdTlacimTlacakom.Enabled = True
                Me.parentTlacakParam.cmdNahlad.Enabled = True
                Me.parentTlacakParam.cmdNahlad.Text = "Náhľad"
                Me.parentTlacakParam.BSimpleButtonVyberTlace.Enabled = True
                Me.parentTlacakParam.DropDownButtonExport.Enabled = True
            Case eTypTlaceniaTlacak.FDF
                Me.parentTlacakParam.BSimpleButtonDesigner.Enabled = False
                Me.parentTlacakParam.cmdTlacimTlacakom.Enabled = False
                Me.parentTlacakParam.cmdNahlad.Enabled = True
                ' FDF keeps only the preview button, and its caption depends on whether the parent
                ' tree index is 556.
                Me.parentTlacakParam.cmdNahlad.Text = If(oTlacakTree.ParentIndex = 556, "Vytvoriť CSV", "Vytvoriť PDF")
                Me.parentTlacakParam.BSimpleButtonVyberTlace.Enabled = False
                Me.parentTlacakParam.DropDownButtonExport.Enabled = False
            ' Reached for Ziaden, which covers ImageIndex 1 and any index above 4. Only 7, 8 and 9
            ' get their own captions; every other index falls back to "Vytvoriť".
            Case Else
                Me.parentTlacakParam.BSimpleButtonDesigner.Enabled = False
                Me.parentTlacakParam.cmdTlacimTlacakom.Enabled = False
                Me.parentTlacakParam.cmdNahlad.Enabled = True

                If oTlacakTree.ImageIndex = 7 Then
                    Me.parentTlacakParam.cmdNahlad.Text = "Vytvoriť"
                ElseIf oTlacakTree.ImageIndex = 8 Then
                    Me.parentTlacakParam.cmdNahlad.Text = "Vytvoriť súbor"
                ElseIf oTlacakTree.ImageIndex = 9 Then
                    Me.parentTlacakParam.cmdNahlad.Text = "Zobraziť"
                Else
                    Me.parentTlacakParam.cmdNahlad.Text = "Vytvoriť"
                End If
                Me.parentTlacakParam.BSimpleButtonVyberTlace.Enabled = False
                Me.parentTlacakParam.DropDownButtonExport.Enabled = False
        End Select
    End Sub

    Public Sub SchovajTlacitkoTlac()

    End Sub

    Public Overridable Sub InicializujGroup()
    End Sub

    Public Overridable Sub LostPage()

    End Sub


    Public Overridable Sub ZmenTlacitka()


        SchovajTlacitkoTlac()
    End Sub

    ''' <summary>
    ''' Set only by code outside this class; nothing here reads it.
    ''' </summary>
    Public JeZiva As Boolean = False
    ''' <summary>
    ''' Together with the tree's ParentIndex this forms the key under which control values are
    ''' remembered; any value other than PodlaGridu or Vlastne turns remembering off.
    ''' </summary>
    Public TypParametrov As eGroupNastavenieTlace = eGroupNastavenieTlace.Nedefinovane
    Public UzInitializoval As Boolean = False
    Public coTlacim As eTypTlace

    ''' <summary>
    ''' Subclasses that override this should call the base so UzInitializoval is still set.
    ''' </summary>
    Public Overridable Sub PoShowGroup()
        UzInitializoval = True
    End Sub

    Public Overridable Sub PridajVlastne(ByVal lTlacakTree As TlacakForm.TlacakTreeItem, ByVal akyreport As String)
        parentTlacakParam.pridavamVlastne(lTlacakTree, akyreport)
    End Sub

    ''' <summary>
    ''' Copies default to 1 with merging on. An iTlacDokladu helper overrides both, then
    ''' oParamPreTlacak overrides the count only when it is above 0 but always overrides merging.
    ''' Example: a helper count of 3 with oParamPreTlacak at 0 stays 3; with oParamPreTlacak at 2 it
    ''' becomes 2.
    ''' </summary>
    Public Overridable Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        Dim poctool As Short = 1
        Dim zjednotit As Boolean = True
        If Me.parentTlacakParam?.AktualnePomocneParametre IsNot Nothing Then
            If TypeOf (Me.parentTlacakParam.AktualnePomocneParametre) Is iTlacDokladu Then
                poctool = CType(Me.parentTlacakParam.AktualnePomocneParametre, iTlacDokladu).PocetKopii
                zjednotit = CType(Me.parentTlacakParam.AktualnePomocneParametre, iTlacDokladu).ZjednotitKopie
            End If
        End If
        ' The new memory parameters are attached to whichever panel the form reports as current,
        ' preferring AktualneParametre over AktualneParametreZgridu.
        Dim lTlacakBase As TlacakBase = Nothing
        If Me.parentTlacakParam.AktualneParametre IsNot Nothing Then
            lTlacakBase = Me.parentTlacakParam.AktualneParametre
        ElseIf Me.parentTlacakParam.AktualneParametreZgridu IsNot Nothing Then
            lTlacakBase = Me.parentTlacakParam.AktualneParametreZgridu
        End If

        ' Disposed before replacing, so each run starts from a fresh memory parameter object.
        If lTlacakBase IsNot Nothing AndAlso lTlacakBase.oMemoryParametreRpt IsNot Nothing Then lTlacakBase.oMemoryParametreRpt.Dispose()

        lTlacakBase.oMemoryParametreRpt = New MemoryParametreRptEcoSun(Me.oAplikaciaWin)
        If Me.parentTlacakParam IsNot Nothing AndAlso Me.parentTlacakParam.oParamPreTlacak IsNot Nothing Then
            If Me.parentTlacakParam.oParamPreTlacak.PocetKopii > 0 Then
                poctool = Me.parentTlacakParam.oParamPreTlacak.PocetKopii
            End If
            zjednotit = Me.parentTlacakParam.oParamPreTlacak.ZjednotitKopie
            lTlacakBase.oMemoryParametreRpt.ObjectKonkretnejTlace = Me.parentTlacakParam.oParamPreTlacak.ObjectKonkretnejTlace
        End If
        lTlacakBase.oMemoryParametreRpt.PocetKopii = poctool
        lTlacakBase.oMemoryParametreRpt.ZjednotitKopie = zjednotit
        ' The form's report settings are copied over after copies and merging are set, so they
        ' arrive on the new object.
        If Me.parentTlacakParam.objtParametreReport IsNot Nothing Then lTlacakBase.oMemoryParametreRpt.otPrametreRPT.ImportPropertyFrom(Me.parentTlacakParam.objtParametreReport)


    End Sub

    ''' <summary>
    ''' Only validates; MozemTlacit is both stored and returned, so callers can use either.
    ''' </summary>
    Public Overridable Function PredTlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        OdkialTlacim = odkial
        coTlacim = lcotlacim
        MozemTlacit = True

        If Not Validator() Then MozemTlacit = False
        Return MozemTlacit
    End Function

    ''' <summary>
    ''' The main heading is set from the tree node name before anything else, so it applies on every
    ''' path, including the delegated one.
    ''' </summary>
    Public Overridable Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        Me.parentTlacakParam.objtParametreReport.NadpisHlavny = Me.oTlacakTree.NodeNazov

        OdkialTlacim = odkial
        coTlacim = lcotlacim
        MozemTlacit = True
        ' When printing from the grid with a grid delegate present, its result is final and this
        ' panel's Validator is skipped.
        If (OdkialTlacim = eGroupNastavenieTlace.PodlaGridu) And (oTlacakEcoSunZGridu IsNot Nothing) Then
            MozemTlacit = Me.oTlacakEcoSunZGridu.Tlac(odkial, coTlacim)
            Return MozemTlacit
        End If

        If Not Validator() Then MozemTlacit = False
        Return MozemTlacit
    End Function

    ''' <summary>
    ''' Calls Cakaj before recording the origin and action, and always returns True; it does not run
    ''' Validator.
    ''' </summary>
    Public Overridable Function Nahlad(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        Cakaj(True, "Pracujem")
        OdkialTlacim = odkial
        coTlacim = lcotlacim
        MozemTlacit = True
        Return MozemTlacit
    End Function

    Public Overridable Sub ChcemPridatVlastne()
        ' The base refuses, naming the control in the message; panels that support their own items
        ' must override this.
        Zakaz({"Nie je definovaná funkcia ChcemPridatVlastne pre " & Me.Name})
    End Sub

    Private _DefaultAkeZaznamyGridu As eAkeZaznamyGridu = eAkeZaznamyGridu.Nedefinovane
    Public Property DefaultAkeZaznamyGridu As eAkeZaznamyGridu
        Get
            Return _DefaultAkeZaznamyGridu
        End Get
        Set(value As eAkeZaznamyGridu)
            _DefaultAkeZaznamyGridu = value
        End Set
    End Property

    Public ChcemVsetky As Boolean = False
    Public ZakazaneSpolocne As Boolean
    ''' <summary>
    ''' A Nothing argument resets the record choice to Nedefinovane but leaves ChcemVsetky as it
    ''' was.
    ''' </summary>
    Public Overridable Sub PrepniNastavnia(ByVal lAkoZapnutGridove As AkoZapnutGridove)
        If lAkoZapnutGridove IsNot Nothing Then
            DefaultAkeZaznamyGridu = lAkoZapnutGridove.AkyTypMaDat
            ChcemVsetky = lAkoZapnutGridove.ChcemVsetky
        Else
            DefaultAkeZaznamyGridu = eAkeZaznamyGridu.Nedefinovane
        End If
    End Sub


    Public Overridable Sub preverradioButton()
    End Sub

    Public Overridable Sub PrepniNastavnia(ByVal lTypOznacovaniaVX As VXOznacAttribute.TypOznacovaniaVX)

    End Sub


    ''' <summary>
    ''' Base accepts any source; returning False makes PripravReport call OznamPrazdneData and
    ''' return False.
    ''' </summary>
    Protected Overridable Function CheckDataSource(ByVal lDataSource As Object) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Heading precedence: an existing NadpisHlavny stays, else the helper's NadpisReportu, else
    ''' lreportTitle. The memory unit of work is committed at the end so the report reads the values
    ''' just set.
    ''' </summary>
    Private Sub PripravMemoryParametreRpt(ByVal lreportTitle As String, ByVal lReportHelperBase As ReportHelperBase)

        PripravParametreReportu(OdkialTlacim, coTlacim)
        If oMemoryParametreRpt IsNot Nothing Then
            If [String].IsNullOrEmpty(oMemoryParametreRpt.otPrametreRPT.NadpisHlavny) Then
                If lReportHelperBase IsNot Nothing Then
                    oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = lReportHelperBase.NadpisReportu
                Else
                    oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = lreportTitle
                End If
            End If
            oMemoryParametreRpt.MemoryUow.CommitChanges()

        End If
    End Sub

    ''' <summary>
    ''' Builds the report object named by TypReportu through Activator, then shows, designs, prints
    ''' or exports it according to coTlacim. The argument order passed must match that type's
    ''' constructor. The result is False for a missing or rejected data source or a PreverProblem,
    ''' and True otherwise, including when coTlacim matches no branch.
    ''' </summary>
    Public Overridable Function PripravReport(ByRef lreportName As String, ByRef lreportTitle As String, Optional ByVal filePath As String = Nothing, Optional ByVal filePassword As String = Nothing, Optional ByVal lReportParObj As ReportParObj = Nothing, Optional ByVal lReportHelperBase As ReportHelperBase = Nothing, Optional ByVal lRobitDeepReload As Boolean = False) As Boolean

        PripravMemoryParametreRpt(lreportTitle, lReportHelperBase)
        oMemoryParametreRpt.NameTree = Me.oTlacakTree.NodeNazov 'pridal som  aby mohli vytvoriť osobitný súbor ...  nevnímajú ad hoc reporty len stromčeky
        Me.rpt = Nothing
        ' Only spaces are replaced, e.g. "Stav skladu" becomes "Stav_skladu"; the title keeps its
        ' spaces.
        Dim lreportObjectName As String = lreportName.ToString.Replace(" ", "_")
        ' Uses And, not AndAlso, so both tests run; the dashboard branch needs both the dashboard
        ' application type and a main collection.
        If CType(Me.oAplikaciaWin.AplikaciaDataEcoSun, AplikaciaDataEcoSun).SpolocneAppBase.Typ = eAplikaciaTyp.DashBoardEcoSun And Me.MainCollection IsNot Nothing Then
            Me.rpt = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, TypCollection, MainCollection, lreportObjectName, lreportTitle, String.Empty, Me.oMemoryParametreRpt, lReportParObj, lRobitDeepReload)
        ElseIf OdkialTlacim = eGroupNastavenieTlace.PodlaGridu And Me.oTlacakParametreEcoSun.Panel IsNot Nothing Then
            ' The record choice starts at Zakladne, is replaced by the grid delegate's choice, and
            ' is finally replaced by JeTlacZGridu when that reports True.
            Dim com As eAkeZaznamyGridu = eAkeZaznamyGridu.Zakladne
            If Not IsNothing(oTlacakEcoSunZGridu) Then
                com = oTlacakEcoSunZGridu.CoeAkeZaznamyGridu 'najprv nastavím pre všetky, ale ak je to DŠFLOW, tak ho preverím čoho je
            End If
            Dim lE As (Je As Boolean, coe As eAkeZaznamyGridu) = JeTlacZGridu()
            If lE.Je Then
                com = lE.coe
            End If

            ' The grid's filter text and description go into the report parameters so the printed
            ' output can show them.
            oMemoryParametreRpt.otPrametreRPT.FilterGrid = Me.oTlacakParametreEcoSun.Panel.GridView.FilterPanelText
            oMemoryParametreRpt.otPrametreRPT.FilterGridPopis = Me.oTlacakParametreEcoSun.Panel.filterPanelPopis()

            ' For the helper with idTlace 100001 the real record choice is handed to the helper,
            ' and the report constructor receives -2 instead.
            If lReportHelperBase IsNot Nothing AndAlso lReportHelperBase.idTlace = 100001 Then

                lReportHelperBase.eAkeZaznamyGridu = com
                com = -2
            End If

            Me.rpt = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, Me.oTlacakParametreEcoSun.Panel, com, lreportObjectName, lreportTitle, String.Empty, Me.oMemoryParametreRpt, lReportParObj, lRobitDeepReload)

        Else
            Me.rpt = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, TypCollection, MainCollection, lreportObjectName, lreportTitle, String.Empty, Me.oMemoryParametreRpt, lReportParObj, lRobitDeepReload)
        End If

        ' The hook runs after the report object exists and before its data source is checked, so
        ' overrides can change that source.
        UpravDataSource()
        If Me.rpt IsNot Nothing AndAlso CheckDataSource(Me.rpt.DataSource) Then

            Me.rpt.oTypExportuRpt = Me.parentTlacakParam.oTypExportuRpt
            ' A problem reported by the report returns False without calling OznamPrazdneData.
            If Me.rpt.PreverProblem Then Return False

            Me.rpt.oReportHelperBase = lReportHelperBase
            ' Both designer variants share one call and differ only in the ribbon flag.
            If coTlacim = eTypTlace.Report Then
                Me.rpt.ShowPreviewReport(filePath, filePassword, False)
            ElseIf coTlacim = eTypTlace.Designer Then

                Me.rpt.ShowDesignerReport(filePath, False)
            ElseIf coTlacim = eTypTlace.DesignerRibon Then
                Me.rpt.ShowDesignerReport(filePath, True)
            ElseIf coTlacim = eTypTlace.TlacitPriamo Or coTlacim = eTypTlace.TlacitZVyberom Or coTlacim = eTypTlace.ExportTo Then
                ' An export type set on the print parameters replaces the form's type assigned
                ' just above.
                If Me.parentTlacakParam?.oParamPreTlacak?.oTypExportuRpt IsNot Nothing Then
                    Me.rpt.oTypExportuRpt = Me.parentTlacakParam?.oParamPreTlacak?.oTypExportuRpt
                End If
                Me.rpt.PrintReport(coTlacim)
                ' The exported file list is passed back so the caller of the print parameters can
                ' use it.
                If Me.parentTlacakParam.oParamPreTlacak IsNot Nothing Then
                    Me.parentTlacakParam.oParamPreTlacak.ListExportovanychSuborov = Me.rpt.ListExportovanychSuborov
                End If

            End If
        Else
            OznamPrazdneData()
            Return False
        End If
        Return True
    End Function

    Public Overridable Sub UpravDataSource()

    End Sub

    Public Overridable Sub OznamPrazdneData()
    End Sub

    ''' <summary>
    ''' Base reports False, so the grid delegate's record choice stands in PripravReport.
    ''' </summary>
    Public Overridable Function JeTlacZGridu() As (Je As Boolean, coe As eAkeZaznamyGridu)
        Return (False, eAkeZaznamyGridu.Vsetky)
    End Function

    ''' <summary>
    ''' Renames the default data source to the title and returns its first object. It returns
    ''' Nothing when reading the first item throws or yields Nothing, each with a warning. With no
    ''' default data source it returns Nothing silently.
    ''' </summary>
    Public Function PripravDataSourceSnap(ByVal snap As Fw.Win.SnapPrehladBase, ByVal lreportTitle As String) As XPObjectObneDor

        Dim lXPObjectObneDor As XPObjectObneDor = Nothing
        If snap.oSnapDataSourceDictionary.GetDefDS IsNot Nothing Then
            snap.oSnapDataSourceDictionary.GetDefDS.oDataSource.DataSourceName = lreportTitle
            Dim ds As DevExpress.Snap.Core.API.DataSourceInfo

            ds = snap.oSnapDataSourceDictionary.GetDefDS.oDataSource

            Try
                lXPObjectObneDor = ds.DataSource(0)
            Catch ex As Exception
                Vystraha("Prázdny dátový zdroj pri vytvorení šablóny!", ex.Message)
                Return Nothing
            End Try
            If lXPObjectObneDor Is Nothing Then
                Vystraha("Nebol označený žiadny záznam, ku ktorému sa vytvára šablóna !")
                Return Nothing
            End If
        End If

        Return lXPObjectObneDor
    End Function


    ''' <summary>
    ''' The Filtering parameter shadows the field of the same name, so the field is not used here.
    ''' </summary>
    Public Sub PripravPivot(ByVal lXpoDataSource As Object, ByVal Filtering As DevExpress.Data.Filtering.CriteriaOperator, ByVal lFilterString As String, ByVal lrozlisovaciNazov1 As String, ByVal lrozlisovaciNazov2 As String, ByVal lnadpis As String, ByVal lStlpcePostFix As String)
        Dim rptBase As New PivotPrehladBase(oAplikaciaWin, _parentTlacakParam, lXpoDataSource, Filtering, lFilterString, lrozlisovaciNazov1, lrozlisovaciNazov2, lnadpis, False, lStlpcePostFix)

        rptBase.ShowPivot()

    End Sub

    ''' <summary>
    ''' Unlike PripravReport, spaces are replaced in both name and title. From the grid, data is
    ''' loaded only when both the grid delegate and the panel exist; otherwise data comes from
    ''' MainCollection, if set. Nothing is returned when no first record is found.
    ''' </summary>
    Public Function PripravSnap(ByVal lreportName As String, ByVal lreportTitle As String, Optional ByVal lSnapHelperBase As SnapHelperBase = Nothing) As Fw.Win.SnapPrehladBase

        Dim lXPObjectObneDor As XPObjectObneDor = Nothing
        Dim snap As Fw.Win.SnapPrehladBase = Nothing

        snap = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypSnapu, AplikaciaWin.MainForm, Nothing, lreportName.ToString.Replace(" ", "_"), lreportTitle.ToString.Replace(" ", "_"), String.Empty)


        snap.oSnapHelperBase = lSnapHelperBase

        If OdkialTlacim = eGroupNastavenieTlace.PodlaGridu Then

            If oTlacakEcoSunZGridu IsNot Nothing Then
                If oTlacakParametreEcoSun.Panel IsNot Nothing Then snap.PripravData(oTlacakParametreEcoSun.Panel, oTlacakEcoSunZGridu.CoeAkeZaznamyGridu)
            End If
        Else
            If MainCollection IsNot Nothing Then snap.PripravDatasourceFromCollection(MainCollection, False, TypCollection)

        End If
        lXPObjectObneDor = PripravDataSourceSnap(snap, lreportTitle)
        If lXPObjectObneDor Is Nothing Then Return Nothing
        Return snap
    End Function

    ''' <summary>
    ''' A Nothing snap is ignored, which is how a failed PripravSnap ends quietly in
    ''' PripravSpustiSnap.
    ''' </summary>
    Public Sub SpustiSnap(ByVal snap As Fw.Win.SnapPrehladBase)
        If snap IsNot Nothing Then

            snap.oTypExportuRpt = Me.parentTlacakParam.oTypExportuRpt
            If coTlacim = eTypTlace.Report Then
                snap.ShowPreviewReport()
            ElseIf coTlacim = eTypTlace.Designer Or coTlacim = eTypTlace.DesignerRibon Then
                snap.ShowDesignerReport()
            ElseIf coTlacim = eTypTlace.TlacitPriamo Or coTlacim = eTypTlace.TlacitZVyberom Or coTlacim = eTypTlace.ExportTo Then
                snap.PrintReport(coTlacim)
            End If
        End If
    End Sub

    Public Overridable Sub PripravSpustiSnap(ByRef lreportName As String, ByRef lreportTitle As String)
        Dim snap As Fw.Win.SnapPrehladBase = Nothing

        snap = PripravSnap(lreportName, lreportTitle)
        SpustiSnap(snap)
    End Sub

    Public Overridable Sub ExportPDF()
    End Sub

#Region "FDF"


    ''' <summary>
    ''' Steps in order: default target names to the originals, choose the source (panel or Uow),
    ''' build and create the user folder, fill the FDF, replace the target PDF with a fresh copy of
    ''' the template, open the FDF, clear the PDF's read-only flag, wait, then build the attachment
    ''' from the FDF.
    ''' </summary>
    Public Sub TlacPolozkuFdf(ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)

        If [String].IsNullOrEmpty(lTargetPDFName) Then lTargetPDFName = lOriginalPDFName
        If [String].IsNullOrEmpty(lTargetFDFName) Then lTargetFDFName = lOriginalFDFName

        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportPDF.SetSourceObject(Uow, MainCollection)
        End If
        If [String].IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If
        If OdstranDiaktritikuCesty Then tempUserDirectory = ObneDor.Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory)

        lExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName), Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)
        lExportPDF.PripravParam(lAke)
        lExportPDF.Vytvorfdf()
        ' Deleted first because My.Computer.FileSystem.CopyFile without overwrite throws when the
        ' target exists.
        If My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then My.Computer.FileSystem.DeleteFile(Path.Combine(tempUserDirectory, lTargetPDFName))
        My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName))
        ' The message reports the FDF path, even though it says a PDF file was created.
        Oznam("Bol vytvorený PDF súbor '" & Path.Combine(tempUserDirectory, lTargetFDFName) & "'")
        Dim proc As New Process()
        proc.StartInfo.UseShellExecute = True
        proc.StartInfo.FileName = Path.Combine(tempUserDirectory, lTargetFDFName)
        Try
            proc.Start()
        Catch ex As System.ComponentModel.Win32Exception ' no program opens the FDF (Mono has no file association): nothing to wait for
            proc = Nothing
        End Try

        Dim lFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine(tempUserDirectory, lTargetPDFName))
        ' The read-only flag is cleared before waiting, while the external program has the FDF
        ' open.
        lFileInfo.IsReadOnly = False
        ' Waiting means the attachment is built only after the program that opened the FDF has
        ' closed.
        If proc IsNot Nothing Then proc.WaitForExit()
        lExportPDF.VytvorPDFPrilohuZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, lExportPDF.sourceObject)


    End Sub

    ''' <summary>
    ''' The base folder comes from tmpUserDirectory, or from the user's folder when it is empty, so
    ''' repeated calls do not nest as in TlacPolozkuFdf. A folder that cannot be created sets
    ''' Nepokracuj and ends the call.
    ''' </summary>
    Public Sub TlacFDFPolozkuPAM(ByVal tmpUserDirectory As String, ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lAke As Integer, ByVal lPrilohaUlozDo As XPObjectObneDor, Optional ByVal lShowInfo As Boolean = False, Optional ByVal lShowFile As Boolean = False, Optional ByVal lParameter1 As Integer = 1, Optional lRodDov As Boolean = False)
        If [String].IsNullOrEmpty(tmpUserDirectory) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tmpUserDirectory, lDirectoryName)
        End If
        If OdstranDiaktritikuCesty Then tempUserDirectory = ObneDor.Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        If ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory) = False Then
            Nepokracuj = True
            Return
        End If
        Dim lFileSour As New FileInfo(Path.Combine(tempDirectory, lOriginalPDFName))
        Dim lFileTarget As New FileInfo(Path.Combine(tempUserDirectory, lTargetPDFName))

        If lFileSour IsNot Nothing AndAlso lFileTarget IsNot Nothing Then
            ' A target that does not exist counts as older, so it is copied; an existing target is
            ' overwritten only when the template is newer.
            If lFileSour.LastWriteTime > lFileTarget.LastWriteTime Then File.Copy(lFileSour.FullName, lFileTarget.FullName, True)
        End If
        lExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName), Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)
        ' Must be set before PripravParam, which runs next.
        lExportPDF.TlacitAjDeti = TlacitAjDeti

        lExportPDF.PripravParam(lAke, lParameter1,,, ,lRodDov)
        If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName))
        ' The template name in the FDF is replaced by the target path with every backslash
        ' doubled, e.g. C:\a\b.pdf becomes C:\\a\\b.pdf.
        lExportPDF.lFdf.NahradUF(lOriginalPDFName, Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\"))
        lExportPDF.Vytvorfdf()
        If lShowInfo Then Oznam("Bol vytvorený PDF súbor '" & Path.Combine(tempUserDirectory, lTargetFDFName) & "'")
        ' The dialog only gates opening: on OK the computed FDF path is opened, whatever file the
        ' user picked.
        If lShowFile Then
            Dim lOpenFileDialog As New OpenFileDialog()
            lOpenFileDialog.InitialDirectory = tempUserDirectory
            lOpenFileDialog.FileName = lTargetFDFName
            If lOpenFileDialog.ShowDialog() = DialogResult.OK Then
                Dim proc As New Process()
                proc.StartInfo.UseShellExecute = True
                proc.StartInfo.FileName = Path.Combine(tempUserDirectory, lTargetFDFName)
                proc.Start()

                Dim lFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine(tempUserDirectory, lTargetPDFName))
                lFileInfo.IsReadOnly = False
                proc.WaitForExit()
            End If
        End If
        ' A work contract object (tPamPracovnyPomer) takes the PAM-specific attachment method; any
        ' other object takes the general one.
        If lPrilohaUlozDo IsNot Nothing Then
            If lPrilohaUlozDo.[GetType]() = GetType(Data.tPamPracovnyPomer) Then
                lExportPDF.VytvorPDFPrilohuPAMZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, lPrilohaUlozDo)
            Else
                lExportPDF.VytvorPDFPrilohuZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, lPrilohaUlozDo)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same folder and copy rules as the PAM variant, but values come from NaplnHodnotyPU and no
    ''' attachment is built. With lShowFile the FDF is opened directly, and Start is not guarded, so
    ''' a missing file association throws to the caller.
    ''' </summary>
    Public Sub TlacFDFPolozkuPU(ByVal tmpUserDirectory As String, ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lAke As Integer, Optional ByVal lShowInfo As Boolean = False, Optional ByVal lShowFile As Boolean = False, Optional ByVal lParameter1 As Integer = 1)
        If [String].IsNullOrEmpty(tmpUserDirectory) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tmpUserDirectory, lDirectoryName)
        End If
        If OdstranDiaktritikuCesty Then tempUserDirectory = ObneDor.Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        If ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory) = False Then
            Nepokracuj = True
            Return
        End If

        lExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName), Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)
        lExportPDF.NaplnHodnotyPU(lAke)
        If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName))
        lExportPDF.lFdf.NahradUF(lOriginalPDFName, Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\"))
        lExportPDF.Vytvorfdf()
        If lShowInfo Then Oznam("Bol vytvorený PDF súbor '" & Path.Combine(tempUserDirectory, lTargetFDFName) & "'")
        If lShowFile Then
            Dim lOpenFileDialog As New OpenFileDialog()
            lOpenFileDialog.InitialDirectory = tempUserDirectory
            lOpenFileDialog.FileName = lTargetFDFName
            Dim proc As New Process()
            proc.StartInfo.UseShellExecute = True
            proc.StartInfo.FileName = Path.Combine(tempUserDirectory, lTargetFDFName)
            proc.Start()

            Dim lFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine(tempUserDirectory, lTargetPDFName))
            lFileInfo.IsReadOnly = False
            proc.WaitForExit()
        End If
    End Sub

    ''' <summary>
    ''' Identical to the PU variant except that values come from NaplnHodnotyJU.
    ''' </summary>
    Public Sub TlacFDFPolozkuJU(ByVal tmpUserDirectory As String, ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lAke As Integer, Optional ByVal lShowInfo As Boolean = False, Optional ByVal lShowFile As Boolean = False, Optional ByVal lParameter1 As Integer = 1)
        If [String].IsNullOrEmpty(tmpUserDirectory) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tmpUserDirectory, lDirectoryName)
        End If
        If OdstranDiaktritikuCesty Then tempUserDirectory = ObneDor.Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        If ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory) = False Then
            Nepokracuj = True
            Return
        End If

        lExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName), Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)
        lExportPDF.NaplnHodnotyJU(lAke)
        If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName))
        lExportPDF.lFdf.NahradUF(lOriginalPDFName, Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\"))
        lExportPDF.Vytvorfdf()
        If lShowInfo Then Oznam("Bol vytvorený PDF súbor '" & Path.Combine(tempUserDirectory, lTargetFDFName) & "'")
        If lShowFile Then
            Dim lOpenFileDialog As New OpenFileDialog()
            lOpenFileDialog.InitialDirectory = tempUserDirectory
            lOpenFileDialog.FileName = lTargetFDFName
            Dim proc As New Process()
            proc.StartInfo.UseShellExecute = True
            proc.StartInfo.FileName = Path.Combine(tempUserDirectory, lTargetFDFName)
            proc.Start()

            Dim lFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine(tempUserDirectory, lTargetPDFName))
            lFileInfo.IsReadOnly = False
            proc.WaitForExit()

        End If
    End Sub

#End Region

    Public Sub SetParams(ByRef Comboo As bImageComboBoxEdit, ByRef in_Me As XPObjectObneDor, ByVal in_ColumnToBind As String, ByVal in_Enum As Type)
        SpolFun.BindImageComboBoxEditEnum(Comboo, in_Enum, in_ColumnToBind, in_Me)
    End Sub

    Dim _parentTlacakParam As TlacakForm
    Public Nedovolene As Boolean = False
    ''' <summary>
    ''' Relies on the parent form being a bXtraFormEcoSun; any other parent fails the conversion.
    ''' </summary>
    Public ReadOnly Property ParentFormEcoSun As bXtraFormEcoSun
        Get
            Return Me.ParentForm
        End Get
    End Property

    ''' <summary>
    ''' When the panel is hosted, the hosting form wins and the stored field is ignored; the field
    ''' is returned only while there is no ParentForm.
    ''' </summary>
    Public Property parentTlacakParam As TlacakForm
        Get
            If IsNothing(Me.ParentForm) Then Return _parentTlacakParam

            Return Me.ParentForm
        End Get
        Set(value As TlacakForm)
            _parentTlacakParam = value
        End Set
    End Property

    ''' <summary>
    ''' Base accepts everything; PredTlac and Tlac refuse printing when an override returns False.
    ''' </summary>
    Public Overridable Function Validator() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Skipped when Nedovolene is set or when there is no storage key; only layout controls placed
    ''' directly on the panel are walked.
    ''' </summary>
    Public Overridable Sub HodnotyNacitajVsetky()
        If Nedovolene Then Return
        If Not [String].IsNullOrEmpty(NazovPreHodnoty) Then
            For Each prvok As Control In Me.Controls
                If TypeOf prvok Is bLayoutControl Then
                    NacitajHodnotyPrvkov(CType(prvok, bLayoutControl))
                End If
            Next
        End If
    End Sub

    Dim lFormHodnotyXml As FormHodnotyXml
    ''' <summary>
    ''' Any earlier store is released first, so the first remembering control in this layout reads
    ''' the values anew.
    ''' </summary>
    Public Sub NacitajHodnotyPrvkov(ByVal layout As bLayoutControl)
        If lFormHodnotyXml IsNot Nothing Then
            lFormHodnotyXml.Dispose()
            lFormHodnotyXml = Nothing
        End If
        For Each prvok As Control In layout.Controls
            NacitajHodnotuPrvku(prvok)
        Next
    End Sub

    ''' <summary>
    ''' The filter string, second name and the data source argument are not forwarded; the dashboard
    ''' takes its data from the panel.
    ''' </summary>
    Public Sub PripravDashBoard(ByVal lXpoDataSource As Object, ByVal lFilterString As String, ByVal lrozlisovaciNazov1 As String, ByVal lrozlisovaciNazov2 As String, ByVal lnadpis As String)
        Dim rptBase As New DashPrehladBaseEcoSun(oAplikaciaWin, Nothing, Me.oTlacakParametreEcoSun.Panel, False, lrozlisovaciNazov1, lrozlisovaciNazov2, lnadpis, False)

        rptBase.ShowPreviewReport()
    End Sub

    ''' <summary>
    ''' The store is created and read lazily on the first control that asks to remember its value,
    ''' then shared by the following ones. A control that does not remember is searched through its
    ''' child layout controls, and their children are handled recursively.
    ''' </summary>
    Public Sub NacitajHodnotuPrvku(ByVal prvok As Control)
        If TypeOf prvok Is IHodnotaPamatat Then
            Dim lHodnotaPamatat As IHodnotaPamatat = CType(prvok, IHodnotaPamatat)
            If lHodnotaPamatat.HodnotaAutomatickyPamatat Then
                If lFormHodnotyXml Is Nothing Then
                    lFormHodnotyXml = New FormHodnotyXml(parentTlacakParam, Me.NazovPreHodnoty)
                    lFormHodnotyXml.Nacitaj()
                End If
                lHodnotaPamatat.Hodnoty.FormHodnoty = lFormHodnotyXml
                lHodnotaPamatat.HodnotaNacitaj()
            End If
        ElseIf prvok.Controls?.Count > 0 Then
            For Each prvokvecka As Control In prvok.Controls
                If TypeOf prvokvecka Is bLayoutControl Then
                    For Each prvokvecka1 As Control In prvokvecka.Controls
                        NacitajHodnotuPrvku(prvokvecka1)
                    Next
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Key is ParentIndex, an underscore and the mode name, e.g. ParentIndex 12 in Vlastne mode
    ''' gives "12_Vlastne"; any other mode gives Nothing, which turns loading and saving off.
    ''' </summary>
    Public ReadOnly Property NazovPreHodnoty As String
        Get
            If TypParametrov = eGroupNastavenieTlace.PodlaGridu Or TypParametrov = eGroupNastavenieTlace.Vlastne Then
                Return Me.oTlacakTree.ParentIndex.ToString & "_" & TypParametrov.ToString
            End If
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' The edit object and validation provider are released before the Nedovolene check, so they
    ''' are cleared on every call. Saved values replace the old list, then the store is written and
    ''' disposed.
    ''' </summary>
    Public Overridable Sub HodnotyUlozVsetky()  'overridable - prepíše ju tlačidlová trieda
        If Me.parentTlacakParam IsNot Nothing Then Me.parentTlacakParam.EditObject = Nothing

        If dxValidationProvider IsNot Nothing Then dxValidationProvider.Dispose()
        dxValidationProvider = Nothing
        If Nedovolene Then Return
        If Not [String].IsNullOrEmpty(NazovPreHodnoty) Then
            If lFormHodnotyXml IsNot Nothing Then
                lFormHodnotyXml.VycistiZoznam()
            End If
            For Each prvok As Control In Me.Controls
                If TypeOf prvok Is bLayoutControl Then
                    UlozHodnotyPrvkov(CType(prvok, bLayoutControl))
                End If

            Next
            If lFormHodnotyXml IsNot Nothing Then
                lFormHodnotyXml.Uloz()
                lFormHodnotyXml.Dispose()
                lFormHodnotyXml = Nothing
            End If
        End If
    End Sub


    Private Sub UlozHodnotyPrvkov(ByVal layout As bLayoutControl)
        For Each prvok As Control In layout.Controls
            UlozHodnotuPrvku(prvok)
        Next
    End Sub

    ''' <summary>
    ''' Unlike loading, the store is created without being read, because VycistiZoznam and Uloz
    ''' replace its contents anyway.
    ''' </summary>
    Private Sub UlozHodnotuPrvku(ByVal prvok As Control)
        If TypeOf prvok Is IHodnotaPamatat Then
            Dim lHodnotaPamatat As IHodnotaPamatat = CType(prvok, IHodnotaPamatat)
            If lHodnotaPamatat.HodnotaAutomatickyPamatat Then
                If lFormHodnotyXml Is Nothing Then
                    lFormHodnotyXml = New FormHodnotyXml(parentTlacakParam, Me.NazovPreHodnoty)
                End If
                lHodnotaPamatat.Hodnoty.FormHodnoty = lFormHodnotyXml
                lHodnotaPamatat.HodnotaUloz()
            End If
        ElseIf prvok.Controls?.Count > 0 Then
            For Each prvokvecka As Control In prvok.Controls
                If TypeOf prvokvecka Is bLayoutControl Then
                    UlozHodnotyPrvkov(CType(prvokvecka, bLayoutControl))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The validation provider takes application data from the parent form when there is one,
    ''' otherwise from the application. Manual mode means checks run only when code asks, and hidden
    ''' controls are never checked.
    ''' </summary>
    Private Sub TlacakBase_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not IsDesignMode() Then
            If Me.parentTlacakParam Is Nothing Then
                dxValidationProvider = New bDXValidationProvider(oAplikaciaWin.AplikaciaData)
            Else
                Me.parentTlacakParam.EditObject = Nothing
                dxValidationProvider = New bDXValidationProvider(Me.parentTlacakParam.AplikaciaData)
            End If
            dxValidationProvider.ValidationMode = ValidationMode.Manual
            dxValidationProvider.ValidateHiddenControls = False
        End If
    End Sub

    ''' <summary>
    ''' Created in the Load handler and disposed in HodnotyUlozVsetky, so it is Nothing before load
    ''' and after saving.
    ''' </summary>
    Protected WithEvents dxValidationProvider As bDXValidationProvider

    ''' <summary>
    ''' Replaced on every PripravReport call and set to Nothing at its start.
    ''' </summary>
    Public WithEvents rpt As ReportPrehladBase
    Dim _mainCollection As XPCollectionSunDisplay

    Public Property MainCollection As XPCollectionSunDisplay
        Get
            Return Me._mainCollection
        End Get
        Set(value As XPCollectionSunDisplay)
            Me._mainCollection = value
        End Set
    End Property
#Region "Indexy"
    ''' <summary>
    ''' A seven-character index keeps the four digits after its first character, e.g. 1234567 gives
    ''' 2345; any other length returns the index unchanged.
    ''' </summary>
    Protected Function GetIndex() As Integer
        Dim ret As Integer = 0
        If CStr(oTlacakTree.Index).Length = 7 Then
            ret = CStr(oTlacakTree.Index).Substring(1, 4)
        Else
            ret = oTlacakTree.Index
        End If
        Return ret
    End Function
#End Region

End Class
