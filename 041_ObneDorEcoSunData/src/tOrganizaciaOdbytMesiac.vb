' Stores and rebuilds each organization's monthly sales without VAT, with a type that tells
' whether a row comes from invoices, from an import, or is their sum. NapocitajTrzbyOrganizacie
' runs a rebuild. It deletes every non-imported row. Then, for each accounting year from OdRoku
' on, it reads that year's invoices and imported rows, sums them per organization and month, and
' stores the sums next to one row per invoice. After that it adds zero rows for months missing
' from the 24-month window. Finally it copies OrganizaciaOid into the Organizacia column by direct
' SQL.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<DeferredDeletion(False)> _
<Aplikacia(eAplikaciaTyp.Spolocny)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny)> _
<NazovTabulky("Organizacia - odbyt za mesiac", "Organizacie - odbyt po mesiacoch")> _
Public Class tOrganizaciaOdbytMesiac
    Inherits XpoEcoSun

    Public Shared EditForm As Type

    <NonPersistent()> _
    Public Shared GridForm As Type
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        ' The session must be a UnitOfWorkEcoSun, because CType throws InvalidCastException for
        ' any other session type.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' A rebuild deletes and regenerates rows of types 1 and 3, so only Importovany rows survive
    ''' NapocitajTrzbyOrganizacie.
    ''' </summary>
    Public Enum eOrgOdbytMesiacTyp
        <ComponentModel.Description("Z dokladu")> ZDokladu = 1
        <ComponentModel.Description("Importovaný")> Importovany = 2
        <ComponentModel.Description("Súčet z dokladu a z importovaných")> SucetZDokladuAjZImportovanych = 3
    End Enum

    ''' <summary>
    ''' These shared values are set when the type loads and are reassigned in
    ''' DajZoznamOrgOdbytMesiac_Nezgroupene_PodlaDokladov before each invoice query.
    ''' </summary>
    Public Shared doDatumu As Date = GetDoDatumu()     'doDatumu je prvý deň mesiaca
    Public Shared odDatumu As Date = GetOdDatumu()

    Private _Typ As eOrgOdbytMesiacTyp
    <DXDisplayName(GetType(tOrganizaciaOdbytMesiac), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eOrgOdbytMesiacTyp
        Get
            Return _Typ
        End Get
        Set(value As eOrgOdbytMesiacTyp)
            SetPropertyValue(Of eOrgOdbytMesiacTyp)(NameOf(Typ), _Typ, value)
        End Set
    End Property

    Private _Organizacia As tOrganizacia
    <ShowInGrid()> _
    <DXDisplayName(GetType(tOrganizaciaOdbytMesiac), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property

    Private _OrganizaciaOid As Guid
    ''' <summary>
    ''' Generated rows set only this Guid. SqlUpdate later writes it into the Organizacia column for
    ''' the whole table.
    ''' </summary>
    Public Property OrganizaciaOid As Guid
        Get
            Return _OrganizaciaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(OrganizaciaOid), _OrganizaciaOid, value)
        End Set
    End Property

    Private _Mesiac As Integer
    Public Property Mesiac As Integer
        Get
            Return _Mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Mesiac), _Mesiac, value)
        End Set
    End Property

    Private _Rok As Integer
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Rok), _Rok, value)
        End Set
    End Property


    ''' <summary>
    ''' The server evaluates the text from Rok and Mesiac without zero padding, so year Y and month
    ''' 3 give "Y/3", and the text does not sort in month order.
    ''' </summary>
    <PersistentAlias("ToStr(Rok)+'/'+Tostr(Mesiac)")>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "RokMesiac", "Rok/Mesiac")>
    Public ReadOnly Property RokMesiac As String
        Get
            Return CStr(EvaluateAlias("RokMesiac"))
        End Get
    End Property

    Private _TrzbaBezDPH As Decimal
    <DXDisplayName(GetType(tOrganizaciaOdbytMesiac), "EcoSunDataRes", "TrzbaBezDPH", "Tržba bez DPH")>
    Public Property TrzbaBezDPH As Decimal
        Get
            Return _TrzbaBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(TrzbaBezDPH), _TrzbaBezDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' An in-memory row built before persisting. It holds the organization as a Guid, and in
    ''' calendar-year lists Rok stays 0.
    ''' </summary>
    Private Class OrgOdbytMesiac
        Public Property Organizacia As Guid
        Public Property Rok As Integer
        Public Property Mesiac As Integer
        Public Property TrzbaBezDPH As Decimal
        Public Property Typ As eOrgOdbytMesiacTyp
    End Class

    ''' <summary>
    ''' Returning an empty string gives these generated rows no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Parent, when it is a tOrganizacia, limits the invoice part to that organization. Imported
    ''' rows and the zero filling are not limited by it.
    ''' </summary>
    Public Shared Sub NapocitajTrzbyOrganizacie(OdRoku As Integer, lAplikaciaData As AplikaciaData, Optional parent As tOrganizacia = Nothing)
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
            SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, lAplikaciaData)
            ' Imported rows are kept, because they are the only source for Importovany values in
            ' later runs.
            uow.Delete(Of tOrganizaciaOdbytMesiac)(CriteriaOperator.FromLambda(Of tOrganizaciaOdbytMesiac)(Function(x) x.Typ <> eOrgOdbytMesiacTyp.Importovany))

            ' Years are picked by the year of their start date and processed in descending order
            ' of name.
            Dim ZoznamUctovychRokov As List(Of String) = (New XPQuery(Of tUctovnyRok)(uow)).Where(Function(Roky) Roky.Zaciatok.Year >= OdRoku).Select(Function(Roky) Roky.Nazov).OrderByDescending(Function(Nazov) Nazov).ToList

            For Each UctRok As String In ZoznamUctovychRokov
                VytvorTrzbyOrganizacie(uow, parent, UctRok)
            Next

            ' GetOdDatumu returns the last second before the window. Adding one month gives a date
            ' in the first month of the window, so DoplnitPrazdneZaznamy starts 24 months before
            ' the current month.
            Dim odDatumu As Date = GetOdDatumu()
            odDatumu = odDatumu.AddMonths(1)
            Dim doDatumu As Date = GetDoDatumu()

            'Doplním všetkým organizáciam prázdne záznamy, aby sme videli, že sa nejedná o
            'tržbu 0.
            Dim OrgZoznamImportovanychPodlaMesiacovRoka = (New XPQuery(Of tOrganizaciaOdbytMesiac)(uow)).Where(Function(x) x.Typ = eOrgOdbytMesiacTyp.SucetZDokladuAjZImportovanych).ToList

            ' Only organizations that already have at least one sum row appear here. Organizations
            ' with none get no zero rows.
            Dim OrgGr As List(Of IGrouping(Of Guid, tOrganizaciaOdbytMesiac)) = OrgZoznamImportovanychPodlaMesiacovRoka.GroupBy(Function(x) x.OrganizaciaOid).ToList
            Dim PocetImportovanychPolozkach As Integer = 0

            For Each grPodlaOrg In OrgGr
                Dim OrgZoznamImportovanychPodlaMesiacov As List(Of tOrganizaciaOdbytMesiac) = OrgZoznamImportovanychPodlaMesiacovRoka.Where(Function(w) w.OrganizaciaOid = grPodlaOrg.Key).ToList
                PocetImportovanychPolozkach = OrgZoznamImportovanychPodlaMesiacov.Count

                ' Fewer than 24 sum rows means at least one month may be missing.
                ' DoplnitPrazdneZaznamy checks each month on its own, so existing months are not
                ' duplicated.
                If PocetImportovanychPolozkach < 24 Then
                    DoplnitPrazdneZaznamy(uow, grPodlaOrg.Key, OrgZoznamImportovanychPodlaMesiacov, odDatumu, doDatumu)
                End If
            Next

        End Using

        ' This runs after the unit of work is disposed and uses a separate connection, so it sees
        ' only what was committed.
        SqlUpdate(lAplikaciaData, GetType(tOrganizaciaOdbytMesiac))

    End Sub

    Private Shared Sub SqlUpdate(lAplikaciaData As AplikaciaData, lclassType As Type)
        Dim xPClassInfoTovar As DevExpress.Xpo.Metadata.XPClassInfo

        xPClassInfoTovar = lAplikaciaData.DictionarySun.GetClassInfo(lclassType)
        ' PostgreSQL folds unquoted identifiers to lower case, so the table and column names are
        ' quoted there to keep their case.
        If lAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then
            lAplikaciaData.UowStlpce.ExecuteNonQuery($"update ""{xPClassInfoTovar.TableName}"" set ""Organizacia""=""OrganizaciaOid"";")
        Else
            lAplikaciaData.UowStlpce.ExecuteNonQuery($"update {xPClassInfoTovar.TableName} set Organizacia=OrganizaciaOid;")
        End If
    End Sub

    Private Shared Sub DoplnitPrazdneZaznamy(Uow As UnitOfWorkEcoSun, key As Guid, lZoznamOrg As List(Of tOrganizaciaOdbytMesiac), lZac As Date, lKon As Date)

        'Prvý mesiac je odDatumu.AddMonths(1). Máme roky ktoré sme spracovali, pozrieme či každý rok má 12 mesiacov.
        Dim PocetZaznamovZaRok As Integer = 0
        Dim novyZaznam As tOrganizaciaOdbytMesiac = Nothing

        ' The loop covers i = 0 to 23. With today in June, lZac is in June two years earlier, and
        ' the months run from there to May of this year. Only the month and year of each AddMonths
        ' result are compared, so the day does not matter.
        For i As Integer = 0 To 23
            PocetZaznamovZaRok = lZoznamOrg.Where(Function(x) x.Mesiac = lZac.AddMonths(i).Month And x.Rok = lZac.AddMonths(i).Year).Count
            ' The new row has no Organizacia object, only the Guid, so it relies on SqlUpdate like
            ' the other generated rows.
            If PocetZaznamovZaRok = 0 Then
                novyZaznam = New tOrganizaciaOdbytMesiac(Uow)
                novyZaznam.Typ = eOrgOdbytMesiacTyp.SucetZDokladuAjZImportovanych
                novyZaznam.OrganizaciaOid = key
                novyZaznam.Mesiac = lZac.AddMonths(i).Month
                novyZaznam.Rok = lZac.AddMonths(i).Year
                novyZaznam.TrzbaBezDPH = 0
                novyZaznam.WriteLog = False
            End If
        Next
        ' One commit per organization saves all the zero rows created in this call.
        Uow.CommitChanges()

    End Sub

    Private Shared Sub VytvorTrzbyOrganizacie(uow As UnitOfWorkEcoSun, Parent As XPObjectObneDor, UctRok As String)
        ' Invoices and imported rows for this year are read through the year's own unit of work.
        ' The new rows are created in uow.
        Dim RokUow As UnitOfWorkSun = DatoveFunkcieEcosun.DajUowRoka(UctRok, uow, False, "1")
        Dim ZoznamOrgOdbytMesiac = DajZoznamOrgOdbytMesiac(Parent, RokUow)
        Dim orgOdbytMesiac As tOrganizaciaOdbytMesiac
        Dim i As Integer = 0
        For Each org As OrgOdbytMesiac In ZoznamOrgOdbytMesiac
            orgOdbytMesiac = New tOrganizaciaOdbytMesiac(uow)
            orgOdbytMesiac.Typ = org.Typ
            orgOdbytMesiac.OrganizaciaOid = org.Organizacia
            orgOdbytMesiac.TrzbaBezDPH = org.TrzbaBezDPH
            orgOdbytMesiac.Mesiac = org.Mesiac
            ' The calendar-year list carries no Rok (it is 0), so the year is taken from the
            ' accounting year's name. CInt needs UctRok to be numeric.
            If RokUow.AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                'Kvifoli potom rôznym chybám v data vstupe aj app rok kalendarny a tým aj DokladVE.Rok je vždy od 1.1.
                'Chcem rok vziať podľa UctRok
                orgOdbytMesiac.Rok = CInt(UctRok)
            Else
                orgOdbytMesiac.Rok = org.Rok
            End If
            orgOdbytMesiac.WriteLog = False
            i += 1
            ' A commit every 100 new rows keeps the pending set small, and the commit after the
            ' loop saves the remainder.
            If i = 100 Then
                uow.CommitChanges()
                i = 0
            End If
        Next
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' The result holds the grouped sums followed by the raw invoice rows, not the raw imported
    ''' rows, which already exist. For example, one organization and month with invoices of 100 and
    ''' 50 plus an import of 30 yields a sum row of 180 and two ZDokladu rows of 100 and 50.
    ''' </summary>
    Private Shared Function DajZoznamOrgOdbytMesiac(Parent As XPObjectObneDor, RokUow As UnitOfWorkSun) As List(Of OrgOdbytMesiac)
        Dim Zoznam As List(Of OrgOdbytMesiac) = DajZoznamOrgOdbytMesiac_Nezgroupene_PodlaDokladov(Parent, RokUow)
        Dim Zoznam2 As List(Of OrgOdbytMesiac) = DajZoznamOrgOdbytMesiac_Nezgroupene_PodlaNaimportovanych(Parent, RokUow)
        Dim Zoznam3 As List(Of OrgOdbytMesiac)

        ' In a calendar year every row belongs to the same year, so grouping is by organization
        ' and month only. Otherwise a year can span two calendar years, so Rok is part of the key.
        If RokUow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim Zoznam3_1 = Zoznam.Concat(Zoznam2)
            Zoznam3 = Zoznam3_1.
                            GroupBy(Function(x) New With {Key .Organizacia = x.Organizacia, Key .Mesiac = x.Mesiac}).
                            Select(Function(x) New OrgOdbytMesiac With {
                                   .Organizacia = x.Key.Organizacia,
                                   .Mesiac = x.Key.Mesiac,
                                   .TrzbaBezDPH = x.Sum(Function(y) y.TrzbaBezDPH),
                                   .Typ = eOrgOdbytMesiacTyp.SucetZDokladuAjZImportovanych
                        }).ToList()
        Else
            Dim Zoznam4_1 = Zoznam.Concat(Zoznam2)
            Zoznam3 = Zoznam4_1.
                            GroupBy(Function(x) New With {Key .Organizacia = x.Organizacia, Key .Rok = x.Rok, Key .Mesiac = x.Mesiac}).
                            Select(Function(x) New OrgOdbytMesiac With {
                                   .Organizacia = x.Key.Organizacia,
                                   .Rok = x.Key.Rok,
                                   .Mesiac = x.Key.Mesiac,
                                   .TrzbaBezDPH = x.Sum(Function(y) y.TrzbaBezDPH),
                                   .Typ = eOrgOdbytMesiacTyp.SucetZDokladuAjZImportovanych
                        }).ToList()
        End If

        Zoznam3 = Zoznam3.Concat(Zoznam).ToList()
        Return Zoznam3

    End Function

    Private Shared Function DajZoznamOrgOdbytMesiac_Nezgroupene_PodlaDokladov(Parent As XPObjectObneDor, RokUow As UnitOfWorkSun) As List(Of OrgOdbytMesiac)
        Dim Zoznam As XPQuery(Of tDokladVE) = New XPQuery(Of tDokladVE)(RokUow)
        Zoznam = Zoznam.Where(Function(x) x.FA)

        ' Reassigning the shared fields makes the window follow today's date rather than the date
        ' when the type was first loaded.
        doDatumu = GetDoDatumu()        'doDatumu je prvý deň mesiaca
        odDatumu = GetOdDatumu()

        ' The strict bounds cover the last second of the month before the window through the end
        ' of the previous month, so the current month is excluded.
        Zoznam = Zoznam.Where(Function(x) x.Datum > odDatumu And x.Datum < doDatumu)

        ' Any other Parent, including Nothing, leaves all organizations in the query.
        If TypeOf Parent Is tOrganizacia Then
            Zoznam = Zoznam.Where(Function(x) x.Organizacia.Oid = Parent.Oid)
        End If

        Dim org As List(Of tOrganizaciaOdbytMesiac.OrgOdbytMesiac)
        ' Calendar years take the month from ObdobieMesiac and leave Rok unset. Other years use
        ' the calendar year and month of Datum.
        If RokUow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            org = Zoznam.Where(Function(dok) dok.Tpoh = eTPoh.VE And dok.FA).
            Select(Function(dok) New OrgOdbytMesiac() With {
                       .Organizacia = dok.Organizacia.Oid,
                       .Mesiac = dok.ObdobieMesiac,
                       .TrzbaBezDPH = dok.Zaklad,
                       .Typ = eOrgOdbytMesiacTyp.ZDokladu
                       }).ToList
            Return org
        End If

        org = Zoznam.Where(Function(dok) dok.Tpoh = eTPoh.VE And dok.FA).
            Select(Function(dok) New OrgOdbytMesiac() With {
                   .Organizacia = dok.Organizacia.Oid,
                   .Rok = dok.Datum.Year,
                   .Mesiac = dok.Datum.Month,
                   .TrzbaBezDPH = dok.Zaklad,
                   .Typ = eOrgOdbytMesiacTyp.ZDokladu
            }).ToList

        Return org

    End Function
    Private Shared Function DajZoznamOrgOdbytMesiac_Nezgroupene_PodlaNaimportovanych(Parent As XPObjectObneDor, RokUow As UnitOfWorkSun) As List(Of OrgOdbytMesiac)
        Dim Zoznam2 As List(Of OrgOdbytMesiac)
        If RokUow.AplikaciaData.ROT.AppRok.JeKalendarny = True Then
            ' For calendar years, imported rows are matched only by Rok equal to the application's
            ' year. They are not checked against the 24-month window.
            Dim ZoznamImportovanych = (New XPQuery(Of tOrganizaciaOdbytMesiac)(RokUow)).Where(Function(x) x.Typ = tOrganizaciaOdbytMesiac.eOrgOdbytMesiacTyp.Importovany AndAlso x.Rok = RokUow.AplikaciaData.RokAkoInt).ToList

            Zoznam2 = ZoznamImportovanych.
                Select(Function(x) New tOrganizaciaOdbytMesiac.OrgOdbytMesiac With {
                   .Organizacia = x.Organizacia.Oid,
                   .Mesiac = x.Mesiac,
                   .TrzbaBezDPH = x.TrzbaBezDPH,
                   .Typ = x.Typ
                }).ToList
        Else
            Dim RokOd As Date = RokUow.AplikaciaData.ROT.AppRok.RokuZaciatok
            Dim RokDo As Date = RokUow.AplikaciaData.ROT.AppRok.RokuKoniec
            ' Encoding year and month as year*100+month makes the range check a single integer
            ' comparison. A year running from month 7 of Y to month 6 of Y+1 gives Od = 100Y+7 and
            ' Do_ = 100(Y+1)+6, so month 3 of Y+1 (100(Y+1)+3) falls inside.
            Dim Od = RokOd.Year * 100 + RokOd.Month
            Dim Do_ = RokDo.Year * 100 + RokDo.Month

            ' The month-range filter runs in memory after ToList, and it also drops rows whose
            ' Mesiac is outside 1 to 12.
            Dim ZoznamImportovanych = (New XPQuery(Of tOrganizaciaOdbytMesiac)(RokUow)).Where(Function(x) x.Typ = tOrganizaciaOdbytMesiac.eOrgOdbytMesiacTyp.Importovany).ToList.
                Where(Function(x) x.Mesiac >= 1 AndAlso x.Mesiac <= 12 AndAlso x.Rok * 100 + x.Mesiac >= Od AndAlso x.Rok * 100 + x.Mesiac <= Do_).ToList

            Zoznam2 = ZoznamImportovanych.
                Select(Function(x) New tOrganizaciaOdbytMesiac.OrgOdbytMesiac With {
                   .Organizacia = x.Organizacia.Oid,
                   .Rok = x.Rok,
                   .Mesiac = x.Mesiac,
                   .TrzbaBezDPH = x.TrzbaBezDPH,
                   .Typ = x.Typ
                }).ToList
        End If
        Return Zoznam2

    End Function

    ''' <summary>
    ''' With today in June, this returns the last second of May two years earlier, so a strict
    ''' "greater than" starts the window in June two years earlier.
    ''' </summary>
    Private Shared Function GetOdDatumu() As Date
        Return CDate(New Date(Today.Year, Today.Month, 1).AddMonths(-24).AddSeconds(-1))
    End Function

    ''' <summary>
    ''' Returns the first day of the current month at midnight, so a strict "less than" ends the
    ''' window at the end of the previous month.
    ''' </summary>
    Private Shared Function GetDoDatumu() As Date
        Return CDate(New Date(Today.Year, Today.Month, 1))
    End Function

End Class
