' Edit form for one distribution list: it binds the description and the list type to the edited
' record and shows its mail addressees in a child grid.
Option Compare Text

Partial Public Class EditDistribucnyZoznam
    Inherits ObneDor.fw.win._frmEditDetail

    ''' <summary>
    ''' Only initializes controls; nothing gets bound because InitProperties is not called here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.fw.win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' Runs after InitializeComponent because the bindings need the created controls.
        Me.InitProperties()
    End Sub


    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditPopis, NameOf(ObneDor.EcoSun.Data.tDistribucnyZoznam.Popis))
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditTyp, GetType(ObneDor.EcoSun.Data.eTypDZ), NameOf(ObneDor.EcoSun.Data.tDistribucnyZoznam.TypDz), False)

        Me.PanelGridAdresati.InitAsChildEdit(Me.EditObject, NameOf(ObneDor.EcoSun.Data.tDistribucnyZoznam.ZoznamMailov), Nothing, Me.AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim CurrentVersion As String = CType(sender, ObneDor.fw.win.bLayoutControl).LayoutVersion
        ' A saved layout from a different layout version is dropped in favor of the default.
        If e.PreviousVersion <> CurrentVersion Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

End Class
