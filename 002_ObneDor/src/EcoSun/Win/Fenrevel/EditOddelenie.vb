' Edit form for a department record that binds its code, name, responsible user and kitchen
' printer to the edit collection. The printer list is filled only when the form loads at runtime.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditOddelenie

    Private ReadOnly Tlac As BlockovaTlacText

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pEDP As EditDetailParametre)
        MyBase.New(pEDP)
        InitializeComponent()
        InitProperties()

        ' Load reads installed printers through Tlac, so it must exist before the form is shown.
        Tlac = New BlockovaTlacText
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        ' Offers valid users with login and full-name columns and stores the chosen login name.
        BindXpoLookupView(BLookUpEditZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", New String() {"LoginMeno", "CeleMeno"}, 0)
        ' Binds the combo's edit value with formatting enabled, so the stored value is the
        ' selected printer text.
        BComboBoxEditKuchynaTlaciaren.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditCollection, "KuchynaTlaciaren", True))

        InitPanels()
    End Sub

    Private Sub NacitajTlaciarne()
        ' A fixed entry always comes first, ahead of the installed printers.
        BComboBoxEditKuchynaTlaciaren.Properties.Items.Add("Fiškálna tlačiareň")
        For Each aTlac As String In Tlac.NainstalovaneTlaciarne
            BComboBoxEditKuchynaTlaciaren.Properties.Items.Add(aTlac)
        Next
    End Sub

    Private Sub EditOddelenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips printer enumeration inside the designer.
        If Systemove.IsDesignMode Then Return

        NacitajTlaciarne()
    End Sub


    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
