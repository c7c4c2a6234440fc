' Edit form that binds its controls to the edited object's name, month count, item collection and
' price-basis enum, then puts focus on the name field once loaded.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditZlavaObratova1

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub
    ''' <summary>
    ''' Bindings need both the designer controls and the base state built from EDP, so
    ''' InitProperties runs last; the parameterless constructor creates no bindings.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        InitProperties()

    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPocMesiacov, "PocetMesiacovSpet")


        ' Grid edits the object's "Polozky" collection, opening EditZlavaObratovPol for each row.
        UPanelGridChild1.InitAsChildEdit(EditObject, "Polozky", GetType(ObneDor.SelneRix.Win.Fenrevel.EditZlavaObratovPol), AplikaciaWin, True, Nothing, True)
        ' Combo offers the enumZCeny values for "ZlavuRataZCeny".
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditPORZC, GetType(enumZCeny), "ZlavuRataZCeny", False)

    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
    End Sub
    Private Sub LoadInitControls()
        BTextEditNazov.Select()
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
