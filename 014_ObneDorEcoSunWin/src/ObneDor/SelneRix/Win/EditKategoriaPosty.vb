' Edit form for a category record: the parameterised constructor binds a text editor to Nazov and
' sets up a child grid over the edited object's PodKategoriaPosty collection, and loading the form
' puts focus on that editor.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Namespace Global.ObneDor.SelneRix.Win
Public Class EditKategoriaPosty
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' InitProperties must follow InitializeComponent, because it uses the designer-created
        ' BTextEditNazov and UPanelGridChild1; the parameterless constructor skips it and leaves
        ' both unbound.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
        Me.UPanelGridChild1.InitAsChildEdit(Me.EditObject, "PodKategoriaPosty", Nothing, Me.AplikaciaWin, True, Nothing, True)

    End Sub

    '--- vstupny bod formularu ---
    Private Sub frmEditKategoriaAktivity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadInitControls()
    End Sub

    Private Sub LoadInitControls()
        BTextEditNazov.Select()

    End Sub


End Class
End Namespace
