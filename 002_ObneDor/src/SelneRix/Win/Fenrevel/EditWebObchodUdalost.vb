' Edit form for one record with start and end dates, a description, good and faulty counts and a
' note text; the parameterized constructor builds the designer controls, then binds them and sets
' up the panels.
Imports ObneDor.SelneRix.Data.Fenrevel
Imports DevExpress
Namespace SelneRix.Win.Fenrevel
Public Class EditWebObchodUdalost
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Runs only the designer setup, so no editors are bound here.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()

        EditMod = Fw.Win.EditMod.Zaznam
        Me.BindXpoTextEdit(BDateEditStart, "DatumSpustenia")
        Me.BindXpoTextEdit(BDateEditkoniec, "DatumUkoncenia")
        Me.BindXpoTextEdit(BTextEditPopis, "Popis")
        Me.BindXpoTextEdit(BTextEditPocDobre, "PocetDobrych")
        Me.BindXpoTextEdit(BTextEditPocZle, "PocetChybnych")
        Me.BindXpoTextEdit(BMemoEditPriebeh, "PoznamkaText")

        InitPanels()

    End Sub

    Private Sub EditHS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Hands the layout upgrade event to the base form's LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
