Imports DevExpress.XtraBars
Imports DevExpress.Snap
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Panel of SnapPreview and SnapDesigner: the Snap document of the chosen layout (.snx), filled from the data
''' source dictionary, with the layout picker (SpravcaRozlozeniSnap), the designer switch, print and "save as
''' attachment" buttons.
''' </summary>
Public Class uPanelSnap
    Inherits System.Windows.Forms.UserControl
    Implements IPanelRozlozenia

    Public WithEvents SnapControl1 As SnapControl
    Public WithEvents BarManager1 As BarManager
    Public BarHlavny As Bar
    Public WithEvents BarEditLookupRepx As BarEditItem
    Public RepositoryItemLookUpEditRepx As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BarButtonNavrhar As BarButtonItem
    Public WithEvents BarButtonItemTlac As BarButtonItem
    Public WithEvents BarButtonItemDataSource As BarButtonItem
    Public WithEvents BarButtonItemUlozitDoZalozky As BarButtonItem

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin
    Public oSnapHelperBase As SnapHelperBase
    Public oTypExportuRpt As TypExportuRpt
    Public SnapDataSurceDictionary As SnapDataSourceDictionary
    Public SpravcaRozlozeni As SpravcaRozlozeniSnap
    ''' <summary>True when the template may not be changed (the designer was opened on a read-only file).</summary>
    Public jeReadonly As Boolean
    ''' <summary>True while SpravcaRozlozeniSnap loads a layout, so the load does not count as an edit.</summary>
    Public LoadujemRozloenie As Boolean
    Public AkySuborLoad As String
    ''' <summary>The file written by "save as attachment", read by SnapPrehladBase.</summary>
    Public PrilohaCesta As String
    Public PrilohaNazovSuboru As String

    Public Sub New()
        SnapControl1 = New SnapControl With {.Name = "SnapControl1", .Dock = DockStyle.Fill}
        BarManager1 = New BarManager()
        BarHlavny = New Bar(BarManager1, "Snap")
        RepositoryItemLookUpEditRepx = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        BarEditLookupRepx = New BarEditItem(BarManager1, RepositoryItemLookUpEditRepx)
        BarButtonNavrhar = New BarButtonItem(BarManager1, My.Resources.Dizajnér_šablóny)
        BarButtonItemTlac = New BarButtonItem(BarManager1, My.Resources.Tlač_CtrlP)
        BarButtonItemDataSource = New BarButtonItem(BarManager1, My.Resources.Údaje)
        BarButtonItemUlozitDoZalozky = New BarButtonItem(BarManager1, My.Resources.Uložiť)
        BarHlavny.AddItems(New BarItem() {BarEditLookupRepx, BarButtonNavrhar, BarButtonItemTlac, BarButtonItemDataSource, BarButtonItemUlozitDoZalozky})
        Controls.Add(SnapControl1)
        BarManager1.Form = Me
        Size = New Size(800, 600)
    End Sub

    Public ReadOnly Property BarManager As BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return BarManager1
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>The form and name the layout manager files the layouts under.</summary>
    Public ReadOnly Property lparenform As Form
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public ReadOnly Property lpanelName As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>Preview: the layouts of this grid are offered and the chosen one is loaded and filled.</summary>
    Public Overridable Sub uPanelReportInit(ByVal ZOpisu As Boolean)
        NaplnData()
        SpravcaRozlozeni = New SpravcaRozlozeniSnap(Me)
        SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryItemLookUpEditRepx, BarEditLookupRepx)
        SnapControl1.Modified = False
    End Sub

    ''' <summary>Designer of one template file: it is loaded when it exists, else a new template is saved there.</summary>
    Public Overridable Sub uPanelReportInit(ByVal lSubor As String)
        BarEditLookupRepx.Visibility = BarItemVisibility.Never
        BarButtonNavrhar.Visibility = BarItemVisibility.Never
        NaplnData()
        AkySuborLoad = lSubor
        If IO.File.Exists(lSubor) Then
            LoadniXLM(lSubor)
        Else
            SnapControl1.Options.DocumentSaveOptions.CurrentFileName = lSubor
        End If
        SnapControl1.ReadOnly = jeReadonly
        SnapControl1.Modified = False
    End Sub

    Private Sub NaplnData()
        If SnapDataSurceDictionary IsNot Nothing Then SnapDataSurceDictionary.NaplnControl(SnapControl1)
    End Sub

    Public Sub LoadniXLM(ByVal lSubor As String)
        SnapControl1.LoadDocument(lSubor, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        AkySuborLoad = lSubor
        SnapControl1.Document.Fields.Update()
    End Sub

    ''' <summary>Saves the changed template of the current layout (a read-only one is left as it is).</summary>
    Public Sub UkladajSnap()
        If Not SnapControl1.Modified OrElse jeReadonly Then Exit Sub
        If SpravcaRozlozeni IsNot Nothing AndAlso Not String.IsNullOrEmpty(SpravcaRozlozeni.AktualnyXmlSubor) Then
            SpravcaRozlozeni.SaveToXml(SpravcaRozlozeni.AktualnyXmlSubor, True)
        ElseIf Not String.IsNullOrEmpty(AkySuborLoad) Then
            SnapControl1.SaveDocument(AkySuborLoad, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        End If
        SnapControl1.Modified = False
    End Sub

    Public Sub ZistiReadOnly()
        If SpravcaRozlozeni IsNot Nothing Then jeReadonly = SpravcaRozlozeni.PreverSuborReadOnlyBezOznamu(SpravcaRozlozeni.AktualnyXmlSubor)
        SnapControl1.ReadOnly = jeReadonly
    End Sub

    Public Sub SaveControls(ByVal AkySubor As String)
    End Sub

    Public Sub RestoreControls(ByVal AkySubor As String)
    End Sub

    Public Sub CloseAndSave()
        UkladajSnap()
        If SpravcaRozlozeni IsNot Nothing Then SpravcaRozlozeni.SavetoVybranuHodnotu()
    End Sub

    ''' <summary>Opens the current template in SnapDesigner; lzvonka: the preview closes with it.</summary>
    Public Sub ShowDesigner(ByVal lzvonka As Boolean)
        UkladajSnap()
        Dim lSubor As String = If(SpravcaRozlozeni IsNot Nothing, SpravcaRozlozeni.AktualnyXmlSubor, AkySuborLoad)
        If String.IsNullOrEmpty(lSubor) Then Exit Sub
        Using frm As New SnapDesigner(oAplikaciaWin, SnapDataSurceDictionary, lSubor, Not SpravcaRozlozeni.PreverSuborReadOnly(lSubor) AndAlso IO.File.Exists(lSubor))
            frm.ShowDialog()
        End Using
        If lzvonka Then
            ParentForm?.Close()
        ElseIf IO.File.Exists(lSubor) Then
            LoadniXLM(lSubor)
            SnapControl1.Modified = False
        End If
    End Sub

    ''' <summary>Prints the filled document: with the print dialog, directly, or exported as oTypExportuRpt says.</summary>
    Public Sub PrintReport(ByVal coTlacim As eTypTlaceCo)
        Select Case coTlacim
            Case eTypTlaceCo.ExportTo
                UlozPrilohu()
            Case Else
                Using doc As New Printing.PrintDocument()
                    Dim zvysok As String = SnapControl1.Text
                    AddHandler doc.PrintPage, Sub(s, e)
                                                  Dim znakov As Integer, riadkov As Integer
                                                  e.Graphics.MeasureString(zvysok, SnapControl1.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, znakov, riadkov)
                                                  e.Graphics.DrawString(zvysok, SnapControl1.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
                                                  zvysok = zvysok.Substring(Math.Min(znakov, zvysok.Length))
                                                  e.HasMorePages = zvysok.Length > 0
                                              End Sub
                    If coTlacim = eTypTlaceCo.TlacitZVyberom Then
                        Using dlg As New PrintDialog With {.Document = doc}
                            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                        End Using
                    End If
                    doc.Print()
                End Using
        End Select
    End Sub

    ''' <summary>Writes the filled document as RTF into the export folder (or temp) and remembers it as the attachment.</summary>
    Private Sub UlozPrilohu()
        Dim adresar As String = If(oTypExportuRpt IsNot Nothing AndAlso Not String.IsNullOrEmpty(oTypExportuRpt.Adresar), oTypExportuRpt.Adresar, IO.Path.GetTempPath())
        Dim nazov As String = If(oTypExportuRpt IsNot Nothing AndAlso Not String.IsNullOrEmpty(oTypExportuRpt.NazovSuboru), oTypExportuRpt.NazovSuboru, If(NazovPracovnehoPrvku, "Snap"))
        If IO.Path.GetExtension(nazov) = "" Then nazov &= ".rtf"
        PrilohaNazovSuboru = nazov
        PrilohaCesta = IO.Path.Combine(adresar, nazov)
        IO.File.WriteAllText(PrilohaCesta, SnapControl1.Rtf, System.Text.Encoding.ASCII)
    End Sub

    Private Sub BarButtonNavrhar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNavrhar.ItemClick
        ShowDesigner(False)
    End Sub

    Private Sub BarButtonItemTlac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlac.ItemClick
        PrintReport(eTypTlaceCo.TlacitZVyberom)
    End Sub

    Private Sub BarButtonItemDataSource_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDataSource.ItemClick
        If SnapDataSurceDictionary Is Nothing Then Exit Sub
        SnapDataSurceDictionary.ShowEditDataSource()
        NaplnData()
    End Sub

    Private Sub BarButtonItemUlozitDoZalozky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozitDoZalozky.ItemClick
        UlozPrilohu()
    End Sub

    Private Sub SnapControl1_ModifiedChanged(sender As Object, e As EventArgs) Handles SnapControl1.ModifiedChanged
        If LoadujemRozloenie Then SnapControl1.Modified = False
    End Sub
End Class

''' <summary>
''' The panel of SnapDesigner: the template is edited as it is (its merge fields shown, not filled).
''' </summary>
Public Class uPanelSnapDesigner
    Inherits uPanelSnap

    Public Sub New()
        MyBase.New()
        SnapControl1.Options.MailMerge.ViewMergedData = False
        BarButtonItemTlac.Visibility = BarItemVisibility.Never
        BarButtonItemUlozitDoZalozky.Visibility = BarItemVisibility.Never
    End Sub
End Class
