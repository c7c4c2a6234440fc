Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class EditSKupina

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Only this constructor binds the fields. The parameterless one leaves the form unbound.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Bindings are made before InitPanels.
        Me.BindXpoTextEdit(Me.BTextEditSkupina, "SkupOd")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")

        MyBase.InitPanels()


    End Sub

    Private Sub EditHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
    End Sub

End Class
