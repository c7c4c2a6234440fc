' Edit form for a tPamELDP record. The constructor that takes a detail parameter passes it to the
' base, builds the controls and, outside design mode, binds each control to a property of the
' edited object. Layout upgrades go to the base reset.
Namespace EcoSun.Win.Pam
Public Class EditELDP

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' Bindings are created only at run time, so the parameterless constructor leaves every
        ' control unbound.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub
    Public ReadOnly Property EditObjectPamELDP As Data.tPamELDP
        Get
            Return Me.EditObject
        End Get
    End Property
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRok, Data.tPamELDP.Fields.Rok.PropertyName)

        ' The combo lists the enumZnakPoistenia values, and its Text is bound with formatting
        ' enabled, so the chosen value is written to ZnakPoistenia.
        ComboBoxZnakPoistenia.DataSource = System.Enum.GetValues(GetType(Data.enumZnakPoistenia))
        ComboBoxZnakPoistenia.DataBindings.Add(New Binding("Text", EditObject, "ZnakPoistenia", True))

        BindXpoTextEdit(DateEditOd, "PoistOd")
        BindXpoTextEdit(DateEditDo, "PoistDo")
        BindXpoTextEdit(CalcEditVZ, "VZ")
        BindXpoTextEdit(CalcEditVZvyluc, "VZvylucDoba")
        BindXpoTextEdit(CalcEditDniVyluc, "DniVylucDoba")

        BindXpoCheckEdit(BCheckEditOpravny, "Opravny")
        BindXpoCheckEdit(BCheckEditImportovany, "Importovany")
        BindXpoCheckEdit(BCheckEditOdoslany, "Odoslany")
        BindXpoDateEdit(BDateEditOdoslanyDatum, "DatOdoslania")
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are always handed to the base reset.
        MyBase.LayoutUpgradeReset(sender, e)

    End Sub

End Class
End Namespace
