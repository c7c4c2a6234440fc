' Provides the edit form for a training definition record. The parameterized constructor binds the
' checkbox, the enum lookup and three text editors to properties of the edited object. It then
' attaches two child panels for that object's DruhySkoleni and Skupiny collections.
' SetFieldsVisibility shows the equipment kind field only while the checkbox is ticked, and it
' runs on load outside design mode and on every check change.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditCisDefiniciaSkolenia

    ''' <summary>
    ''' This overload builds only the designer layout, so no bindings or child panels are set up.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' InitProperties must follow InitializeComponent because it binds controls that the
        ' designer creates.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoCheckEdit(Me.BCheckEditSkolenieVtz, "SkolenieVtz")

        BindImageComboBoxEditEnum(BEnumGridLookUpEditDruhZariadenia, GetType(EnumDruhVTZ), "DruhVtz", False)

        BindXpoTextEdit(BTextEditNazovSkolenia, "Nazov")
        BindXpoTextEdit(BTextEditSkratkaSkolenia, "Skratka")
        BindXpoTextEdit(BTextEditPravnyPredpis, "PravnyPredpis")

        SetGridPanels()
    End Sub


    Private Sub SetGridPanels()
        Me.UPanelDruhSkolenia.InitAsChildEdit(EditObject, tCisDefiniciaSkolenia.Fields.DruhySkoleni.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelSkupinaSkoleni.InitAsChildEdit(EditObject, tCisDefiniciaSkolenia.Fields.Skupiny.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
    End Sub


    Private Sub SetFieldsVisibility()

        If BCheckEditSkolenieVtz.EditValue = True Then
            BEnumGridLookUpEditDruhZariadenia.Visible = True
            LayoutControlItemDruhZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Else
            ' The value is cleared before the field is hidden, so an unchecked box leaves no stale
            ' equipment kind bound.
            BEnumGridLookUpEditDruhZariadenia.EditValue = Nothing
            BEnumGridLookUpEditDruhZariadenia.Visible = False
            LayoutControlItemDruhZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

    End Sub

    Private Sub BCheckEditSkolenieVtz_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSkolenieVtz.CheckedChanged
        SetFieldsVisibility()
    End Sub

    Private Sub EditCisDefiniciaSkolenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            SetFieldsVisibility()
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
