' Shows the current user's attendance records for one month in several grids, and re-imports that
' month on demand. On load, one unit of work and one filter (user plus the first through last day
' of the month) feed three server-side collections, each bound to its own grid panel. The dated
' panel is the parent of a child panel that follows it through "DochPary", and both have their
' toolbar actions turned off. The button runs the import for the same month and year, then
' refreshes the dated grid.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridDochZenrilio
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Month and year of the shown period, set only by the constructor that takes them; the Load
    ''' handler builds its date filter from them.
    ''' </summary>
    Dim akyMesiac As eMesiac
    Dim akyRok As Integer

    ''' <summary>
    ''' Gridform kt. zobrazuje rovnaky zaznam v galvnom a detskom formulari
    ''' </summary>
    ''' <param name="lAplikaciaWin">XAplikaciaWin</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lakyMesiac As eMesiac, lakyRok As Integer)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        akyMesiac = lakyMesiac
        akyRok = lakyRok

    End Sub


    ''' <summary>
    ''' Gridform kt. zobrazuje rovnaky zaznam v galvnom a detskom formulari
    ''' </summary>
    ''' <param name="lAplikaciaWin">XAplikaciaWin</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Gridform kt. zobrazuje rovnaky zaznam v galvnom a detskom formulari
    ''' </summary>
    ''' <param name="lAplikaciaWin">XAplikaciaWin</param>
    ''' <param name="lGridFormParametre">Grid Form parametre</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' Chains to the base constructor first, so GridFormParam must not be Nothing before
        ' RezimFormu is read from it.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skips all data loading in the designer, so no unit of work is opened there.
        If Systemove.IsDesignMode Then Return

        Dim oUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim currentUser As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(oUow)
        Dim datum As New DateTime(akyRok, akyMesiac, 1)
        Dim startdate As DateTime = New DateTime(datum.Year, datum.Month, 1)
        ' Adding a month to day 1 and going back one day gives the last day; in a leap year, month
        ' 2 gives day 29.
        Dim Enddate As DateTime = startdate.AddMonths(1).AddDays(-1)
        ' The three ? placeholders bind in order to the user, the start date and the end date,
        ' both ends inclusive.
        Dim Crit As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ? ", currentUser, startdate, Enddate)

        ' The same filter is reused for three record types, so each must expose UzivatelID and
        ' Datum.
        Dim XPServerColl As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUow, GetType(tDochZENRILIO), Crit, False)

        Me.UPanelGridDochORDATAHS.InitAsParent(XPServerColl, Nothing, AplikaciaWin, False, False)

        Dim XPServerCollPary As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUow, GetType(tDochPary), Crit, False)

        Me.UPanelGridDochZenrilioPary.InitAsParent(XPServerCollPary, Nothing, AplikaciaWin, False, False)



        Dim XPServerCollDatumove As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUow, GetType(tDochDatumy), Crit, False)

        ' This is the only panel given an edit form type; the other two get Nothing.
        Me.UPanelGridDochZenrilioDatumove.InitAsParent(XPServerCollDatumove, GetType(EditZenrilio), AplikaciaWin, False, False)

        Text = Text + $"   (č.už.: {currentUser.CisloKarty} - {currentUser.LoginMeno} ) Obdobie : [{akyRok.ToString} / {akyMesiac.ToString} ]"

        ' The child must be set up after the dated panel's InitAsParent, since it binds to that
        ' panel through "DochPary".
        UPanelGridDochZenrilioDeti.InitAsChildPanel(UPanelGridDochZenrilioDatumove, "DochPary", Nothing, AplikaciaWin, False, False)

        UPanelGridDochZenrilioDatumove.NechcemNovyDvojklik = True
        UPanelGridDochZenrilioDatumove.NovyDisabled = True
        UPanelGridDochZenrilioDatumove.VymazDisabled = True

        UPanelGridDochZenrilioDeti.NechcemNovyDvojklik = True
        UPanelGridDochZenrilioDeti.NovyDisabled = True
        UPanelGridDochZenrilioDeti.OpravaDisabled = True
        UPanelGridDochZenrilioDeti.VymazDisabled = True
        UPanelGridDochZenrilioDeti.SchovavatTooBar = True


    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim impox As New ImportDochadzku(AplikaciaData)
        impox.Importuj(akyMesiac, akyRok, True)
        impox.Dispose()
        ' Only the dated grid is refreshed, so the imported rows appear there and in its child.
        UPanelGridDochZenrilioDatumove.RefreshGrid()
    End Sub
End Class
