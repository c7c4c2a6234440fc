' Sets up the mail-template window: a subject editor above a body editor in a layout, under a
' ribbon. Its clipboard, font and merged-view items are run by RichEditBarController1, which is
' bound to the body editor only. The template constructor makes file infos for the body and the
' optional subject and works out read-only flags. When only a type is given, it loads all that
' type's records into a new unit of work as merge data, and a SunVirtualPanel with StlpceHelper
' supplies the column definitions. The viewer constructor puts the given texts straight into the
' editors.
Imports DevExpress.XtraRichEdit.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The rest of RichEditorN (RichEditorN.vb uses it): its constructors, controls and the state they set. The
''' editor opens a mail template (body file, and a subject file when given) against a data source, or shows given
''' texts read-only (viewer).
''' </summary>
Partial Public Class RichEditorN

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents layTelo As bLayoutControlItem
    Friend WithEvents ToggleViewMergedDataItem1 As ToggleViewMergedDataItem
    Friend WithEvents InsertMergeFieldItem1 As InsertMergeFieldItem
    Friend WithEvents MailMergeRibbonPageGroup1 As MailMergeRibbonPageGroup
    Friend WithEvents ClipboardRibbonPageGroup1 As ClipboardRibbonPageGroup
    Friend WithEvents FontRibbonPageGroup1 As FontRibbonPageGroup
    Private WithEvents document As DevExpress.XtraRichEdit.API.Native.Document
    Private lSunVirtualPanel As SunVirtualPanel
    Private components As System.ComponentModel.IContainer

    ''' <summary>True when the template has a subject file (Predmet) edited beside the body.</summary>
    Private ReadOnly Property JePredmet As Boolean
        Get
            ' lFiPredmet is set only when a non-empty subject path was given, so an empty or
            ' Nothing predmet means no subject file.
            Return lFiPredmet IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Template editor: body file subor, subject file predmet (Nothing: none); preddefinovana: a predefined template,
    ''' shown read-only. The merge fields come from typDatasourcu (or the data source's item type) with the column
    ''' definitions of postfix; the data is datasource, else all records of typDatasourcu.
    ''' </summary>
    Public Sub New(ByVal subor As String, ByVal predmet As String, ByVal preddefinovana As Boolean, ByVal lAplikaciaWin As AplikaciaWin, ByVal typDatasourcu As Type, ByVal datasource As Object, ByVal postfix As String)
        InitializeComponent()
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        Me.Subor = subor
        Me.Predmet = predmet
        lFiSubor = New IO.FileInfo(subor)
        If Not String.IsNullOrEmpty(predmet) Then lFiPredmet = New IO.FileInfo(predmet)
        ' A file is read-only when the template is predefined, or when it exists and carries the
        ' read-only attribute. A file that does not exist yet stays editable.
        SuborReadOnly = preddefinovana OrElse (lFiSubor.Exists AndAlso lFiSubor.IsReadOnly)
        ' Example: predmet = "" makes JePredmet False, so PredmetReadOnly equals preddefinovana.
        PredmetReadOnly = preddefinovana OrElse (JePredmet AndAlso lFiPredmet.Exists AndAlso lFiPredmet.IsReadOnly)
        BRichEditControlBody.ReadOnly = SuborReadOnly
        BRichEditControlPredmet.ReadOnly = PredmetReadOnly

        ' A given datasource always wins. With only a type, a new UnitOfWorkSun and a collection
        ' of all its records are kept in uow and pomXpocolection.
        If datasource Is Nothing AndAlso typDatasourcu IsNot Nothing Then
            uow = New UnitOfWorkSun(AplikaciaData)
            pomXpocolection = New XPCollectionSun(uow, typDatasourcu)
            datasource = pomXpocolection
        End If
        xpc = datasource
        ' With neither a type nor a data source, no SunVirtualPanel is made and oStlpceHelper is
        ' not set.
        If typDatasourcu IsNot Nothing OrElse datasource IsNot Nothing Then
            lSunVirtualPanel = New SunVirtualPanel
            lSunVirtualPanel.Aplikaciadata = AplikaciaData
            ' The item type comes from the data source when there is one, so typDatasourcu matters
            ' only when datasource was Nothing.
            lSunVirtualPanel.DataTypeCollection = If(datasource IsNot Nothing, GlobalData.GetCollectionObjectType(datasource), typDatasourcu)
            lSunVirtualPanel.StlpcePostFix = postfix
            oStlpceHelper = New StlpceHelper(AplikaciaWin, lSunVirtualPanel)
        End If
        SetCommandFactory()
    End Sub

    ''' <summary>Viewer of a finished message: the body and subject texts (RTF or plain), in the same order as the
    ''' template editor takes their files, shown read-only.</summary>
    Public Sub New(ByVal teloText As String, ByVal predmetText As String, ByVal lPozerac As Boolean, ByVal lAjPredmet As Boolean, ByVal lAplikaciaWin As AplikaciaWin)
        InitializeComponent()
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        pozerac = lPozerac
        ajPredmet = lAjPredmet
        ' No file is opened: Subor holds only a caption, and this constructor sets neither file
        ' info, so lFiPredmet stays unset here.
        Subor = My.Resources.Údaje
        NastavText(BRichEditControlPredmet, predmetText)
        NastavText(BRichEditControlBody, teloText)
        ' Both editors are locked only when lPozerac is True; with False the given texts can be
        ' edited.
        BRichEditControlPredmet.ReadOnly = pozerac
        BRichEditControlBody.ReadOnly = pozerac
        SuborReadOnly = pozerac
        PredmetReadOnly = pozerac
        Text = Subor
    End Sub

    Private Shared Sub NastavText(ByVal ctl As bRichEditControl, ByVal text As String)
        ' Text starting with "{\rtf" is loaded as RTF. Any other text is loaded as plain text, and
        ' Nothing becomes "".
        If text IsNot Nothing AndAlso text.StartsWith("{\rtf") Then ctl.RtfText = text Else ctl.Text = If(text, "")
    End Sub

    ''' <summary>
    ''' Switches both editors to the Simple view.
    ''' </summary>
    Public Sub SetSimpleView()
        BRichEditControlBody.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        BRichEditControlPredmet.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.FileRibbonPage1 = New FileRibbonPage()
        Me.HomeRibbonPage1 = New HomeRibbonPage()
        Me.MailingsRibbonPage1 = New MailingsRibbonPage()
        Me.ClipboardRibbonPageGroup1 = New ClipboardRibbonPageGroup()
        Me.FontRibbonPageGroup1 = New FontRibbonPageGroup()
        Me.MailMergeRibbonPageGroup1 = New MailMergeRibbonPageGroup()
        Me.RichEditBarController1 = New RichEditBarController(Me.components)
        Me.BRichEditControlBody = New bRichEditControl()
        Me.BRichEditControlPredmet = New bRichEditControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUloz = New DevExpress.XtraBars.BarButtonItem()
        Me.ToggleViewMergedDataItem1 = New ToggleViewMergedDataItem()
        Me.InsertMergeFieldItem1 = New InsertMergeFieldItem()
        Me.BLayoutControl1 = New bLayoutControl()
        Me.layPredmet = New bLayoutControlItem()
        Me.layTelo = New bLayoutControlItem()
        Me.SuspendLayout()

        Dim undo As New UndoItem(), redo As New RedoItem(), cut As New CutItem(), copy As New CopyItem(), paste As New PasteItem()
        Dim bold As New ToggleFontBoldItem(), italic As New ToggleFontItalicItem(), underline As New ToggleFontUnderlineItem()
        Dim popisy As New Dictionary(Of DevExpress.XtraBars.BarItem, String) From {
            {undo, "Späť"}, {redo, "Znova"}, {cut, "Vystrihnúť"}, {copy, "Kopírovať"}, {paste, "Vložiť"}, {bold, "B"}, {italic, "I"}, {underline, "U"},
            {InsertMergeFieldItem1, "Vložiť pole"}, {ToggleViewMergedDataItem1, "Zobraziť údaje"}, {BarButtonItem1, "Definovanie stĺpcov"},
            {BarButtonItemUloz, My.Resources.Uložiť}}
        For Each p In popisy
            p.Key.Caption = p.Value
            Me.RibbonControl1.Items.Add(p.Key)
        Next
        Me.RichEditBarController1.BarItems.AddRange(New DevExpress.XtraBars.BarItem() {undo, redo, cut, copy, paste, bold, italic, underline, ToggleViewMergedDataItem1})
        Me.InsertMergeFieldItem1.Controller = Me.RichEditBarController1
        Me.RichEditBarController1.Control = Me.BRichEditControlBody
        For Each i In New DevExpress.XtraBars.BarItem() {BarButtonItemUloz, undo, redo, cut, copy, paste}
            Me.ClipboardRibbonPageGroup1.ItemLinks.Add(i)
        Next
        For Each i In New DevExpress.XtraBars.BarItem() {bold, italic, underline}
            Me.FontRibbonPageGroup1.ItemLinks.Add(i)
        Next
        For Each i In New DevExpress.XtraBars.BarItem() {InsertMergeFieldItem1, ToggleViewMergedDataItem1, BarButtonItem1}
            Me.MailMergeRibbonPageGroup1.ItemLinks.Add(i)
        Next
        Me.HomeRibbonPage1.Groups.Add(Me.ClipboardRibbonPageGroup1)
        Me.HomeRibbonPage1.Groups.Add(Me.FontRibbonPageGroup1)
        Me.MailingsRibbonPage1.Groups.Add(Me.MailMergeRibbonPageGroup1)
        Me.FileRibbonPage1.Text = "Súbor"
        Me.HomeRibbonPage1.Text = "Domov"
        Me.MailingsRibbonPage1.Text = My.Resources.Údaje
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FileRibbonPage1, Me.HomeRibbonPage1, Me.MailingsRibbonPage1})
        Me.RibbonControl1.Dock = DockStyle.Top
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.Ribbon = Me.RibbonControl1

        Me.BRichEditControlPredmet.Name = "BRichEditControlPredmet"
        Me.BRichEditControlBody.Name = "BRichEditControlBody"
        Me.BLayoutControl1.Dock = DockStyle.Fill
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlBody)
        Me.layPredmet.Control = Me.BRichEditControlPredmet
        Me.layPredmet.Text = "Predmet"
        Me.layPredmet.Size = New Size(880, 60)
        Me.layTelo.Control = Me.BRichEditControlBody
        Me.layTelo.Text = "Telo"
        Me.layTelo.Size = New Size(880, 480)
        Me.BLayoutControl1.Root.AddItem(Me.layPredmet)
        Me.BLayoutControl1.Root.AddItem(Me.layTelo)

        Me.ClientSize = New Size(900, 650)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "RichEditorN"
        Me.ResumeLayout(False)
    End Sub

    Private Sub InsertMergeFieldItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles InsertMergeFieldItem1.ItemClick
        Dim polia As DevExpress.XtraRichEdit.MergeFieldName() = InsertMergeFieldItem1.Fields
        ' Fields is empty when no merge data is bound; then no menu opens.
        If polia.Length = 0 Then Exit Sub
        Dim menu As New ContextMenuStrip()
        For Each pole In polia
            ' Each entry captures its own meno, so it inserts its own field rather than the loop's
            ' last.
            Dim meno As String = pole.Name
            menu.Items.Add(pole.DisplayName, Nothing, Sub() InsertMergeFieldItem1.InsertField(meno))
        Next
        ' The menu opens at the top-left corner of the controller's control, which is the body
        ' editor, even when the subject editor has focus.
        menu.Show(RichEditBarController1.Control, New Point(0, 0))
    End Sub
End Class
