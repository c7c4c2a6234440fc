''' <summary>
''' Dialog that lets the user pick a print report from ListBox1 and opens it as a Snap preview. The
''' caller fills CommonPrintReports and PrintReports, keyed by item text with spaces turned into
''' underscores. Selecting an item sets the "only marked" checkbox from that entry, and the Open
''' button sends the choice to the built-in grid or record report or to a named custom report. The
''' report type is created by reflection from the application's configured Snap type. The last
''' selection and checkbox state are stored in an XML file per object type, restored on Load and
''' saved on closing.
''' </summary>
Public Class SnapUni
    Inherits _frmEditDetail
#Region "Deklaracia premennych"
    Public CommonPrintReports As Dictionary(Of String, ObjektTlace)
    Public PrintReports As Dictionary(Of String, ObjektTlace)
    Public editpanel As _frmEditDetail

    Public ListBoxField As bListBox
    Private upanel As uPanelGrid
    Private akyReport As Integer = 1
    Private lenOzna As Boolean = False
    Private NazovSuboru As String = ""

#End Region

#Region "Vseobecne"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Takes the grid panel from the parameters, because the built-in grid and record reports and
    ''' the settings file name depend on its object type. It hides the save, new, save-and-close and
    ''' object tree buttons.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        upanel = EDP.PanelGrid
        BCheckEdit1.EditValue = lenOzna

        ' Exposes the list box so the caller can fill the report names.
        ListBoxField = ListBox1

        BarButtonItemUloz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemUlozZavri.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemStromObjektu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

#End Region

#Region "Rozhodnutie Na zaklade poziadaviek"
    Private Sub RozhodniTlac()

        Dim lrptXmlNazov As String = ""
        Dim lrptnazov As String = ""
        Dim lfiltr As String = ""
        ' The offset makes the list index line up with fixed cases 1 to 3. For example, with three
        ' common reports the offset is 1, so index 1 gives the grid report, 2 the record report
        ' and 3 or more a custom report. If CommonPrintReports is Nothing, the offset stays 4 and
        ' every item is treated as custom.
        Dim pocitadlosnapov As Integer = 4
        If Not IsNothing(CommonPrintReports) Then
            pocitadlosnapov = pocitadlosnapov - CommonPrintReports.Count
        End If

        Select Case ListBox1.SelectedIndex + pocitadlosnapov ' ak je nejaky skrity definitivny objekt Vyratat poradie
            Case 1
            Case 2
                SnapGriduVlastne()
            Case 3
                SnapZaznamuVlastne()


            Case Is > 3
                lrptnazov = ListBox1.SelectedItem.ToString

                ' Looks up the report name by the item text with spaces replaced by underscores,
                ' the same key format used in ListBox1_SelectedIndexChanged.
                lrptXmlNazov = PrintReports(CType(ListBox1.SelectedItem.ToString.Replace(" ", "_"), String)).Report
                ' PripravSnap runs on editpanel when one is set, and on ParentPanel otherwise.
                If IsNothing(editpanel) Then
                    ParentPanel.PripravSnap(lrptXmlNazov, lrptnazov)
                Else
                    editpanel.PripravSnap(lrptXmlNazov, lrptnazov)
                End If

                If Not IsNothing(lrptXmlNazov) Then
                    TlacSNAPUni(lrptXmlNazov, lenOzna, ParentPanel, False)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Creates the configured Snap type with the main form, the panel, the marked-only flag and the
    ''' report name as constructor arguments. Tlac is declared as Object, so the Show calls bind
    ''' late. When lenSnap is True it opens the designer, otherwise the preview.
    ''' </summary>
    Sub TlacSNAPUni(ByVal lrptXmlName As String, ByVal lenOzna As Boolean, panel1 As uPanelGrid, ByVal lenSnap As Boolean)
        Dim Tlac As Object
        Dim aktypStrom As Type = EditCollection.GetObjectClassInfo.ClassType
        Dim lrptXmlNameUni As String = lrptXmlName
        Tlac = Nothing

        Tlac = CType(Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypSnapu, New Object() {ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, panel1, lenOzna, lrptXmlNameUni, Me.Name.ToString, ""}), SnapPrehladBase)

        If lenSnap Then
            Tlac.ShowDesignerReport()
        Else
            Tlac.ShowPreviewReport()
        End If
    End Sub

    Private Sub SnapGriduVlastne()
        ' Builds the report name from the grid's object type. For example, type Faktura gives
        ' "SNAP_Grid_Faktura".
        Dim lrptXmlName As String = "SNAP_Grid_" & upanel.ObjectType.Name.ToString
        Dim Tlac As SnapPrehladBase
        Tlac = CType(Activator.CreateInstance(upanel.oAplikaciaWin.SpolocneAppWin.TypSnapu, New Object() {AplikaciaWin.MainForm, Nothing, upanel, lenOzna, lrptXmlName, upanel.Name.ToString, upanel.ParentForm.Name.ToString()}), SnapPrehladBase)

        Tlac.ShowPreviewReport()
    End Sub
    Private Sub SnapZaznamuVlastne()
        Dim lrptXmlName As String = "SNAP_Zaznam_" & upanel.ObjectType.Name.ToString
        Dim Tlac As SnapPrehladBase
        ' Unlike the grid report, this always passes True for the marked-only flag, whatever the
        ' checkbox says.
        Tlac = CType(Activator.CreateInstance(upanel.oAplikaciaWin.SpolocneAppWin.TypSnapu, New Object() {AplikaciaWin.MainForm, Nothing, upanel, True, lrptXmlName, upanel.Name.ToString, upanel.ParentForm.Name.ToString()}), SnapPrehladBase)
        Tlac.ShowPreviewReport()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Keeps lenOzna in step with the checkbox, because the report calls read the field, not the
    ''' control.
    ''' </summary>
    Private Sub BCheckEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEdit1.EditValueChanged
        Me.lenOzna = CType(BCheckEdit1.EditValue, Boolean)
    End Sub
