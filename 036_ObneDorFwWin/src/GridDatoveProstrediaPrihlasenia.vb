' Shows logged-in data environment records (tPrihlaseneDatoveProstredie) in a shared grid panel.
' The constructor builds a server-mode collection over its own unit of work, gives the panel the
' management object and hides three toolbar buttons; the Load handler then chooses the columns and
' hands the collection to the panel.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class GridDatoveProstrediaPrihlasenia
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' VB runs field initializers right after MyBase.New returns, so this reads AplikaciaData as it
    ''' stands at that point.
    ''' </summary>
    Private lUow As New UnitOfWorkSun(Me.AplikaciaData)
    Private PrihlDatProstrCol As XPServerCollectionSourceSun
    Dim oSpravaDatovehoProstredia As SpravaDatovehoProstredia

    Public Sub New(ByRef OdkazSpravaDatovehoProstredia As SpravaDatovehoProstredia, lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        oSpravaDatovehoProstredia = OdkazSpravaDatovehoProstredia
        PrihlDatProstrCol = New XPServerCollectionSourceSun(lUow, GetType(tPrihlaseneDatoveProstredie))
        InitializeComponent()

        UPanelGridDatoveProstredia1.oSpravaDatovehoProstredia = oSpravaDatovehoProstredia


        UPanelGridDatoveProstredia1.BarButtonPrednastaveny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDatoveProstredia1.BarButtonItemPrihlasovacieDP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDatoveProstredia1.BarButtonVyber2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    Private Sub GridVE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Semicolon-separated property paths; the third reads the related environment's Nazov.
        PrihlDatProstrCol.DisplayablePropertiesSun = ("ComputerName;LoginUserName;DatoveProstredie.Nazov")
        UPanelGridDatoveProstredia1.InitAsParent(PrihlDatProstrCol, GetType(EditDatoveProstrediePrihlaseni), Me.AplikaciaWin, False)
    End Sub


End Class
