' Edits one object, binding its Riadok and Popis text fields and showing its KontrolnyDetaily
' collection in a child grid whose rows open EditKontrolnyVykazDefiniciaDetail.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykazDefiniciaRiadky
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds the fields and sets up the child grid; the parameterless one
    ''' just builds the controls.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRiadok, "Riadok")
        BindXpoTextEdit(BTextEditPopis, "Popis")

        ' Tu neše vyplnenie objektami ale až pri AfterShow 
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        UPanelGridDetaily.InitAsChildEdit(EditObject, "KontrolnyDetaily", GetType(Win.Pu.EditKontrolnyVykazDefiniciaDetail), AplikaciaWin, True, Nothing, True)
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class

End Namespace
