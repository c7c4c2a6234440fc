' Column-definition form that hosts a tree panel of columns for either a DevExpress grid view or a
' pivot grid, and hands that panel the grid, the application data and its own data-source flag.
' Load restores the panel's splitter position from stored values. FormClosing saves that position
' and, when the panel reports changes, saves the tree back to data before the form closes.
Imports DevExpress.XtraGrid.Views.Grid

Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo

Public Class DefinovanieStlpcov

    ''' <summary>
    ''' Type of the objects loaded into the grid, taken from the constructor argument.
    ''' </summary>
    Public TypNacitavanehoObjektu As Type

    Private prem As New PremenneHodnoty
    ''' <summary>
    ''' Set in the constructor from the grid view's data source type and copied to the panel; stays
    ''' False for a pivot grid or when the data source is Nothing.
    ''' </summary>
    Public IsLinqDatasource As Boolean = False

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridView1 As Object, lTypNacitavanehoObjektu As Type, lpanel As IPanelStlpce)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        Me.UPanelTreeStlpce1.panel = lpanel
        ' A GridView or a PivotGridControl goes to the matching panel property; any other object
        ' sets neither of them.
        If TypeOf (lGridView1) Is GridView Then
            Me.UPanelTreeStlpce1.oGridView1 = lGridView1
            If Me.UPanelTreeStlpce1.oGridView1.DataSource IsNot Nothing Then
                If Me.UPanelTreeStlpce1.oGridView1.DataSource.GetType = GetType(DevExpress.Data.Helpers.AsyncListWrapper) Then
                    IsLinqDatasource = True
                ElseIf Me.UPanelTreeStlpce1.oGridView1.DataSource.GetType = GetType(LinqInstantFeedbackSourceSun) Then
                    IsLinqDatasource = True
                End If
            End If
            Me.UPanelTreeStlpce1.IsLinqDatasource = IsLinqDatasource
        ElseIf TypeOf (lGridView1) Is PivotGridControl Then
            Me.UPanelTreeStlpce1.oPivotGrid1 = lGridView1
        End If
        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        Me.TypNacitavanehoObjektu = lTypNacitavanehoObjektu

        LayNew.oAplikaciaData = Me.AplikaciaData
        Me.UPanelTreeStlpce1.oAplikaciaData = Me.AplikaciaData

        Me.AplikaciaWin.PridelAplikacnuIconu(Me)
    End Sub

    Private Sub DefinovanieStlpcov_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The splitter position is stored before the change check, so it is kept even when closing
        ' is cancelled.
        prem.HodnotaUloz(LayNew.Cesta, Me.UPanelTreeStlpce1.SplitContainerControl1.Name, Me.UPanelTreeStlpce1.SplitContainerControl1.SplitterPosition)
        If Me.UPanelTreeStlpce1.BoloNiecoZmenene = True Then
            If Skoncit() = False Then
                e.Cancel = True
            End If
        End If
    End Sub
    Private Function Skoncit() As Boolean
        ' With the choice fixed at Yes, the Yes branch runs: the tree is saved and True is
        ' returned, so this path does not cancel the close.
        Dim vyber As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.Yes
        Select Case True
            Case vyber = System.Windows.Forms.DialogResult.Yes
                Me.UPanelTreeStlpce1.SaveTreeToData()
                Return True
            Case vyber = System.Windows.Forms.DialogResult.No
                Return True
            Case Else
                Return False
        End Select
    End Function
    Private Sub DefinovanieStlpcov_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim xPos As Integer = 0
        prem.HodnotaNacitaj(LayNew.Cesta, Me.UPanelTreeStlpce1.SplitContainerControl1.Name, xPos)
        ' Zero means no stored position, so the splitter defaults to three quarters of the form
        ' width; for example, a width of 800 gives 800 / 4 * 3 = 600.
        If xPos = 0 Then
            xPos = CInt(Me.Width / 4 * 3)
        End If
        Me.UPanelTreeStlpce1.SplitContainerControl1.SplitterPosition = xPos
    End Sub

    Private Sub UPanelTreeStlpce1_Load(sender As Object, e As EventArgs) Handles UPanelTreeStlpce1.Load

    End Sub

End Class
