' Partial class for the case record tPripad, persisted with XPO under the application's security
' rules. VygenerujCislo fills a new case's number, priority, deadline, status and date; the
' numbering scheme is picked by the installation flags in SpolocneAppData, and Kopia reuses it so
' a copied case gets fresh values. When a case is deleted, OnDeleting deletes its own calendar
' items and takes its tasks off the calendar. Most properties are plain persisted fields or
' PersistentAlias expressions. The collection properties build a new filtered query on every read.
' AktualizujPolozkyKalendar keeps one calendar item per date kind in step with the case's date
' fields.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia, iBilancia, iSpravy

    ''' <summary>
    ''' Sets up a new or copied case. The blocks run in order, and each one whose flag is set
    ''' assigns Cislo again, so when several flags are on, the last matching block decides the
    ''' number. Datum, Termin, Priorita and, outside AldeRix, Stav are reset every time this runs.
    ''' </summary>
    Public Sub VygenerujCislo()
        ' The generic automatic number is used only when none of SG, CC or Telvinor is set. Other
        ' flags below can still replace it.
        If Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG AndAlso Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC AndAlso Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Telvinor Then
            ' AutoCislo's result stays in place only if no later numbering block matches.
            Cislo = DataSpolFun.AutoCislo()
        End If

        ' Every generated case starts at normal priority, whatever the installation.
        Priorita = EnumPriorita.Normálna

        ' Nortevik and ES cases are due at once, Telvinor cases get no deadline, and all others are due
        ' one day ahead.
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Or CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.ES Then
            Me.Termin = Now
        Else
            If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Telvinor Then
                Termin = Nothing
            Else
                Me.Termin = Now.AddDays(1)
            End If
        End If


        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.AldeRix = False Then
            ' The initial status is the one with StavID 99. If no such row exists, Stav ends up
            ' empty. AldeRix leaves the status untouched.
            Me.Stav = Uow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("[StavID]=?", 99))
        End If
        ' Datum must be set here, before the numbering blocks below, because the Alsario branch
        ' reads Datum.Year for both the counter query and the number text.
        Datum = Now

        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            ' The prefix is the four-digit year and a dash, for example "2024-". Brarotor below uses
            ' the same scheme, and Elvetra uses a two-digit year such as "24-".
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), Now.Year.ToString & "-", Me.oAplikaciaData, 4, 0, Nothing, "")
        End If

        ' Welnedor and Brarotor build the same prefix, so with both flags on, Brarotor's call
        ' simply replaces Welnedor's result.
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), Now.Year.ToString & "-", Me.oAplikaciaData, 4, 0, Nothing, "")
        End If

        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Elvetra Then
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), Now.ToString("yy") & "-", Me.oAplikaciaData, 4, 0, Nothing, "")
        End If

        ' Nortevik numbering applies only when the TypReklamacie member reads 2. For other values,
        ' Cislo keeps whatever an earlier block produced.
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik AndAlso CInt(GetMemberValue("TypReklamacie")) = 2 Then
            Dim mesiac As String = Now.Month.ToString
            mesiac = mesiac.PadLeft(2, "0"c)
            Dim rok As String = Now.Year.ToString
            rok = rok.Substring(2)
            ' The prefix is a two-digit month and two-digit year. For example, in March 2024 the
            ' month "3" is padded to "03", "2024".Substring(2) gives "24", and the prefix is
            ' "0324-". An "M" is then appended to the whole result.
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), mesiac & rok & "-", Me.oAplikaciaData, 3, 1, Nothing, "") & "M"
        End If

        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            Dim rok As String = Now.Year.ToString
            rok = rok.Substring(2)

            ' Zaldera prefixes have no dash after the year. In 2024 they are "CP_24", "PR_24" or
            ' "SER_24". Servis and Reklamácia share the SER counter.
            If Typ = eTypPripadu.Obchod Then
                Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), "CP_" & rok, Me.oAplikaciaData, 4, 0, Nothing, "")
            ElseIf Typ = eTypPripadu.Projekt Then
                Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), "PR_" & rok, Me.oAplikaciaData, 4, 0, Nothing, "")
            ElseIf Typ = eTypPripadu.Servis Or Typ = eTypPripadu.Reklamácia Then
                Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), "SER_" & rok, Me.oAplikaciaData, 4, 0, Nothing, "")
            Else
                ' Any type other than Obchod, Projekt, Servis or Reklamácia falls back to the PR
                ' prefix, so it draws from the same counter as projects.
                Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(Cislo), "PR_" & rok, Me.oAplikaciaData, 4, 0, Nothing, "")
            End If
        End If

        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Alsario Then
            If Typ = eTypPripadu.Projekt Then
                ' Takes the highest PoradoveCisloZaznamu among project cases whose Datum matches
                ' the current year, using the Datum just set above. If no such case exists,
                ' Evaluate yields Nothing, CInt turns that into 0, and the first project of the
                ' year gets 1.
                Dim por_projekt As Integer = CInt(Uow.Evaluate(Of tPripad)(CriteriaOperator.Parse("Max(PoradoveCisloZaznamu)"), CriteriaOperator.Parse(String.Format("{0} = ? and contains(Datum, ?)", NameOf(Typ)), eTypPripadu.Projekt, Datum.Year)))
                por_projekt += 1
                ' The sequence number is stored on the record so the next project's Max query can
                ' see it.
                SetMemberValue("PoradoveCisloZaznamu", por_projekt)
                ' Uses the current user's full name for the middle part. For example, with a
                ' previous maximum of 4 in 2024, the result is "KDK-<section>-5-2024".
                Cislo = $"KDK-{DajUsekPreAlsario(AplikaciaDataEcoSun.AktualnyUzivatel.CeleMeno)}-{por_projekt}-{Datum.Year}"
            End If
        End If

        If (AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ElveNix) Then
            If Typ = eTypPripadu.Projekt Then
                ' Reads the number from character 4 onward of every case whose Cislo is exactly 8
                ' characters long. The query has no year filter, so the counter continues from the
                ' highest such number of any year. For example, "20240041" yields 41.
                Dim pocet = New XPQuery(Of tPripad)(Uow).Where(Function(p) p.Cislo.Length = 8).Select(Function(p) CInt(p.Cislo.Substring(4))).Max()
                pocet += 1
                ' The four-digit year comes first, then the counter padded to four digits. With
                ' the example above, 41 + 1 gives "20240042" in 2024.
                Cislo = $"{Now.Year}{pocet.ToString("D4")}"
            End If
        End If

    End Sub

    Public Overrides Function Kopia() As XPObjectObneDor
        ' The base copy is cast back to tPripad so the case-specific numbering can run on the new
        ' object.
        Dim noPripad = CType(MyBase.Kopia(), tPripad)
        ' Regenerating means the copy does not keep the source case's number, date, deadline or
        ' status. NastavCislo and NastavCisloAldeRix run afterwards and see the values set here.
        noPripad.VygenerujCislo()
        noPripad.NastavCislo()
        If oAplikaciaData.SpolocneAppData.AldeRix Then
            noPripad.NastavCisloAldeRix()
        End If
        Return noPripad
    End Function

    Protected Overrides Sub OnDeleting()
        ' The base deletion logic runs first. The cleanup of calendar items and task flags follows
        ' it.
        MyBase.OnDeleting()
        If Ulohy IsNot Nothing Then Ulohy.NoSecurity = True 'toto je bug nutne kontrolova ci nema bi null aj novy commit na devexpres

        ' Calendar items are deleted first. The tasks' calendar flags are cleared next, in
        ' UzavritKalendar, using the Ulohy collection whose security was lifted just above.
        Me.UzavritKalendarovuPolozkuPripad()
        Me.UzavritKalendar()

    End Sub

    ''' <summary>
    ''' Written from its caller (OnDeleting): the case's own calendar items (PolozkyKalendar) are deleted
    ''' with the case.
    ''' </summary>
    Private Sub UzavritKalendarovuPolozkuPripad()
        ' ToList makes a separate list first, so Delete can act on items without the loop
        ' enumerating PolozkyKalendar while it changes.
        For Each lPolozka As tPripadKalendar In PolozkyKalendar.Cast(Of tPripadKalendar)().ToList()
            lPolozka.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Written from its caller (OnDeleting): the case's tasks are taken out of the calendar (tUloha.Kalendar).
    ''' </summary>
    Private Sub UzavritKalendar()
        For Each lUloha As tUloha In Ulohy.Cast(Of tUloha)().ToList()
            ' Only tasks that actually have the flag set are written, which leaves other tasks
            ' unmodified.
            If lUloha.Kalendar Then lUloha.Kalendar = False
        Next
    End Sub
    Public Overrides Sub VypniAgregovaneKriteria()
        MyBase.VypniAgregovaneKriteria()
        ' Lifting security and clearing the criteria makes PrilohyAll load attachments unfiltered
        ' once aggregated criteria are switched off.
        PrilohyAll.NoSecurity = True
        PrilohyAll.Criteria = Nothing
    End Sub

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(PocetDni), "Počet dní")>
    Public Property PocetDni As Integer
        Get
            Return _pocetDni
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetDni), _pocetDni, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Hide), Size(100), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(OznacVx), "Označ V"),
Indexed(), GroupField("Príznaky")>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacVx), _OznacVx, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Hide), Size(1), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(OznacX), "Označ X"),
    Indexed(), GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacX), _oznacX, value)
        End Set
    End Property

    ''' <summary>
    ''' Sprava, Priloha and MaUlohy are PersistentAlias expressions. They can be evaluated in
    ''' database queries and grid filters, and reading them in code evaluates the same Count &gt; 0
    ''' expression.
    ''' </summary>
    <PersistentAlias("Spravy.Count>0")>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Sprava), "Správa"), GroupField("Doplnkové polia")>
    Public ReadOnly Property Sprava As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Sprava)))
        End Get
    End Property

    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Priloha), "Príloha"), GroupField("Doplnkové polia")>
    Public ReadOnly Property Priloha As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Priloha)))
        End Get
    End Property

    <PersistentAlias("Ulohy.Count>0")>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(MaUlohy), "Úlohy"), GroupField("Doplnkové polia")>
    Public ReadOnly Property MaUlohy As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(MaUlohy)))
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Hide), GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(PrilohyZoznam), "Prílohy - zoznam")>
    Public ReadOnly Property PrilohyZoznam As String
        Get
            ' Joins file names with ", ". A case without attachments yields an empty string, not
            ' Nothing.
            Dim lString As String = String.Empty
            For Each lPriloha As tPriloha In Prilohy
                If lString = String.Empty Then
                    lString = lPriloha.NazovSuboru
                Else
                    lString = lString & ", " & lPriloha.NazovSuboru
                End If
            Next
            Return lString
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(TypSchvalovania), "Typ schvaľovania"), GroupField("Schvaľovanie")>
    Public Property TypSchvalovania As enumTypSchvalovania
        Get
            Return _TypSchvalovania
        End Get
        Set(value As enumTypSchvalovania)
            SetPropertyValue(NameOf(TypSchvalovania), _TypSchvalovania, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Export), "Export"), GroupField("Systémové polia")>
    Public Property Export As enumExport
        Get
            Return _Export
        End Get
        Set(value As enumExport)
            SetPropertyValue(NameOf(Export), _Export, value)
        End Set
    End Property

    <NonPersistent>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(ZoznamLED), "Zoznam LED panelov"), GroupField("Brarotor"), ShowInGrid(InGrid.Hide)>
    Public ReadOnly Property ZoznamLED As String
        Get
            Dim pom As String = String.Empty
            Dim lZariadenie As tZariadenie
            For Each item As tSuvisiaceZariadenie In SuvisiaceZariadenia
                lZariadenie = CType(item.Zariadenie, tZariadenie)
                ' A device counts only if it and its category are both present and the category
                ' name is exactly "LED". Other entries are skipped rather than raising an error.
                If lZariadenie IsNot Nothing AndAlso lZariadenie.Kategoria IsNot Nothing AndAlso lZariadenie.Kategoria.Nazov = "LED" Then
                    If pom = String.Empty Then
                        pom = lZariadenie.Nazov
                    Else
                        pom = pom & ", " & lZariadenie.Nazov
                    End If
                End If
            Next

            Return pom
        End Get
    End Property

    <NonPersistent>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(ZoznamLCD), "Zoznam LCD panelov"), GroupField("Brarotor"), ShowInGrid(InGrid.Hide)>
    Public ReadOnly Property ZoznamLCD As String
        Get
            Dim pom As String = String.Empty
            Dim lZariadenie As tZariadenie
            For Each item As tSuvisiaceZariadenie In SuvisiaceZariadenia
                lZariadenie = CType(item.Zariadenie, tZariadenie)
                ' Same rule as ZoznamLED, with the category name "LCD". A case with no matching
                ' devices returns an empty string.
                If lZariadenie IsNot Nothing AndAlso lZariadenie.Kategoria IsNot Nothing AndAlso lZariadenie.Kategoria.Nazov = "LCD" Then
                    If pom = String.Empty Then
                        pom = lZariadenie.Nazov
                    Else
                        pom = pom & ", " & lZariadenie.Nazov
                    End If
                End If
            Next

            Return pom
        End Get
    End Property

    ''' <summary>
    ''' Picks the task with the highest Poradie and, among tasks sharing that Poradie, the one
    ''' created last. For example, with Poradie values 1, 3 and 3, the later-created Poradie 3 task
    ''' is returned.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(PoslednaUlohaAktivita), "Posledná úloha/aktivita")>
    <ShowInGrid(InGrid.Hide)>
    <PersistentAlias("Ulohy[Poradie = ^.Ulohy.Max(Poradie) And LogDatumVytvorenia = ^.Ulohy[Poradie = ^.Ulohy.Max(Poradie)].Max(LogDatumVytvorenia)].Single()")>
    Public ReadOnly Property PoslednaUlohaAktivita As tUloha
        Get
            Return CType(EvaluateAlias(NameOf(PoslednaUlohaAktivita)), tUloha)
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Typ), "Typ"), Indexed(), GroupField("Kategorizácia")>
    Public Property Typ As eTypPripadu
        Get
            Return _typ
        End Get
        Set(value As eTypPripadu)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated means these calendar items belong to the case. OnDeleting also deletes them
    ''' explicitly.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(PolozkyKalendar), "Položky kalendár")>
    <Association("Pripad-Kalendar", GetType(tPripadKalendar)), Aggregated()>
    Public Overridable ReadOnly Property PolozkyKalendar As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(PolozkyKalendar)), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(SuvisiaceZariadenia), "Súvisiace zariadenia")>
    <Association("Pripad-SuvisiaceZariadenia", GetType(tSuvisiaceZariadenie)), Aggregated()>
    Public ReadOnly Property SuvisiaceZariadenia As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(SuvisiaceZariadenia)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Exposes the balance records through the typed collection required by iBilancia.
    ''' </summary>
    <Association("Pripad-Bilancia")>
    Public ReadOnly Property Bilancia As XPCollectionSun(Of tBilancia) Implements iBilancia.Bilancia
        Get
            Return CType(GetCollection(Of tBilancia)(NameOf(Bilancia)), XPCollectionSun(Of tBilancia))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_SledovatAkoZakazku_SledovatAkoZakazku_Caption", "Sledovať ako zákazku")>
    Public Property SledovatAkoZakazku As Boolean
        Get
            Return _sledovatAkoZakazku
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(SledovatAkoZakazku), _sledovatAkoZakazku, value)
        End Set
    End Property

    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Hide), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(CasPrichodu), "Čas príchodu"), GroupField("Doplnkové polia")>
    Public Property CasPrichodu As Date
        Get
            Return _CasPrichodu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(CasPrichodu), _CasPrichodu, value)
        End Set
    End Property

#Region "Oprávnenia"

    <Size(40), DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_PravaDelete_PravaVymaz_Caption", "Práva výmaz"), GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            ' The change notification goes out under the name "PravaDelete", not the property's
            ' own name, so listeners must watch that name. iPravaRead and iPravaWrite follow the
            ' same pattern.
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    <Size(40), DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_PravaRead_PravaCitanie_Caption", "Práva čítanie"), Indexed(), GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property

    <Size(40), DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_PravaWrite_PravaZapis_Caption", "Práva zápis"), GroupField("Oprávnenia")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property

#End Region

    <Persistent, ShowInGrid(InGrid.Hide), GroupField("Kategorizácia"), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Umiestnenie), "Umiestnenie")>
    Public Property Umiestnenie As tUmiestnenie
        Get
            Return _umiestnenie
        End Get
        Set(value As tUmiestnenie)
            SetPropertyValue(NameOf(Umiestnenie), _umiestnenie, value)
        End Set
    End Property

    Public Sub AktualizujPolozkyKalendar()
        ' Single-date fields pass the same value as both start and end. Each call matches one
        ' calendar item type to one date pair.
        AktualizujPolozkuKalendar(ePolozkaTyp.DatumPoziadavky, GetMemberValue("DatumPoziadavky"), GetMemberValue("DatumPoziadavky"))
        AktualizujPolozkuKalendar(ePolozkaTyp.DatumVk, GetMemberValue("DatumVkZaciatok"), GetMemberValue("DatumVkKoniec"))
        AktualizujPolozkuKalendar(ePolozkaTyp.DatumZml, GetMemberValue("DatumZmlZaciatok"), GetMemberValue("DatumZmlKoniec"))
        AktualizujPolozkuKalendar(ePolozkaTyp.DatumDodania, GetMemberValue("DatumDodania"), GetMemberValue("DatumDodania"))
    End Sub

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(TypOrganizacie1), "Typ organizácie 1"), ShowInGrid(InGrid.ShowEditable)>
    Public ReadOnly Property TypOrganizacie1 As XPCollection(Of tSuvisiacaOrganizacia)
        Get
            ' Each read builds a new collection. Related organizations belong to this case through
            ' Projekt.Oid, and TypOrganizacie1, 2 and 3 differ only in the TypSO value 1, 2 or 3.
            Return New XPCollectionSun(Of tSuvisiacaOrganizacia)(Session, CriteriaOperator.Parse("Projekt.Oid = ? and  TypSO = ?", Oid, 1))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(TypOrganizacie2), "Typ organizácie 2"), ShowInGrid(InGrid.ShowEditable)>
    Public ReadOnly Property TypOrganizacie2 As XPCollection(Of tSuvisiacaOrganizacia)
        Get
            Return New XPCollectionSun(Of tSuvisiacaOrganizacia)(Session, CriteriaOperator.Parse("Projekt.Oid = ? and  TypSO = ?", Oid, 2))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(TypOrganizacie3), "Typ organizácie 3"), ShowInGrid(InGrid.ShowEditable)>
    Public ReadOnly Property TypOrganizacie3 As XPCollection(Of tSuvisiacaOrganizacia)
        Get
            Return New XPCollectionSun(Of tSuvisiacaOrganizacia)(Session, CriteriaOperator.Parse("Projekt.Oid = ? and  TypSO = ?", Oid, 3))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Konania), "Konania")>
    Public ReadOnly Property Konania As XPCollectionSun
        Get
            ' Konania lists related organizations of this case that have a Cislo. Unlike
            ' TypOrganizacie1 to 3, it does not filter by TypSO.
            Return New XPCollectionSun(Session, GetType(tSuvisiacaOrganizacia), CriteriaOperator.Parse("Projekt.Oid = ? and  not isnull(Cislo)", Oid))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Aktivity), "Aktivity")>
    Public ReadOnly Property Aktivity As XPCollectionSun(Of tUloha)
        Get
            ' Aktivity holds this case's tasks marked as completed.
            Return New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Pripad.Oid = ? and  Dokoncene = ?", Oid, True))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(UlohaZadana), "Úloha zadaná")>
    Public ReadOnly Property UlohaZadana As XPCollectionSun(Of tUloha)
        Get
            ' UlohaZadana holds tasks of this case whose Uloha flag is True, whatever their
            ' completion state.
            Return New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Pripad.Oid = ? and  Uloha = ?", Oid, True))
        End Get
    End Property

    Private Sub AktualizujPolozkuKalendar(lEPolozkaTypDatumPoziadavky As ePolozkaTyp,
                                          datum_od As Object, datum_do As Object)
        Dim lExists = False
        ' If either date is Nothing, nothing happens, and an existing calendar item of that type
        ' is left as it was rather than removed.
        If datum_od IsNot Nothing And datum_do IsNot Nothing Then

            ' Only the first item of the matching type is refreshed and saved. Exit For stops
            ' before any further duplicates.
            For Each lPolojkaKalendar As tPripadKalendar In PolozkyKalendar
                If lPolojkaKalendar.Typ = lEPolozkaTypDatumPoziadavky Then
                    NaplnPolozkuKalendaru(datum_od, datum_do, lEPolozkaTypDatumPoziadavky, lPolojkaKalendar)
                    lPolojkaKalendar.Save()
                    lExists = True
                    Exit For
                End If
            Next

            If lExists = False Then
                Dim lPolojkaKalendar As New tPripadKalendar(Session)
                NaplnPolozkuKalendaru(datum_od, datum_do, lEPolozkaTypDatumPoziadavky, lPolojkaKalendar)
                lPolojkaKalendar.Save()
                ' A new item is added to the aggregated collection so it is tied to this case and
                ' deleted along with it.
                PolozkyKalendar.Add(lPolojkaKalendar)
            End If
        End If
    End Sub
End Class
