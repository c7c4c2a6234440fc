Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykazDefinicia

#Region " Konstruktory "
    ''' <summary>
    ''' This constructor never calls InitProperties, so none of the fields are bound here.
    ''' </summary>
    Public Sub New()
        MyBase.New

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        '' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

#End Region

    Private Sub InitProperties()
        ' BTextEditCislo edits the description field Popis.
        Me.BindXpoTextEdit(Me.BTextEditCislo, "Popis")
        Me.BindXpoTextEdit(Me.BTextEditKod, "Kod")
        Me.BindXpoTextEdit(Me.BDateEditPlatnyOd, "PlatnostOd")
        Me.BindXpoTextEdit(Me.BDateEditPlatnyDo, "PlatnostDo")

        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
