Imports ObneDor.Fw.Data

' g012d: members 038's VFP imports call that no part holds.

''' <summary>
''' The steps of the JU VFP import (FixedAssetVfpImport.Import). The numbers are the ones the JU import window
''' (012 ImportWinJU.2) gives its buttons: users and parameters 5, movements 23, asset code lists 20, depreciated
''' assets 21, other assets 22, journal parameters 24, agendas 25, journal 1, VAT 12, social fund 27, other
''' receivables and payables 28.
''' </summary>
Public Enum eImportCislovnikEcoSunJU
    ParametreOrganizacii = 5
    PenaznyDennik = 1
    OdberatelDodavatel = 24
    DphImportVat = 12
    Majetok = 20
    OdpisovanyMajetok = 21
    OstatnyMajetok = 22
    AgendaPenaznyDennik = 25
    PohybyPenaznyDennik = 23
    SocialnyFond = 27
    InePohladavkyZavazky = 28
End Enum

Partial Public Class ImportVfpPU

    ''' <summary>Gives an imported record the import's owner, as lOrginalOID does for the other imports.</summary>
    Friend Sub PridelVlastnikaZaznamu(lxpobj As XPObjectObneDor)
        lOrginalOID.PridelVlastnikaZaznamu(lxpobj)
    End Sub

    ' The periods of asset movements, by the date of the movement against the year being imported (Rok). The VFP
    ' data keep tax and accounting depreciation by the calendar year, so the tax and accounting periods are the same.
    Private ReadOnly Property RokImportu As Integer
        Get
            Dim r As Integer
            If Integer.TryParse(Rok, r) Then Return r
            Return 0
        End Get
    End Property

    Friend Function ObdobieDanovy(datum As Date) As Boolean
        Return RokImportu <> 0 AndAlso datum.Year = RokImportu
    End Function

    Friend Function ObdobieUctovne(datum As Date) As Boolean
        Return ObdobieDanovy(datum)
    End Function

    Friend Function ObdobieMinulyDanovy(datum As Date) As Boolean
        Return RokImportu <> 0 AndAlso datum.Year = RokImportu - 1
    End Function

    Friend Function ObdobieMinulyUctovne(datum As Date) As Boolean
        Return ObdobieMinulyDanovy(datum)
    End Function

    Friend Function ObdobieNeskorsieDanovy(datum As Date) As Boolean
        Return RokImportu <> 0 AndAlso datum.Year > RokImportu
    End Function

    Friend Function ObdobieNeskorsieUctovne(datum As Date) As Boolean
        Return ObdobieNeskorsieDanovy(datum)
    End Function

    ''' <summary>The year being imported and the years before it.</summary>
    Friend Function ObdobieDanovyAktualnePredch(datum As Date) As Boolean
        Return RokImportu <> 0 AndAlso datum.Year <= RokImportu
    End Function

    Friend Function ObdobieUctovnyAktualnePredch(datum As Date) As Boolean
        Return ObdobieDanovyAktualnePredch(datum)
    End Function

End Class

Partial Public Class FixedAssetVfpImport

    ''' <summary>
    ''' One item (a row other than the "X" header) of an other receivable or payable (ju_ine_pz_e.dbf) on its
    ''' balance header: the amount is the charge (Predpis), a payment (uhrada) is the payment side.
    ''' </summary>
    Private Function MapOtherPayablePosition(uow As UnitOfWorkEcoSun, saldo As tSaldo, vfp As Dbf.Import.Ju_Ine_PZ_E, pol As tSaldoPol) As tSaldoPol
        pol.Saldo = saldo
        pol.Datum = vfp.datum
        pol.Poznamka = vfp.nazov.Trim()
        Dim cislo As Long
        If Long.TryParse(vfp.c_dokladu.Trim(), cislo) Then pol.CisloDokladu = cislo
        If vfp.uhrada <> 0 Then
            pol.Typ = eSaldoPolTyp.Úhrada
            pol.Uhrada = vfp.uhrada
        Else
            pol.Typ = eSaldoPolTyp.Predpis
            pol.Predpis = vfp.ciastka
        End If
        Return pol
    End Function

End Class
