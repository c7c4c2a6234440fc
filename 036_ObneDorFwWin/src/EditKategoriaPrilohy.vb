Imports DevExpress.Xpo

Public Class EditKategoriaPrilohy
    ''' <summary>
    ''' This overload skips InitProperties, so the name and grid stay unbound.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because it binds the controls that call creates.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        UPanelGridChild1.InitAsChildEdit(EditObject, "PodKategoria", Nothing, AplikaciaWin, True)
    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
    End Sub

    Private Sub LoadInitControls()
        BTextEditNazov.Select()
    End Sub
End Class
