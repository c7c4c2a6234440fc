Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditTypSkolenie

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only this constructor binds the name field and the grid, after InitializeComponent creates
    ''' them; the parameterless one leaves them unbound.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, NameOf(tTypSkolenie.Nazov))

        ' The grid edits the DruhySkolenia collection of EditObject.
        UPanelGridChild1.InitAsChildEdit(EditObject, "DruhySkolenia", Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
