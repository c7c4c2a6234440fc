Public Class EditBankovyUstav
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' This constructor never calls InitProperties, so the fields and the address grid stay
    ''' unbound.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because the controls it binds are only created there.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditSwift, "SWIFT")
        BindXpoTextEdit(BTextEditSkratka, "Skratka")
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        UPanelGridPolozkyHB.InitAsChildEdit(EditObject, "Adresy", GetType(EditAdresa), AplikaciaWin, True, Nothing, True)


    End Sub

    Private Sub frmEditBanUcet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BTextEditKod.Select()
    End Sub
End Class
