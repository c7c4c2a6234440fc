' Hosts the UTZ menu bars for the main MDI window. It shows or hides menu items based on module
' flags in the application's global settings and a user access check. Every listed item click is
' passed to the main window, which opens the matching form.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraBars

Namespace Global.ObneDor.EcoSun.Win
Public Class MenuUTZ
    Inherits Fw.Win.MenuMain

    ''' <summary>
    ''' Set only by the constructor that takes a main window. The parameterless constructor leaves
    ''' it Nothing, so NastavVisibility and the click handler need the other constructor.
    ''' </summary>
    Private MainHlavneOknoSelneRix As frmMDISelneRixMain

    ''' <summary>
    ''' The main window must be a frmMDISelneRixMain, or the DirectCast below throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal lMainHlavneOkno As Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainHlavneOknoSelneRix = DirectCast(MainHlavneOkno, frmMDISelneRixMain)
        ' Forces the BarManager to finish initializing now, so its bars and items exist when this
        ' constructor returns.
        BarManagerMdi.ForceInitialize()
    End Sub

    ''' <summary>
    ''' Runs only the designer setup and leaves MainHlavneOknoSelneRix unset.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Callers of the base type reach this menu's bars through the designer's BarManagerMdi.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    Public Overrides Sub NastavVisibility()

        ' Each item takes its visibility from one global settings flag, mapped by the base
        ' NastavVisibility overload. Items not named here, such as BarUTZAgendyObjekty and
        ' BarButtonUTZSkupiny, keep their designer visibility.
        With MainHlavneOknoSelneRix.AplikaciaDataSelneRix.Nastavenia.Global
            BarUTZAgendyDopravne.Visibility = NastavVisibility((.UtzModulyDopravneZariadenia))
            BarUTZAgendyElektricke.Visibility = NastavVisibility((.UtzModulyElektrickeZariadenia))
            BarUTZAgendyPlynove.Visibility = NastavVisibility((.UtzModulyPlynoveZariadenia))
            BarUTZAgendyTlakove.Visibility = NastavVisibility((.UtzModulyTlakoveZariadenia))
            BarUTZAgendyZdvihacie.Visibility = NastavVisibility(.UtzModulyZdvihacieZariadenia)
            BarUTZAgendyKontajnery.Visibility = NastavVisibility(.UtzModulyKontajnery)
            BarUTZAgendyPrehliadky.Visibility = NastavVisibility((.UtzModulyPrehliadky))
            BarUTZAgendyPoruchy.Visibility = NastavVisibility((.UtzModulyPoruchy))

            BarButtonUTZCisDefiniciePrehliadky.Visibility = NastavVisibility(.UtzModulyPrehliadky)

            BarUTZAgendyOsvedceniaOsob.Visibility = NastavVisibility((.UtzModulySkolenia))
            BarUTZAgendySkoleneOsoby.Visibility = NastavVisibility((.UtzModulySkolenia))
            BarUTZAgendyPlanSkoleni.Visibility = NastavVisibility((.UtzModulySkolenia))
            BarUTZAgendyZoznamSkoleni.Visibility = NastavVisibility((.UtzModulySkolenia))

            BarButtonUTZCisDefiniciePrehliadky.Visibility = NastavVisibility(.UtzModulyPrehliadky)
            BarButtonUTZDruhyNedostatkov.Visibility = NastavVisibility(.UtzModulyNedostatky)

            BarButtonUTZDefinicieSkoleni.Visibility = NastavVisibility(.UtzModulySkolenia)
            BarButtonUTZNahradzovanieSkoleni.Visibility = NastavVisibility(.UtzModulySkolenia)

            ' This check can only hide Organizacie, never show it, so once hidden it stays hidden
            ' across later calls.
            If Not MainHlavneOknoSelneRix.UzivatelPristup("Organizacie", False) Then
                BarUTZAgendyOrganizacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End With


    End Sub

    Private Sub BarOknoCiselnikdefinicie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles _
BarUTZAgendyDopravne.ItemClick, BarUTZAgendyElektricke.ItemClick, BarUTZAgendyPlynove.ItemClick, BarUTZAgendyTlakove.ItemClick, BarUTZAgendyZdvihacie.ItemClick, _
BarUTZAgendyPrehliadky.ItemClick, BarUTZAgendyPoruchy.ItemClick, BarButtonUTZSkupiny.ItemClick, _
BarButtonUTZCisDefiniciePrehliadky.ItemClick, _
BarUTZAgendyOrganizacie.ItemClick, BarUTZAgendyKontajnery.ItemClick, _
BarUTZAgendyOsvedceniaOsob.ItemClick, BarUTZAgendySkoleneOsoby.ItemClick, _
BarUTZAgendyPlanSkoleni.ItemClick, BarUTZAgendyZoznamSkoleni.ItemClick, BarUTZAgendyObjekty.ItemClick, BarButtonUTZDruhyNedostatkov.ItemClick, _
BarButtonUTZNahradzovanieSkoleni.ItemClick, BarButtonUTZDefinicieSkoleni.ItemClick

        ' The event args carry the clicked item, so one handler serves all of them and the main
        ' window chooses the form.
        MainHlavneOknoSelneRix.ClickSpustForm(e)

    End Sub

End Class
End Namespace
