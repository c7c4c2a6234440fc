' Shows a dialog that lets the user pick a dashboard report for a grid panel's object type and
' remembers the choice between sessions. The constructor takes the grid panel from the edit
' parameters and hides the editing buttons. On load the settings file path is built and the saved
' list index and checkbox are restored. Choosing a list item sets the checkbox from that report's
' entry, and the print button maps the list index to the grid dashboard, the record dashboard or a
' named report. On closing the selection is written back to the same file.
Imports DevExpress.XtraPivotGrid
Imports ObneDor.Fw.Base
Imports System
Imports ObneDor.Fw.Base.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraScheduler
Imports System.Collections.Generic
Imports System.Windows.Forms
Public Class DashUni
    Inherits _frmEditDetail



    Public CommonPrintReports As Generic.Dictionary(Of String, ObjektTlace)

    Public PrintReports As Generic.Dictionary(Of String, ObjektTlace)
    Public editpanel As _frmEditDetail 'panel na editaciu

    Private upanel As uPanelGrid

    ''' <summary>
    ''' Never read in this class; the saved index lives in PomObj.
    ''' </summary>
    Private akyReport As Int32 = 1
    Private lenOzna As Boolean = False
    ''' <summary>
    ''' Stays empty until Load, so closing before Load skips saving.
    ''' </summary>
    Private NazovSuboru As String = ""
    ''' <summary>
    ''' Holds the saved settings; SaveControls and RestoreControls fill it before writing or after
    ''' reading.
    ''' </summary>
    Protected WithEvents PomObj As New OdkladaciObjektDashUni

    Public Sub New()

        ' zavola Designera
        InitializeComponent()

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' zavola Designera
        InitializeComponent()
        upanel = EDP.PanelGrid 'panel z gridom

        BCheckEdit1.EditValue = lenOzna

        BarButtonItemUloz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemUlozZavri.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemStromObjektu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


    End Sub
    Private Sub RozhodniTlac()
        Dim vybranyReport As String = ""
        Dim akyTyp As String = ""
        ' With three common reports the offset is 1, so list indexes 0, 1, 2, 3 give Re values 1,
        ' 2, 3, 4; with no common reports index 0 already gives 4.
        Dim PocetReportov = 4  'odvadz od tohto, ake su vo Vone zvysne, lebo tie sa skryvaju v ParentPanel.PripravDash(ByRef Report.

        If Not IsNothing(CommonPrintReports) Then
            PocetReportov -= CommonPrintReports.Count
        End If

        Dim Re As Int32 = ListBox1.SelectedIndex + PocetReportov


        If Re = 1 Then
            'grid len oznaceny
            Exit Sub
        ElseIf Re = 2 Then
            'grid
            DashGriduVlastne()
        ElseIf Re = 3 Then
            'zaznam
            DashZaznamuVlastne()
        ElseIf Re > 3 Then
            ' The dictionary key is the item's text with spaces replaced by underscores, the same
            ' key the selection handler uses.
            vybranyReport = PrintReports(ListBox1.SelectedItem.ToString.Replace(" ", "_")).Report
            If IsNothing(editpanel) Then
                ParentPanel.PripravDash(vybranyReport)
            Else
                editpanel.PripravDash(vybranyReport)
            End If

            ' TlacDash runs only if vybranyReport is still not Nothing after the prepare call.
            If Not IsNothing(vybranyReport) Then
                TlacDash(vybranyReport, lenOzna, ParentPanel, Nothing)
            End If


        End If

    End Sub
    Private Sub DashGriduVlastne()
        Dim menoDashu As String = "DASHB_Grid_" + upanel.ObjectType.Name.ToString
        ' The "only marked" flag comes from the checkbox, and the dashboard name is prefixed by
        ' the panel's object type.
        Dim dashP As New DashPrehladBase(AplikaciaWin, Nothing, upanel, lenOzna, menoDashu, upanel.Name.ToString, upanel.ParentForm.Name.ToString, True)
        dashP.ShowPreviewReport()
    End Sub

    Private Sub DashZaznamuVlastne()
        Dim menoDashu As String = "DASHB_Zaznam_" + upanel.ObjectType.Name.ToString
        ' Unlike the grid variant, this always passes True instead of the checkbox value.
        Dim dashP As New DashPrehladBase(AplikaciaWin, Nothing, upanel, True, menoDashu, upanel.Name.ToString, upanel.ParentForm.Name.ToString, True)

        dashP.ShowPreviewReport()
    End Sub
    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        Me.Close()
    End Sub
    Private Sub BCheckEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEdit1.EditValueChanged

        lenOzna = CBool(BCheckEdit1.EditValue)
    End Sub

    Private Sub _frmEditDetail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        SaveControls(NazovSuboru)

    End Sub
    Public Sub SaveControls(ByVal AkySubor As String)

        ' An empty file name means there is nowhere to save, so nothing is written.
        If String.IsNullOrEmpty(AkySubor) Then
            Exit Sub
        End If
        PomObj.Subor = AkySubor
        PomObj.lenOzna = BCheckEdit1.Checked
        PomObj.akyReport = ListBox1.SelectedIndex
        PomObj.Uloz()

    End Sub

    Public Sub RestoreControls(ByVal AkySubor As String)
        If String.IsNullOrEmpty(AkySubor) Then
            Exit Sub
        End If
        PomObj.Subor = AkySubor

        If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
            PomObj.Nacitaj()
            PomObj.mamNacitane = True
            ' A saved index outside the current list, such as 5 when there are 4 items, falls back
            ' to the first item and leaves the checkbox unchanged.
            If PomObj.akyReport < ListBox1.Items.Count Then
                ListBox1.SelectedIndex = PomObj.akyReport
                BCheckEdit1.Checked = PomObj.lenOzna

            Else
                ListBox1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub TlacUni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One settings file exists for each combination of active view and object type.
        NazovSuboru = String.Format("{0}{1}\Tlac_uni_{2}_param.XML", LayNew.Cesta, LayNew.AktivnyPohlad, upanel.ObjectType.Name)

        RestoreControls(NazovSuboru)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' Setting the index here raises this handler again, which then handles item 0.
        If ListBox1.SelectedIndex = -1 Then
            ListBox1.SelectedIndex = 0
        End If

        ' The first three indexes are looked up among the common reports, and any other index
        ' among the print reports.
        If Not IsNothing(CommonPrintReports) And ListBox1.SelectedIndex < 3 Then 'pocet nieje navazny na indexy common

            BCheckEdit1.Checked = CommonPrintReports.Item(ListBox1.SelectedItem.ToString.Replace(" ", "_")).LenOznacene
            BCheckEdit1.Enabled = CommonPrintReports.Item(ListBox1.SelectedItem.ToString.Replace(" ", "_")).EnabledCheckBox

        Else

            BCheckEdit1.Checked = PrintReports.Item(ListBox1.SelectedItem.ToString.Replace(" ", "_")).LenOznacene
            BCheckEdit1.Enabled = PrintReports.Item(ListBox1.SelectedItem.ToString.Replace(" ", "_")).EnabledCheckBox

        End If

    End Sub

    Private Sub TlacUni_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        If BSimpleButton1.Visible Then
            BSimpleButton1.Focus()
        End If


    End Sub


    ''' <summary>
    ''' When the saved layout version differs and the control's version is "2", the stored layout is
    ''' replaced by the default.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs)
        Dim ver As String = CType(sender, bLayoutControl).LayoutVersion
        If e.PreviousVersion = ver Then Return
        Select Case ver
            Case "2"
                Me.BLayoutControl1.RestoreDefaultLayout()
                Exit Select
        End Select
    End Sub

    Private Sub BSimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        RozhodniTlac()

    End Sub
End Class
