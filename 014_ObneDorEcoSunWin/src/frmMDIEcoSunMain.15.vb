' Registers the MDI main form's navigable windows in Okna, keyed by bar item name. Each entry
' pairs a window type or Nothing with a caption, an icon and a group label ("BI" or "CMMS").
' Almost every entry is added only when the current user passes an access check, so the set of
' entries depends on that user's rights.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain

    ''' <summary>
    ''' The BI overview needs two rights: the "BiPrehlady" check and the "PristupAgendaBI" level,
    ''' which must equal exactly ePristup.Vlastnik. Both are read from AplikaciaDataEcoSun.
    ''' </summary>
    Private Sub InitMdiOknaBI(ng As tNastaveniaEcoSunGlobal)
        If UzivatelPristupS("BiPrehlady", AplikaciaDataEcoSun, False) And AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaBI") = ePristup.Vlastnik Then
            Okna.Add("BarButtonItemBiPrehlady", New bMDIMain.Okno(GetType(GridBiPrehlady), My.Resources.BiPrehlady, My.Resources.chartselectdata_16x16, "BI", Nothing, Nothing, Nothing))
        End If
    End Sub

    Private Sub InitMdiOknaCMMS(ng As tNastaveniaEcoSunGlobal)
        If UzivatelPristup("CmmStrojeZariadenia", False) Then
            Okna.Add("BarCmmsAgendyZariadenia", New bMDIMain.Okno(GetType(GridCmmsZariadenie), My.Resources.MdiNavStrojeZariadenia, My.Resources.BO_Product, "CMMS", Nothing, Nothing, Nothing))
        End If
        If UzivatelPristup("CmmsPoruchyPoziadavky", False) Then
            Okna.Add("BarCmmsAgendyPoruchyPoziadavky", New bMDIMain.Okno(GetType(GridPoruchy), My.Resources.MdiNavPoruchyPoziadavky, My.Resources.PoruchaCmms, "CMMS", Nothing, Nothing, Nothing))
        End If
        If UzivatelPristup("CmmsPlanovanaUdrzba", False) Then
            Okna.Add("BarCmmsAgendyPlanovanaUdrzba", New bMDIMain.Okno(GetType(GridPlanovanieUdrzby), My.Resources.MdiNavPlanovanaUdrzba, My.Resources.PlanUdrzba, "CMMS", Nothing, Nothing, Nothing))
        End If
        If UzivatelPristup("CmmsVykony", False) Then
            Okna.Add("BarCmmsAgendyVykony", New bMDIMain.Okno(GetType(GridVykony), "Všetky výkony", My.Resources.BO_Task1, "CMMS", Nothing, Nothing, Nothing))
        End If
        If UzivatelPristup("VykazPrace", False) Then
            Okna.Add("BarCmmsAgendyVykazPrace", New bMDIMain.Okno(GetType(GridPraca), My.Resources.Výkaz_práce, My.Resources.VykazPrace, "CMMS", Nothing, Nothing, Nothing))
        End If
        If UzivatelPristup("Kalendar", False) Then
            Okna.Add("BarCmmsAgendyKalendar", New bMDIMain.Okno(GetType(frmKalendarSchodzky), MLString.ml_string(1023, "Kalendár"), My.Resources.BO_Appointment, "CMMS", Nothing, Nothing, Nothing))
        End If
        ' The objects window reuses the "CmmStrojeZariadenia" right, so a user who sees machines
        ' also sees objects.
        If UzivatelPristup("CmmStrojeZariadenia", False) Then
            Okna.Add("BarCmmsAgendyObjekty", New bMDIMain.Okno(GetType(GridObjekt), "Objekty", My.Resources.home, "CMMS", Nothing, Nothing, Nothing))
        End If
        ' The quick-choices entry is added with no access check and no window type. Its caption is
        ' the same text passed as the fifth argument of the entries below it.
        Okna.Add("BarCmmsRychleVolby", New bMDIMain.Okno(Nothing, MLString.ml_string(1659, "Rýchle voľby"), My.Resources.ActionsInDetailView, "CMMS", Nothing, Nothing, Nothing))
        ' Unlike the BI check, this uses Me.AplikaciaData and needs owner-level
        ' "HlavneNastavenia". Its fifth argument repeats the quick-choices caption and its sixth
        ' repeats its own key.
        If UzivatelPristupS("Organizacie", Me.AplikaciaData, False) And Me.AplikaciaData.AktualnyUzivatel.Pristup("HlavneNastavenia") = ePristup.Vlastnik Then
            Okna.Add("BarCmmsAgendyVlastnaFirma", New bMDIMain.Okno(Nothing, My.Resources.MdiNavVlastnaOrganizacia, My.Resources.BO_Organization, "CMMS", MLString.ml_string(1659, "Rýchle voľby"), "BarCmmsAgendyVlastnaFirma", Nothing))
        End If
        ' The new-fault quick entry has no access check, so every user gets it.
        Okna.Add("BarCmmsRychleNovaPorucha", New bMDIMain.Okno(Nothing, My.Resources.MdiNavZadaniePoruchy, My.Resources.NovaPoruchaCmms, "CMMS", MLString.ml_string(1659, "Rýchle voľby"), "BarCmmsRychleNovaPorucha", Nothing))
    End Sub

    ''' <summary>
    ''' Holds only a public UnitOfWorkEcoSun field, dti.
    ''' </summary>
    Friend NotInheritable Class vu
        Public dti As UnitOfWorkEcoSun
    End Class

    Public Delegate Sub InvokeMamNovyKluc()

    Private Delegate Sub delRunWorkerCompleted_UlohySpravy(e As Object)

End Class

''' <summary>
''' Extends Nastavenia with one integer Location property.
''' </summary>
Public Class OdkladaciObjektMdiEcoSunMain
    Inherits Nastavenia
    Public Property Location As Integer
End Class
