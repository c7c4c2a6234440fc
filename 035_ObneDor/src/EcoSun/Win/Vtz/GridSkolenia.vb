' Shows records of type tSkolenia in a master grid panel, with two child panels for the record's
' UcastniciSkolenia and Prilohy collections. On load, one unit of work feeds a server-side
' collection source to the parent panel, and the child panels are bound to that parent by property
' name. Each time the parent raises RefreshChildData, row-colouring rules are added to its grid
' view.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridSkolenia
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' The chained constructor runs InitializeComponent first, and GridFormParam must be set
        ' before its RezimFormu is copied.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridSkolenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim csSkolenia As New XPServerCollectionSourceSun(oUow, GetType(tSkolenia))

        ' EditSkolenia is the form type the parent panel uses for editing its rows.
        UPanelSkolenia.InitAsParent(csSkolenia, GetType(EditSkolenia), AplikaciaWin, False, False)
        ' The child panel shows the named collection of the row selected in UPanelSkolenia.
        UPanelSkoleniaUcastnici.InitAsChildPanel(UPanelSkolenia, tSkolenia.Fields.UcastniciSkolenia.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridFile1.InitAsChildPanel(UPanelSkolenia, tSkolenia.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        ' Participants cannot be created or edited from this panel.
        UPanelSkoleniaUcastnici.BarButtonItemNovy.Enabled = False
        UPanelSkoleniaUcastnici.BarButtonItemOprava.Enabled = False
    End Sub

    Private Sub GridPrehliadkyFarby() Handles UPanelSkolenia.RefreshChildData
        Dim formatConditionVcrveno1 As New StyleFormatCondition()
        formatConditionVcrveno1.ApplyToRow = True
        formatConditionVcrveno1.Appearance.ForeColor = Color.Salmon
        formatConditionVcrveno1.Appearance.Options.UseForeColor = True
        formatConditionVcrveno1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        formatConditionVcrveno1.Expression = "[TrebaPrehliadku] = true"
        UPanelSkolenia.GridView.FormatConditions.Add(formatConditionVcrveno1)

        'Nastavenue farby neskôr ako počet dní zo Nastavenia a nikdy
        Dim formatConditionVcrveno As New StyleFormatCondition()
        formatConditionVcrveno.ApplyToRow = True
        formatConditionVcrveno.Appearance.ForeColor = Color.Salmon
        formatConditionVcrveno.Appearance.Options.UseForeColor = True
        formatConditionVcrveno.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' The day count comes from the global settings. With 30, a row whose Termin falls before
        ' today plus 30 days, including past dates, turns salmon when the Datum part also matches.
        formatConditionVcrveno.Expression = String.Format("[Termin] < AddDays(Now(),{0}) and [Datum]= ?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UpozornovatDni)
        UPanelSkolenia.GridView.FormatConditions.Add(formatConditionVcrveno)
    End Sub


End Class
End Namespace