#End Region

#Region "Odkladanie Hodnot "
    Protected WithEvents PomObj As OdkladaciObjektSnapUni = New OdkladaciObjektSnapUni

    Private Sub _frmEditDetail_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveControls(NazovSuboru)
    End Sub

    ''' <summary>
    ''' Does nothing when the file name is empty, for example if closing happens before Load has
    ''' built it.
    ''' </summary>
    Public Sub SaveControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            PomObj.lenOzna = BCheckEdit1.Checked
            PomObj.akyReport = ListBox1.SelectedIndex

            PomObj.Uloz()
        End If
    End Sub
    Public Sub RestoreControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                PomObj.Nacitaj()

                PomObj.mamNacitane = True

                ' A stored index past the current list length falls back to the first item.
                ' Setting SelectedIndex raises SelectedIndexChanged, which sets the checkbox from
                ' the dictionary, so the stored checkbox value has to be applied afterwards to
                ' win.
                If PomObj.akyReport < ListBox1.Items.Count Then
                    ListBox1.SelectedIndex = PomObj.akyReport
                    BCheckEdit1.Checked = PomObj.lenOzna
                Else
                    ListBox1.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    Private Sub TlacUni_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The settings file is named per active view and per object type, so each grid type
        ' remembers its own choice.
        NazovSuboru = String.Format("{0}{1}\Tlac_uni_{2}_param.XML", LayNew.Cesta, LayNew.AktivnyPohlad, upanel.ObjectType.Name)
        RestoreControls(NazovSuboru)
    End Sub
#End Region

#Region "Eventy"
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' An empty selection is forced back to the first item, so the lookups below always have an
        ' item.
        If ListBox1.SelectedIndex = -1 Then ListBox1.SelectedIndex = 0
        ' The first three indexes look in CommonPrintReports when it exists. Every other case uses
        ' PrintReports, so the item text must exist as a key there.
        If Not IsNothing(CommonPrintReports) And ListBox1.SelectedIndex < 3 Then
            BCheckEdit1.Checked = CommonPrintReports(CType(ListBox1.SelectedItem.ToString.Replace(" ", "_"), String)).LenOznacene
            BCheckEdit1.Enabled = CommonPrintReports(CType(ListBox1.SelectedItem.ToString.Replace(" ", "_"), String)).EnabledCheckBox
        Else
            BCheckEdit1.Checked = PrintReports(CType(ListBox1.SelectedItem.ToString.Replace(" ", "_"), String)).LenOznacene
            BCheckEdit1.Enabled = PrintReports(CType(ListBox1.SelectedItem.ToString.Replace(" ", "_"), String)).EnabledCheckBox
        End If
    End Sub

    Private Sub TlacUni_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If BSimpleButtonOtvorit.Visible Then BSimpleButtonOtvorit.Focus()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim control As bLayoutControl = CType(sender, bLayoutControl)
        Dim lverziaLayoutu As String = ""
        lverziaLayoutu = control.LayoutVersion
        ' A saved layout from a different layout version is discarded in favour of the default
        ' one.
        If e.PreviousVersion <> lverziaLayoutu Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub BSimpleButtonOtvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOtvorit.Click
        RozhodniTlac()
    End Sub

#End Region

End Class
