' A single-column, read-only tree list with headers, grid lines and indicator hidden, filled by
' adding text nodes one at a time. The focused cell's font follows the control font, regular or
' bold by NoBoldFont. It is reapplied on Load and on every FontChanged. Podfarbenie also gives the
' focused cell the skin's focus colour.
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Base

<Drawing.ToolboxBitmap(GetType(DevExpress.XtraTreeList.TreeList))> _
<ComponentModel.ToolboxItem(True)>
Public Class bTreeListSimple
    Inherits DevExpress.XtraTreeList.TreeList

#Region "deklarácie premenných"

    Private _NoBoldFont As Boolean
    Private _jeParametre As Boolean
    Private _podfarbenie As Boolean
    Public Property JeParametre() As Boolean
        Get
            Return _jeParametre
        End Get
        Set(ByVal value As Boolean)
            _jeParametre = value
        End Set
    End Property

    Public Property NoBoldFont() As Boolean
        Get
            Return _NoBoldFont
        End Get
        Set(ByVal Value As Boolean)
            _NoBoldFont = Value
        End Set
    End Property

    Public Property Podfarbenie() As Boolean
        Get
            Return _podfarbenie
        End Get
        Set(ByVal value As Boolean)
            _podfarbenie = value
        End Set
    End Property

    Friend WithEvents TreeListStlpec As TreeListColumn

#End Region

    ''' <summary>
    ''' Builds the one column that NodePridaj fills; each node's single value goes to this column.
    ''' </summary>
    Private Sub Inicializacia()
        Me.TreeListStlpec = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListStlpec})
        Me.Size = New System.Drawing.Size(180, 300)

        'TreeListStlpec
        TreeListStlpec.Caption = "TreeListStlpec"
        TreeListStlpec.FieldName = "TreeListStlpec"
        TreeListStlpec.MinWidth = 52
        TreeListStlpec.Name = "TreeListStlpec"
        TreeListStlpec.Visible = True
        TreeListStlpec.VisibleIndex = 0

        OptionsBehavior.Editable = False
        OptionsView.ShowColumns = False
        OptionsView.FocusRectStyle = DrawFocusRectStyle.None
        OptionsView.ShowHorzLines = False
        OptionsView.ShowIndicator = False
        OptionsView.ShowVertLines = False
    End Sub

    Public Sub New()
        MyBase.New()
        Inicializacia()
    End Sub

    ''' <summary>
    ''' Each call is its own unbound load, so adding many nodes repeats the begin/end pair per node;
    ''' RodicIndex is passed on as the parent node id.
    ''' </summary>
    Public Sub NodePridaj(ByVal Text As String, ByVal RodicIndex As Integer)
        BeginUnboundLoad()
        AppendNode(New Object() {Text}, RodicIndex)
        EndUnboundLoad()
    End Sub

    ''' <summary>
    ''' The focused-cell font copies the control's name and size, so a 9 pt Tahoma control gets a 9
    ''' pt Tahoma focused cell, bold unless NoBoldFont is set.
    ''' </summary>
    Public Overridable Sub ZMENILFont()
        If NoBoldFont Then
            Me.Appearance.FocusedCell.Font = New System.Drawing.Font(Me.Font.Name, Me.Font.Size, FontStyle.Regular)
            Me.Appearance.FocusedCell.Options.UseFont = True
        Else
            Me.Appearance.FocusedCell.Font = New System.Drawing.Font(Me.Font.Name, Me.Font.Size, FontStyle.Bold)
            Me.Appearance.FocusedCell.Options.UseFont = True
        End If

        If Podfarbenie Then
            ' The focus colour is assigned only if the application allows it, yet UseBackColor is
            ' switched on in both cases.
            If AplikaciaBase.PouzitFarbuAktivnyPrvok Then
                Me.Appearance.FocusedCell.BackColor = Skin.GetFarbaFocusedControl()
            End If
            Me.Appearance.FocusedCell.Options.UseBackColor = True
        End If
    End Sub
    Private Sub bTreeListSimple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ZMENILFont()
    End Sub

    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Reapplied so the focused-cell font keeps the new font name and size.
    ''' </summary>
    Private Sub bTreeListSimple_FontChanged(sender As Object, e As EventArgs) Handles MyBase.FontChanged
        ZMENILFont()
    End Sub
End Class
