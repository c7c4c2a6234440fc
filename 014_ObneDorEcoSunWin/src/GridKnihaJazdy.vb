' Shows records of type tSluzobnaCesta that have a vehicle set and a nonzero SCPocetKM in a
' server-mode grid, optionally limited to one vehicle. The load handler builds the filtered source
' and initialises the main grid panel. Tab pages then add child grids tied to that panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class GridKnihaJazdy
    Inherits bXtraForm

    ''' <summary>
    ''' Set only by the third constructor; when it stays Nothing, the grid lists records for every
    ''' vehicle.
    ''' </summary>
    Private oVozidlo As tMotoroveVozidlo
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lvozidlo As tMotoroveVozidlo)
        MyBase.New(lAplikaciaWin)
        oVozidlo = lvozidlo
        InitializeComponent()
    End Sub

    Private Sub GridKnihaJazd_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips the data access when the form is opened in the designer.
        If Me.DesignMode Then Exit Sub


        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lsource As XPServerCollectionSourceSun
        If oVozidlo Is Nothing Then
            lsource = New XPServerCollectionSourceSun(lUow, GetType(tSluzobnaCesta), CriteriaOperator.Parse("Not IsNull(SCVozidlo) AND SCPocetKM <> 0"), False)
        Else
            ' The ? placeholder is bound to oVozidlo.Oid, so only records whose SCVozidlo matches
            ' this vehicle pass the filter.
            lsource = New XPServerCollectionSourceSun(lUow, GetType(tSluzobnaCesta), CriteriaOperator.Parse("Not IsNull(SCVozidlo) AND SCPocetKM <> 0 AND SCVozidlo = ?", oVozidlo.Oid), False)
            Me.Text = "Kniha jázd - " & oVozidlo.VozidloSpz
        End If
        ' SCVozidlo.SPZ reads a property of the referenced vehicle object.
        lsource.DisplayablePropertiesSun = "SCOdchod;SCOdchodMesto;SCPrichod;SCPrichodMesto;SCPocetKM;SCPocetKMMesto;SCVozidlo.SPZ"
        Me.UPanelGridKnihaJazdy1.InitAsParent(lsource, GetType(EditKnihaJazd), AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Each child panel is tied to UPanelGridKnihaJazdy1 through the named collection property,
    ''' NakladyOstatneSC or NakladySC, which relies on the load handler having initialised that
    ''' panel.
    ''' </summary>
    Private Sub BXtraTabControlNáklady_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPageNaklady Then
            Dim WrapPanel As New uPanelGrid()
            page.AddPanel(WrapPanel, Me.LayNew)
            WrapPanel.InitAsChildPanel(Me.UPanelGridKnihaJazdy1, "NakladyOstatneSC", GetType(EditOstatneNaklady), Me.AplikaciaWin, False, False)
        ElseIf page Is BXtraTabPageTankovanie Then
            Dim WrapPanel2 As New uPanelGrid()
            page.AddPanel(WrapPanel2, Me.LayNew)
            WrapPanel2.InitAsChildPanel(Me.UPanelGridKnihaJazdy1, "NakladySC", GetType(EditTankovanie), Me.AplikaciaWin, False, False)
        End If
    End Sub

End Class
