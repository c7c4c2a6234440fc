' Edit form that binds a text box to the edited object's Nazov property and shows its Parametre
' collection in a child grid edited through EditParameter.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditParameterSkupina
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
        InitControls()
    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitControls()
    End Sub

    ''' <summary>
    ''' Both constructors call this after InitializeComponent, because it binds controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Private Sub InitControls()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        UPanelGridParameterPolozka.InitAsChildEdit(EditObject, "Parametre", GetType(EditParameter), AplikaciaWin, True, Nothing, True)
    End Sub

End Class
End Namespace
