' Edit form that binds the text fields and two rounding combo boxes to Xmena properties, with
' binding done only outside design mode. The parameterless constructor serves the designer, and
' the EditDetailParametre constructor passes its parameters to the base form before binding.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class EditMena

    Public Sub New()

        ' Tento hovor je vyžadovaný prostredím návrhára Windows Form.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' Skipping the bindings in the designer keeps it from binding without real parameters.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        ' Väzby na Businessobject
        Me.BindXpoTextEdit(BTextEditKod, NameOf(Xmena.KodMeny))

        Me.BindXpoTextEdit(BTextEditNazov, NameOf(Xmena.Nazov))

        Me.BindXpoTextEdit(BTextEditNominalneHodnoty, NameOf(Xmena.NominalneHodnoty))

        ' Both rounding combo boxes take their items from the same eZaokruhlenieMena enum but bind
        ' to separate properties.
        Me.BindImageComboBoxEditEnum(BImageComboBoxZaokruhlovaniePredajnychCien, GetType(Fw.Data.eZaokruhlenieMena), NameOf(Xmena.ZaokruhleniePredajnychCienCM), False)

        Me.BindImageComboBoxEditEnum(BImageComboBoxZaokruhlovanieNakupnychCien, GetType(Fw.Data.eZaokruhlenieMena), NameOf(Xmena.ZaokruhlenieNakupnychCienCM), False)

    End Sub

    ''' <summary>
    ''' Layout upgrades are left to the shared LayoutUpgradeReset helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
