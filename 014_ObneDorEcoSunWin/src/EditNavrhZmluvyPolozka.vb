Public Class EditNavrhZmluvyPolozka
    Inherits Fw.Win._frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because the bound controls are Nothing before it.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BCalcEditCena, "Cena")
        BindXpoTextEdit(BMRUEditExNazov, "Nazov")

        ' Name suggestions are taken from the Nazov values of tZmluvaPolozkaCiselnik.
        BMRUEditExNazov.SetParams(GetType(Data.tZmluvaPolozkaCiselnik), "Nazov", Nothing)
    End Sub

End Class
