' A DevExpress TreeList subclass whose look is driven by application user settings and skin
' colors. Inicializuj must be called with the application object; it stores it and sets
' focused-row highlighting and selection inversion from the user's grid settings. NastavFiltering
' switches to an auto-filter-row layout. On load, outside the designer, the focused cell colour is
' applied. Ctrl+Shift+P opens a property form for this control.
Imports ObneDor.Fw.Base
Imports DevExpress.XtraTreeList

<System.Drawing.ToolboxBitmapAttribute(GetType(TreeList)), ComponentModel.ToolboxItem(True)>
Public Class bTreeList
    Inherits DevExpress.XtraTreeList.TreeList
    '
    Public Sub New()
        MyBase.New()
    End Sub
    Private aplikaciawin As AplikaciaWin
    '
    Private _StlpcePostFix As String
    Public Property StlpcePostFix() As String
        Get
            Return _StlpcePostFix
        End Get
        Set(ByVal Value As String)
            _StlpcePostFix = Value
        End Set
    End Property
    '
    Public Sub NastavFiltering()
        With Me
            .OptionsBehavior.EnableFiltering = True
            .OptionsView.ShowAutoFilterRow = True
            ' Column headers are hidden, so the auto filter row is the visible filtering input.
            .OptionsView.ShowColumns = False
            .OptionsFilter.FilterMode = FilterMode.Extended
            .OptionsFilter.AllowMRUFilterList = True
        End With
    End Sub
    '
    Public Sub Inicializuj(ByVal laplikaciawin As AplikaciaWin)
        aplikaciawin = laplikaciawin
        '
        ' focusovana bunka
        ' focusovany riadok
        If aplikaciawin.AplikaciaData.NastaveniaFw.Uzivatel.GridFocusedRow Then
            Me.OptionsSelection.EnableAppearanceFocusedCell = True
            Me.OptionsSelection.EnableAppearanceFocusedRow = True
            Me.Appearance.FocusedRow.BackColor = Skin.GetFarbaFocusedControl
            Me.Appearance.FocusedRow.Options.UseBackColor = True
        Else
            Me.OptionsSelection.EnableAppearanceFocusedCell = True
            Me.OptionsSelection.EnableAppearanceFocusedRow = False
            Me.Appearance.FocusedRow.BackColor = Nothing
            Me.Appearance.FocusedRow.Options.UseBackColor = False
        End If
        '
        ' invertovanie vybraneho riadku
        '
        If aplikaciawin.AplikaciaData.NastaveniaFw.Uzivatel.GridInvertFocusedRow Then
            Me.OptionsSelection.InvertSelection = True
        Else
            Me.OptionsSelection.InvertSelection = False
        End If
    End Sub

    Private Sub uPanelPracovnikVyborTree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control And e.Shift And e.KeyCode = Keys.P Then
            ' The hosting form must be a bXtraForm, or DirectCast throws; a control not placed on
            ' any form makes FindForm return Nothing.
            Dim fg As New PropertyFormSun(DirectCast(Me.FindForm(), bXtraForm).AplikaciaWin, Me)
            fg.Show()
        End If
    End Sub

    Private _podfarbenie As Boolean
    Public Property Podfarbenie() As Boolean
        Get
            Return _podfarbenie
        End Get
        Set(ByVal Value As Boolean)
            _podfarbenie = Value
        End Set
    End Property

    Private Sub bTreeListSimple_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If MyBase.DesignMode Then Exit Sub

        If AplikaciaBase.PouzitFarbuAktivnyPrvok Then
            Me.Appearance.FocusedCell.BackColor = Skin.GetFarbaFocusedControl
        End If
        ' Set even when no colour was assigned above, so the cell uses whatever
        ' FocusedCell.BackColor already holds.
        Me.Appearance.FocusedCell.Options.UseBackColor = True
    End Sub

End Class
