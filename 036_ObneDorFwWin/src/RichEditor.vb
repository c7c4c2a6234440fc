' Hosts a rich-text editor form that opens an existing document or starts a new one, and can bind
' it to a data collection for mail merge. Each constructor replaces the editor's command factory
' service with a custom wrapper, stores the file path, the new-file flag and the data source, and
' builds a SunVirtualPanel plus StlpceHelper from the data's item type. The Load handler then uses
' these fields to load the file or set default save options, hand the data source to mail merge,
' and switch to merged view if ShowMerged is set. Closing the form with unsaved changes asks
' whether to save first.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Data

Partial Public Class RichEditor
    Inherits bXtraForm

    Friend WithEvents TableMergeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup

    Friend WithEvents TableCellSizeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup

    Friend WithEvents TableAlignmentRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup

    Friend WithEvents FloatingPictureToolsRibbonPageCategory1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsRibbonPageCategory

    Friend WithEvents FloatingPictureToolsFormatPage1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsFormatPage

    Friend WithEvents FloatingPictureToolsShapeStylesPageGroup1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsShapeStylesPageGroup

    Friend WithEvents FloatingPictureToolsArrangePageGroup1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsArrangePageGroup

    Friend WithEvents FileRibbonPage1 As DevExpress.XtraRichEdit.UI.FileRibbonPage


    Friend WithEvents CommonRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup

    Friend WithEvents HomeRibbonPage1 As DevExpress.XtraRichEdit.UI.HomeRibbonPage

    Friend WithEvents ClipboardRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup

    Friend WithEvents FontRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.FontRibbonPageGroup

    Friend WithEvents ParagraphRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup

    Friend WithEvents StylesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.StylesRibbonPageGroup

    Friend WithEvents EditingRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.EditingRibbonPageGroup

    Friend WithEvents InsertRibbonPage1 As DevExpress.XtraRichEdit.UI.InsertRibbonPage

    Friend WithEvents PagesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup

    Friend WithEvents TablesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup

    Friend WithEvents IllustrationsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup

    Friend WithEvents LinksRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup

    Friend WithEvents HeaderFooterRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.HeaderFooterRibbonPageGroup

    Friend WithEvents TextRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TextRibbonPageGroup

    Friend WithEvents SymbolsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup

    Friend WithEvents PageLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage

    Friend WithEvents PageSetupRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PageSetupRibbonPageGroup

    Friend WithEvents PageBackgroundRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup

    Friend WithEvents ReferencesRibbonPage1 As DevExpress.XtraRichEdit.UI.ReferencesRibbonPage

    Friend WithEvents TableOfContentsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableOfContentsRibbonPageGroup

    Friend WithEvents CaptionsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.CaptionsRibbonPageGroup

    Friend WithEvents MailingsRibbonPage1 As DevExpress.XtraRichEdit.UI.MailingsRibbonPage

    Friend WithEvents MailMergeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.MailMergeRibbonPageGroup

    Friend WithEvents ReviewRibbonPage1 As DevExpress.XtraRichEdit.UI.ReviewRibbonPage

    Friend WithEvents DocumentProofingRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.DocumentProofingRibbonPageGroup

    Friend WithEvents DocumentProtectionRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.DocumentProtectionRibbonPageGroup

    Friend WithEvents ViewRibbonPage1 As DevExpress.XtraRichEdit.UI.ViewRibbonPage

    Friend WithEvents DocumentViewsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.DocumentViewsRibbonPageGroup

    Friend WithEvents ShowRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ShowRibbonPageGroup

    Friend WithEvents ZoomRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ZoomRibbonPageGroup

    ''' <summary>
    ''' Links the ribbon's rich-edit bar items to the editor control so their commands act on it.
    ''' </summary>
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController

    Friend WithEvents InsertPageBreakItem2 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem
    ''' <summary>
    ''' Public so code outside the form can reach the editor directly, for example to change options
    ''' or views after construction.
    ''' </summary>
    Public WithEvents BRichEditControl1 As bRichEditControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Switches the editor to the simple view, which drops the page layout; callers may use it
    ''' before or after the form is shown.
    ''' </summary>
    Public Sub SetSimpleView()
        BRichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
    End Sub
    ''' <summary>
    ''' Uses typdatasourcu as the item type for the column panel unless a datasource is given, in
    ''' which case the collection's own item type wins; the panel and helper are always built here.
    ''' </summary>
    Sub New(subor As String, lAplikaciaData As AplikaciaData, typdatasourcu As Type, Optional NovySubor As Boolean = False, Optional datasource As Object = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        AplikaciaData = lAplikaciaData
        AplikaciaWin = DirectCast(lAplikaciaData.odkazAplikaciaWin, AplikaciaWin)
        ' The existing command factory is fetched before it is removed so the custom service can
        ' wrap it, then the custom one is registered in its place; reversing these steps would
        ' leave nothing to wrap.
        Dim customRichEditCommandFactoryService = New CustomRichEditCommandFactoryService(Me.BRichEditControl1, Me.BRichEditControl1.GetService(Of IRichEditCommandFactoryService)())
        Me.BRichEditControl1.RemoveService(GetType(IRichEditCommandFactoryService))
        Me.BRichEditControl1.AddService(GetType(IRichEditCommandFactoryService), customRichEditCommandFactoryService)

        SuborOtvor = subor
        Novy = NovySubor

        lSunVirtualPanel = New SunVirtualPanel

        lSunVirtualPanel.Aplikaciadata = AplikaciaData
        lSunVirtualPanel.DataTypeCollection = typdatasourcu
        ' A passed collection overrides the explicit type, so the two can't disagree about the
        ' item type.
        If datasource IsNot Nothing Then lSunVirtualPanel.DataTypeCollection = GlobalData.GetCollectionObjectType(datasource)

        ' Marks the column settings as belonging to the template variant of the panel.
        lSunVirtualPanel.StlpcePostFix = "Sablona"

        oStlpceHelper = New StlpceHelper(AplikaciaWin, lSunVirtualPanel)
        xpc = datasource

    End Sub
    ''' <summary>
    ''' Read in Load to choose between preparing a new file and loading SuborOtvor from disk.
    ''' </summary>
    Dim Novy As Boolean = False
    ''' <summary>
    ''' Unlike the typed overload, the panel and column helper are built only when a datasource is
    ''' passed; with no data source, neither is created in this constructor.
    ''' </summary>
    Sub New(subor As String, lAplikaciaData As AplikaciaData, Optional NovySubor As Boolean = False, Optional datasource As Object = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        Dim customRichEditCommandFactoryService = New CustomRichEditCommandFactoryService(Me.BRichEditControl1, Me.BRichEditControl1.GetService(Of IRichEditCommandFactoryService)())
        Me.BRichEditControl1.RemoveService(GetType(IRichEditCommandFactoryService))
        Me.BRichEditControl1.AddService(GetType(IRichEditCommandFactoryService), customRichEditCommandFactoryService)

        AplikaciaData = lAplikaciaData
        AplikaciaWin = DirectCast(lAplikaciaData.odkazAplikaciaWin, AplikaciaWin)
        SuborOtvor = subor
        xpc = datasource
        Novy = NovySubor
        If datasource IsNot Nothing Then
            lSunVirtualPanel = New SunVirtualPanel
            lSunVirtualPanel.Aplikaciadata = AplikaciaData
            lSunVirtualPanel.DataTypeCollection = GlobalData.GetCollectionObjectType(datasource)
            lSunVirtualPanel.StlpcePostFix = "Sablona"
            oStlpceHelper = New StlpceHelper(AplikaciaWin, lSunVirtualPanel)
        End If
    End Sub
    ''' <summary>
    ''' Takes both the data source and its item type from the grid's DataSource, so PanelGrid must
    ''' be passed even though it is declared optional, since it is dereferenced straight away.
    ''' </summary>
    Sub New(subor As String, lAplikaciaData As AplikaciaData, Optional NovySubor As Boolean = False, Optional PanelGrid As uPanelGrid = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        AplikaciaData = lAplikaciaData
        AplikaciaWin = DirectCast(lAplikaciaData.odkazAplikaciaWin, AplikaciaWin)
        Dim customRichEditCommandFactoryService = New CustomRichEditCommandFactoryService(Me.BRichEditControl1, Me.BRichEditControl1.GetService(Of IRichEditCommandFactoryService)())
        Me.BRichEditControl1.RemoveService(GetType(IRichEditCommandFactoryService))
        Me.BRichEditControl1.AddService(GetType(IRichEditCommandFactoryService), customRichEditCommandFactoryService)

        lSunVirtualPanel = New SunVirtualPanel

        lSunVirtualPanel.Aplikaciadata = AplikaciaData
        lSunVirtualPanel.DataTypeCollection = GlobalData.GetCollectionObjectType(PanelGrid.GridControl.DataSource)
        oStlpceHelper = New StlpceHelper(Me.AplikaciaWin, lSunVirtualPanel)

        Panel = PanelGrid
        SuborOtvor = subor
        ' The same grid data source later feeds mail merge in Load.
        xpc = Panel.GridControl.DataSource
        Novy = NovySubor
    End Sub

    ''' <summary>
    ''' Prompts only when the editor reports changes; a yes saves through the control, and a no
    ''' discards the edits, because the close is never cancelled.
    ''' </summary>
    Private Sub RichEditor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.BRichEditControl1.Modified Then
            If Info.Yn(My.Resources.Resources.Chcete_uložiť_zmeny_vykonané_v) Then
                Me.BRichEditControl1.SaveDocument()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Declared WithEvents so handlers can subscribe to document events; it is filled in Load once
    ''' the document exists.
    ''' </summary>
    Private WithEvents document As DevExpress.XtraRichEdit.API.Native.Document

    Private Sub RichEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' A new file is not loaded; instead the save defaults point the first save at the Docs
        ' default folder in RTF format.
        If Novy Then
            With Me.BRichEditControl1.Options.DocumentSaveOptions
                .DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
                ' The folder and SuborOtvor are joined by plain concatenation, so a folder
                ' "D:\Docs\" and name "List.rtf" give "D:\Docs\List.rtf".
                .DefaultFileName = AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.DefaultDir, ObneDor.Fw.Base.EnumDefDir.Docs) & SuborOtvor
            End With
        Else
            Me.BRichEditControl1.LoadDocument(SuborOtvor)
        End If
        ' Set after loading so merge fields in the loaded document resolve against xpc; xpc may be
        ' Nothing when no data source was given.
        Me.BRichEditControl1.Options.MailMerge.DataSource = xpc
        document = Me.BRichEditControl1.Document
        ' Only the name part of the path becomes the caption, so "C:\t\letter.rtf" shows as
        ' "letter.rtf".
        Me.Text = New IO.FileInfo(SuborOtvor).Name
        ' The command toggles merged-data view, so running it once from the default view makes the
        ' fields show values from the data source.
        If ShowMerged Then
            Dim cmd As New DevExpress.XtraRichEdit.Commands.ToggleViewMergedDataCommand(Me.BRichEditControl1)
            Dim state As DevExpress.Utils.Commands.ICommandUIState = cmd.CreateDefaultCommandUIState()
            cmd.ForceExecute(state)
        End If
    End Sub
    Private Sub BRichEditControl1_ModifiedChanged(sender As Object, e As System.EventArgs) Handles BRichEditControl1.ModifiedChanged
    End Sub
End Class
