Public Class EditOrgJed


    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().

    End Sub


    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Only the constructor taking EditDetailParametre calls this; the parameterless constructor
    ''' leaves both editors unbound.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditOrgJed, "OrgJed")
        BindXpoTextEdit(BTextEditExtPopis, "Popis")

        InitPanels()

    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not Fw.Base.Systemove.IsDesignMode Then

            If Me.EditMod = Fw.Win.EditMod.Vkladanie Then
            End If
        End If
    End Sub

End Class
