''' <summary>
''' Edit form that binds a text editor to the edited object's "Nazov" property and shows its
''' "KategorieOsvedceni" collection in a child grid.
''' </summary>
Public Class EditTypOsvedcenie
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' Initialize the UserControl.
        InitializeComponent()

        ' Binding runs last because it needs both the EditObject from the base constructor and the
        ' controls from InitializeComponent; the parameterless constructor never binds.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        UPanelGridChild1.InitAsChildEdit(EditObject, "KategorieOsvedceni", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
