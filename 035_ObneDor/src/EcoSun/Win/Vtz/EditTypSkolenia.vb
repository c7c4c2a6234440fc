' Edit-detail form for a training type that binds two text editors to the type's name and period
' fields when built with edit parameters; the parameterless constructor only creates the controls.
Imports ObneDor.EcoSun.Data.Zdroje
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Imports ObneDor.EcoSun.Win.BaseComponents

Namespace EcoSun.Win.Vtz
Public Class EditTypSkolenia
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Binding runs after InitializeComponent so the text editors exist before they are
        ' attached to fields.
        Me.InitProperties()
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditTypSkolenia, tTypSkolenia.Fields.TypSkolenia.PropertyName)
        BindXpoTextEdit(BTextEditLehotaSkolenia, tTypSkolenia.Fields.LehotaSkolenia.PropertyName)
        SetGridPanels()
    End Sub

    Friend Sub SetGridPanels()
    End Sub

    Private Sub frmEditSkolenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LoadInitControls()
    End Sub

    Public Sub LoadInitControls()
    End Sub

End Class
End Namespace
