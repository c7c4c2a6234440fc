' Shows the price, total price and hide-price flag of the device row focused in a parent grid
' panel, where InitAsGridChild makes the editors read-only, registers the panel with the parent
' and binds it, and ConnectPanelDataSource rebinds to the current row.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class subFormCenaV3
    Inherits bPanelData

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private _lenPrezeranie As Boolean
    <DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set
            _lenPrezeranie = Value
            ' The flag goes to all three editors, so they are read-only together.
            BCalcEditCena.Properties.ReadOnly = Value
            BCalcEditCelkovaCena.Properties.ReadOnly = Value
            BCheckEditNezobrazovatCenu.Properties.ReadOnly = Value
        End Set
    End Property

    Public Sub InitAsGridChild(lParentPanel As uPanelGrid)
        LenPrezeranie = True
        Me.ParentPanel = lParentPanel
        ' The check keeps repeated calls from adding the panel twice.
        If Me.ParentPanel.ChildPanels.Contains(Me) = False Then
            Me.ParentPanel.ChildPanels.Add(Me)
        End If

        Me.ConnectPanelDataSource(Me.ParentPanel)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        ' If no row is focused, or the row is not a tZariadenie, d is Nothing and the editors are
        ' emptied.
        Dim d = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), EcoSun.Data.tZariadenie)

        BindGridControl(BCalcEditCena, "Cena", d)
        BindGridControl(BCalcEditCelkovaCena, "CelkovaCena", d)
        BindGridControl(BCheckEditNezobrazovatCenu, "NezobrazovatCenu", d)
    End Sub

    Private Sub BindGridControl(editor As BaseEdit, fieldName As String, zariadenie As EcoSun.Data.tZariadenie)
        ' Old bindings are cleared first so the editor does not stay tied to the previously
        ' focused row.
        editor.DataBindings.Clear()
        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Return
        End If

        ' With DataSourceUpdateMode.Never, edits are not written back to the object.
        editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", zariadenie, fieldName, True, System.Windows.Forms.DataSourceUpdateMode.Never))
    End Sub

End Class
End Namespace
