' Shows a read-only, print-only history of event records (tUdalostZaznam) that are notifications
' tied to a user, newest first. The parameterised constructor chains to the basic one, which loads
' the icon, then applies the passed form parameters and mode; the query itself is built in Load.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridVseobecneNotifikacie


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované Windows Form Designer. 
        InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVseobecneNotifikacie))
        Me.Icon = DirectCast(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridVseobecneNotifikacie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips the database query when the form is opened in the designer.
        If Systemove.IsDesignMode Then Exit Sub
        Dim lUow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The True value fills the ? placeholder, and records without a user are left out.
        Dim lCollectionSource As New XPServerCollectionSourceSun(lUow, GetType(tUdalostZaznam), DevExpress.Data.Filtering.CriteriaOperator.Parse("[JeNotifikacia] = ? And [Uzivatel] Is Not Null", True), False)
        ' Uzivatel.LoginMeno reaches through the user reference to show its login name.
        lCollectionSource.DisplayablePropertiesSun = "Datum;Uzivatel.LoginMeno;Typ;Udalost;Poznamka;Zobrazene;RokZdroja;Tabulka"
        lCollectionSource.DefaultSorting = "Datum DESC"
        UPanelGridVseobecneNotifikacie.DC_Postfix = "VN"
        UPanelGridVseobecneNotifikacie.InitAsParent(lCollectionSource, Nothing, AplikaciaWin, False, False)
        UPanelGridVseobecneNotifikacie.ZapniLenPrezeranie()
        UPanelGridVseobecneNotifikacie.VypniVsetkoOkremTlace()
    End Sub

End Class
