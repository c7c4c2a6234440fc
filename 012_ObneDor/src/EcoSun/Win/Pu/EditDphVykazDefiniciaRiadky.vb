' Edit form for one row of a VAT report definition: it binds the row's text, checkbox and enum
' fields to the edited object, then sets up a child grid for its detail records.
Namespace EcoSun.Win.Pu
Public Class EditDphVykazDefiniciaRiadky

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds data, and it does so after InitializeComponent because the
    ''' bindings need the designer's controls.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridanie akýchkoľvek inicializácií po volaní InitializeComponent().
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRiadok, "Riadok")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BTextEditXmlPath, "XmlPath")
        BindXpoCheckEdit(BCheckEditNOodpOdDP, "NOodpocitanyOdDP")
        BindImageComboBoxEditEnum(BImageComboBoxUplatnit, GetType(EcoSun.Data.eUplatnitPodlaZnamienka), "Uplatnit", False)


        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        ' The child grid edits the edited object's "DphDetaily" collection, opening
        ' EditDphVykazDefiniciaDetail for each item.
        UPanelGridDetaily.InitAsChildEdit(EditObject, "DphDetaily", GetType(EditDphVykazDefiniciaDetail), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
