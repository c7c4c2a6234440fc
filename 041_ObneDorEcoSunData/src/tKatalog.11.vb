' Extends the catalog item class with persisted waste, production, service, description and
' category-tree properties, plus two in-memory VAT-change flags. Every setter goes through XPO's
' SetPropertyValue, so edits are tracked and raise change notifications. Deleting an item detaches
' and deletes its dependent records in the unit of work. After each batch it runs a raw SQL UPDATE
' that nulls any remaining references in the matching table, which may carry a year suffix.
' DajAktualnuPrirazku works out the markup percentage for a price level from the global price
' settings. DajHodnotuPrirazky turns that percentage into an absolute markup amount.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class tKatalog

#Region "Odpady"

    ''' <summary>
    ''' Waste quantities share the "Odpady" editor group; the caption comes from the EcoSunDataRes
    ''' resource, with the literal as fallback text.
    ''' </summary>
    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DrevenyOdpad", "Drevený odpad")>
    <HromadnaZmenaPovolena()>
    Public Property DrevenyOdpad() As Decimal
        Get
            Return _drevenyOdpad
        End Get
        Set(ByVal value As Decimal)
            ' NameOf keeps the notification name tied to the property name, so a rename cannot
            ' leave XPO reporting a stale name.
            SetPropertyValue(NameOf(DrevenyOdpad), _drevenyOdpad, value)
        End Set
    End Property

    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KovovyOdpad", "Kovový odpad")>
    <HromadnaZmenaPovolena()>
    Public Property KovovyOdpad() As Decimal
        Get
            Return _kovovyOdpad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KovovyOdpad), _kovovyOdpad, value)
        End Set
    End Property

    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SklenenyOdpad", "Sklenený odpad")>
    <HromadnaZmenaPovolena()>
    Public Property SklenenyOdpad() As Decimal
        Get
            Return _sklenenyOdpad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SklenenyOdpad), _sklenenyOdpad, value)
        End Set
    End Property

    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ElektroOdpad", "Elektro odpad")>
    <HromadnaZmenaPovolena()>
    Public Property ElektroOdpad() As Decimal
        Get
            Return _elektroOdpad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ElektroOdpad), _elektroOdpad, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another persistent object, stored by XPO as a foreign key; unlike the four
    ''' waste quantities above, it carries no HromadnaZmenaPovolena attribute.
    ''' </summary>
    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RecyklacnyPoplatok", "Recyklačný poplatok")>
    Public Property RecyklacnyPoplatok() As tRecyklacnyPoplatok
        Get
            Return _recyklacnyPoplatok
        End Get
        Set(ByVal value As tRecyklacnyPoplatok)
            SetPropertyValue(NameOf(RecyklacnyPoplatok), _recyklacnyPoplatok, value)
        End Set
    End Property

#End Region

#Region "Rezijne"

    ''' <summary>
    ''' The caption is looked up under tKomponentar rather than tKatalog, and the property has no
    ''' GroupField, so it sits outside the editor groups.
    ''' </summary>
    <DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", "Rezijna", "Réžijná")>
    Public Property RezijnaNaKomponentari() As Boolean
        Get
            Return _rezijnaNaKomponentari
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(RezijnaNaKomponentari), _rezijnaNaKomponentari, value)
        End Set
    End Property

#End Region

#Region "Vyroba"

    <GroupField("Výroba")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyrobaKoefOPN", "Výrobný koeficient OPN")>
    Public Property VyrobaKoefOPN() As Decimal
        Get
            Return _vyrobaKoefOPN
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VyrobaKoefOPN), _vyrobaKoefOPN, value)
        End Set
    End Property

    <GroupField("Výroba")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyrobaKoefVR", "Výrobný koeficient VR")>
    Public Property VyrobaKoefVR() As Decimal
        Get
            Return _vyrobaKoefVR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VyrobaKoefVR), _vyrobaKoefVR, value)
        End Set
    End Property

    <GroupField("Výroba")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyrobaKoefSR", "Výrobný koeficient SR")>
    Public Property VyrobaKoefSR() As Decimal
        Get
            Return _vyrobaKoefSR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VyrobaKoefSR), _vyrobaKoefSR, value)
        End Set
    End Property

    <GroupField("Výroba")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyrobaKoefMarza", "Výrobný koeficient marža")>
    Public Property VyrobaKoefMarza() As Decimal
        Get
            Return _vyrobaKoefMarza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VyrobaKoefMarza), _vyrobaKoefMarza, value)
        End Set
    End Property

    <GroupField("Výroba")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyrobaDatumKalkulacia", "Dátum uloženia výrobnej kalkulácie")>
    Public Property VyrobaDatumKalkulacia() As Date
        Get
            Return _vyrobaDatumKalkulacia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(VyrobaDatumKalkulacia), _vyrobaDatumKalkulacia, value)
        End Set
    End Property

#End Region

#Region "Servis"

    ''' <summary>
    ''' Unlimited size maps to a long text column; the ShowInGrid flags are combined with Or, so the
    ''' grid gets all three settings at once.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Invisible Or InGrid.Edit Or InGrid.Disable)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ServisnaSprava", "Servisná správa")>
    Public Property ServisnaSprava() As String
        Get
            Return _servisnaSprava
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ServisnaSprava), _servisnaSprava, value)
        End Set
    End Property

#End Region

#Region "Priradenie K Stromu"

    ''' <summary>
    ''' The value is reported under the name "StromKategoriiOid" rather than the property name;
    ''' PoleCheckedOid returns the same string, so IStromKategorii consumers can look up the field
    ''' by that name.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property CheckedOid() As String Implements IStromKategorii.CheckedOid
        Get
            Return _stromKategoriiOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue("StromKategoriiOid", _stromKategoriiOid, value)
        End Set
    End Property

    Public ReadOnly Property PoleCheckedOid() As String Implements IStromKategorii.PoleCheckedOid
        Get
            Return "StromKategoriiOid"
        End Get
    End Property

#End Region

#Region "Popisy"

    <Size(SizeAttribute.Unlimited)>
    <GroupField("Popisy")>
    <ShowInGrid(InGrid.Invisible Or InGrid.Edit Or InGrid.Disable)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the part of Cislo before the first slash, e.g. "123/A" gives "123" and "A/B/C" gives
    ''' "A"; a number without a slash is returned unchanged.
    ''' </summary>
    <Size(100)>
    Public ReadOnly Property CisloBezLomitka As String
        Get
            If Cislo.Contains("/") Then
                Return Cislo.Split("/")(0)
            End If

            Return Cislo
        End Get
    End Property

    <Size(SizeAttribute.Unlimited)>
    <GroupField("Popisy")>
    <ShowInGrid(InGrid.Invisible Or InGrid.Edit Or InGrid.Disable)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Zlozenie", "Zloženie")>
    Public Property Zlozenie() As String
        Get
            Return _zlozenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Zlozenie), _zlozenie, value)
        End Set
    End Property

    <GroupField("Popisy")>
    <ShowInGrid(InGrid.Invisible Or InGrid.Edit Or InGrid.Disable)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KrajinaPovodu", "Krajina pôvodu")>
    Public Property KrajinaPovodu() As tStat
        Get
            Return _krajinaPovodu
        End Get
        Set(ByVal value As tStat)
            SetPropertyValue(NameOf(KrajinaPovodu), _krajinaPovodu, value)
        End Set
    End Property

    <GroupField("Popisy")>
    <ShowInGrid(InGrid.Invisible Or InGrid.Edit Or InGrid.Disable)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SkladovanieTeplota", "Teplota skladovania")>
    Public Property SkladovanieTeplota() As String
        Get
            Return _skladovanieTeplota
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SkladovanieTeplota), _skladovanieTeplota, value)
        End Set
    End Property

#End Region

#Region "Zmena sadzby DPH"

    ''' <summary>
    ''' NonPersistent keeps this flag in memory only, though it still raises a change notification
    ''' through SetPropertyValue.
    ''' </summary>
    <NonPersistent()>
    Public Property ZmenaSadzbyDPH() As Boolean
        Get
            Return _zmenaSadzbyDPH
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ZmenaSadzbyDPH), _zmenaSadzbyDPH, value)
        End Set
    End Property

    <NonPersistent()>
    Public Property CharakterCienZmenaDPH() As CharakterCenyZmenaDPH
        Get
            Return _charakterCienZmenaDPH
        End Get
        Set(ByVal value As CharakterCenyZmenaDPH)
            SetPropertyValue(NameOf(CharakterCienZmenaDPH), _charakterCienZmenaDPH, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Finds this item's purchase price-list rows whose price list is not marked invalid and
    ''' returns the one with the lowest CenaDph. While the unit of work is saving it returns
    ''' Nothing, so no query runs during the commit.
    ''' </summary>
    <ShowInGrid(InGrid.Visible Or InGrid.ReadCompletely)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PrvaNajdenaPolozkaNakupnehoCennika", "Nákupný cenník (prvá nájdená položka)")>
    Public ReadOnly Property PrvaNajdenaPolozkaNakupnehoCennika As tCennikPolozka
        Get
            If Uow.IsObjectsSaving Then Return Nothing
            Return New XPQuery(Of tCennikPolozka)(Uow) _
                    .Where(Function(p) p.Cennik.Typ = tCennik.eTypCennika.Nakupny _
                                        AndAlso p.Cennik.Platnost <> tCennik.ePlatnost.Neplatný _
                                        AndAlso p.Katalog Is Me
                           ) _
                    .OrderBy(Function(p) p.CenaDph) _
                    .FirstOrDefault()
        End Get
    End Property

    ''' <summary>
    ''' Nulls the link column (default "Katalog") in the table named after T, with "_" and
    ''' AplikaciaDataEcoSun.Rok appended when T is registered as a yearly table. The SQL runs
    ''' directly on the unit of work's connection, bypassing object tracking. It therefore also
    ''' reaches rows that were never loaded into the association collections. Value quoting follows
    ''' the engine: Devart OLE DB uses double quotes, the MySQL drivers use single quotes, and
    ''' PostgreSQL double-quotes the identifiers.
    ''' </summary>
    Private Sub OnDeleting_OdstranVazbyOdstranenych(Of T As {XPObjectObneDor})(Optional pPropertyName As String = "Katalog")
        Dim tableName = GetType(T).Name
        If AplikaciaDataEcoSun.RocneTabulky.ContainsValue(GetType(T)) Then tableName &= "_" & AplikaciaDataEcoSun.Rok
        Dim sqlCommand = String.Empty
        Select Case AplikaciaDataEcoSun.SQLEngine
            Case eSQLEngineType.DevartOleDb
                sqlCommand = $"UPDATE {tableName} SET {pPropertyName} = NULL WHERE {pPropertyName} = ""{Oid}"""
            Case eSQLEngineType.MySqlOleDb
                sqlCommand = $"UPDATE {tableName} SET {pPropertyName} = NULL WHERE {pPropertyName} = '{Oid}'"
            Case eSQLEngineType.MySqlNetConnector
                sqlCommand = $"UPDATE {tableName} SET {pPropertyName} = NULL WHERE {pPropertyName} = '{Oid}'"
            Case eSQLEngineType.PostgreSql
                sqlCommand = $"UPDATE ""{tableName}"" SET ""{pPropertyName}"" = NULL WHERE ""{pPropertyName}"" = '{Oid}'"
        End Select
        Uow.ExecuteNonQuery(sqlCommand)
    End Sub

    ''' <summary>
    ''' Only defers to the base; the dependent-record cleanup happens in OnDeleting.
    ''' </summary>
    Public Overrides Sub Delete()
        MyBase.Delete()
    End Sub

    ''' <summary>
    ''' The unique number/variant key is replaced before base deletion runs. Each block then works
    ''' the same way: snapshot the collection twice with ToList, clear the back-reference on one
    ''' copy, delete the other copy, and finally null leftovers in the database by SQL.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        ClearUniqueCisloVariantKod()
        MyBase.OnDeleting()

        ' ToList copies the collection before any Katalog is cleared. Clearing the reference
        ' removes an item from the live association, so deleting from that live collection would
        ' miss items.
        Dim VymazovanaCennikPolozka As List(Of tCennikPolozka) = CennikyVsetky.Cast(Of tCennikPolozka).ToList
        Dim VymazovanaCennikPolozkaQueryList = CennikyVsetky.Cast(Of tCennikPolozka).ToList
        VymazovanaCennikPolozkaQueryList.ForEach(Sub(x)
                                                     x.Katalog = Nothing
                                                 End Sub)
        ' Uow.Delete only marks the objects for deletion in the unit of work; the following SQL
        ' acts on the database at once.
        Uow.Delete(VymazovanaCennikPolozka)
        OnDeleting_OdstranVazbyOdstranenych(Of tCennikPolozka)()

        Dim VymazovanaCiarovyKod As List(Of tEANKarty) = EANy.Cast(Of tEANKarty).ToList
        Dim VymazovanaCiarovyKodQueryList = EANy.Cast(Of tEANKarty).ToList
        VymazovanaCiarovyKodQueryList.ForEach(Sub(x)
                                                  x.Katalog = Nothing
                                              End Sub)
        Uow.Delete(VymazovanaCiarovyKod)
        OnDeleting_OdstranVazbyOdstranenych(Of tEANKarty)()

        ' Performance norms link through Vyrobok rather than Katalog, so the SQL cleanup gets that
        ' column name explicitly.
        Dim VymazovanaVykonovaNorma As List(Of tVykonovaNorma) = VykonovaNorma.Cast(Of tVykonovaNorma).ToList
        Dim VymazovanaVykonovaNormaQueryList = VykonovaNorma.Cast(Of tVykonovaNorma).ToList
        VymazovanaVykonovaNormaQueryList.ForEach(Sub(x)
                                                     x.Vyrobok = Nothing
                                                 End Sub)
        Uow.Delete(VymazovanaVykonovaNorma)
        OnDeleting_OdstranVazbyOdstranenych(Of tVykonovaNorma)(NameOf(tVykonovaNorma.Vyrobok))

        Dim VymazovanaParameter As List(Of tKatalogParameter) = Parametre.Cast(Of tKatalogParameter).ToList
        Dim VymazovanaParameterQueryList = Parametre.Cast(Of tKatalogParameter).ToList
        VymazovanaParameterQueryList.ForEach(Sub(x)
                                                 x.Katalog = Nothing
                                             End Sub)
        Uow.Delete(VymazovanaParameter)
        OnDeleting_OdstranVazbyOdstranenych(Of tKatalogParameter)()

        Dim VymazovanaMnozstvoveJednotka As List(Of tMjPV) = VsetkyMJ.Cast(Of tMjPV).ToList
        Dim VymazovanaMnozstvoveJednotkaQueryList = VsetkyMJ.ToList
        VymazovanaMnozstvoveJednotkaQueryList.ForEach(Sub(x)
                                                          x.Katalog = Nothing
                                                      End Sub)
        Uow.Delete(VymazovanaMnozstvoveJednotka)
        OnDeleting_OdstranVazbyOdstranenych(Of tMjPV)()

        ' Organization relations have no collection on this class, so they are found by querying
        ' the unit of work. No SQL cleanup follows this batch.
        Dim CennikVazbaOdb = New XPQuery(Of tOrganizaciaRelacia)(Uow).
                                            Where(Function(rel) rel.Katalog Is Me).
                                            ToList
        CennikVazbaOdb.ForEach(Sub(x) x.Katalog = Nothing)
        Uow.Delete(CennikVazbaOdb)

        Dim VymazovanaOdberatelskaZlava As List(Of tTovarOdberatelZlava) = OdberatelskeZlavy.Cast(Of tTovarOdberatelZlava).ToList
        Dim VymazovanaOdberatelskaZlavaQueryList = OdberatelskeZlavy.Cast(Of tTovarOdberatelZlava).ToList
        VymazovanaOdberatelskaZlavaQueryList.ForEach(Sub(x)
                                                         x.Katalog = Nothing
                                                     End Sub)
        Uow.Delete(VymazovanaOdberatelskaZlava)
        OnDeleting_OdstranVazbyOdstranenych(Of tTovarOdberatelZlava)()

        ' Stock cards are deleted directly, without detaching them first or running a SQL cleanup.
        Uow.Delete(SkladoveKarty)
    End Sub

    ''' <summary>
    ''' Replaces the unique key with the value returned by VratClearUniqueHodnotu for the current
    ''' application.
    ''' </summary>
    Public Sub ClearUniqueCisloVariantKod()
        UniqueCisloVariantKod = DataSpolfunEcoSun.VratClearUniqueHodnotu(AplikaciaDataEcoSun)
    End Sub

    ''' <summary>
    ''' Converts a package price to a per-unit price, e.g. cena 120 with GetPocetMJ 12 gives 10;
    ''' with a count of 1 the price is returned as is.
    ''' </summary>
    Public Function GetPocetMjCena(cena As Decimal) As Decimal
        If GetPocetMJ <> 1 Then Return cena / GetPocetMJ
        Return cena
    End Function

    ''' <summary>
    ''' Convenience overload that converts the level to text and discards the comparison flag and
    ''' the rounded markup returned by reference.
    ''' </summary>
    Public Function DajAktualnuPrirazku(hladina As Integer, KartaAleboKatalog As XPObjectObneDor) As Decimal
        Dim hladinaText As String = hladina.ToString
        Dim akaJeHodnota As Integer = 0
        Dim prirazka As Decimal = 0
        Return DajAktualnuPrirazku(hladinaText, akaJeHodnota, prirazka, KartaAleboKatalog)
    End Function

    ''' <summary>
    ''' Returns the markup as an amount contained in the level's selling price, using cena - cena /
    ''' (1 + p/100). For example, cena 120 with a 20 % markup gives 120 - 100 = 20. Only levels 1 to
    ''' 9 are accepted, and a missing object gives 0.
    ''' </summary>
    Public Function DajHodnotuPrirazky(hladina As Integer, KartaAleboKatalog As XPObjectObneDor) As Decimal
        If hladina < 1 Or hladina > 9 Then Return 0
        If KartaAleboKatalog Is Nothing Then Return 0

        Dim neviazany As Boolean = False
        ' A card in a Neviazany store keeps its own prices in fields with the "Neviazana" suffix;
        ' any other card uses the prices of its catalog item.
        If TypeOf KartaAleboKatalog Is tKarta Then
            If CType(KartaAleboKatalog, tKarta).Sklad.Neviazany Then neviazany = True
        End If
        Dim pripona As String = IIf(neviazany, "Neviazana", "").ToString
        Dim pole As String = "CenaBezDph" & hladina.ToString & pripona

        Dim cena As Decimal
        If TypeOf KartaAleboKatalog Is tKarta Then
            If neviazany Then
                cena = CDec(KartaAleboKatalog.GetMemberValue(pole))
            Else
                cena = CDec(CType(KartaAleboKatalog, tKarta).Katalog.GetMemberValue(pole))
            End If
        Else
            cena = CDec(KartaAleboKatalog.GetMemberValue(pole))
        End If

        ' The percentage goes through current-culture formatting and parsing; an empty result
        ' counts as 0.
        Dim prirazkaText As String = String.Format("{0}", DajAktualnuPrirazku(hladina, KartaAleboKatalog))
        Dim prirazka As Decimal = If(prirazkaText.IsEmpty, 0D, CDec(prirazkaText))
        Dim koeficient As Decimal = 1 + prirazka / 100
        ' -99 survives only when the markup is exactly -100 %, because the coefficient is then 0;
        ' a zero markup always yields 0.
        Dim hodnota As Decimal = -99
        If koeficient <> 0 Then hodnota = cena - cena / koeficient
        If prirazka = 0 Then hodnota = 0
        Return hodnota
    End Function

    ''' <summary>
    ''' Computes the markup percentage of level hladina over the base price that the global settings
    ''' choose for that level. AkaJeHodnota and Prirazka report how the stored markup compares with
    ''' the computed one. Early returns leave both outputs untouched.
    ''' </summary>
    Public Function DajAktualnuPrirazku(hladina As String, ByRef AkaJeHodnota As Integer, ByRef Prirazka As Decimal, KartaAleboKatalog As XPObjectObneDor) As Decimal
        Dim vysledok As Decimal = 0
        Dim katalog As tKatalog
        Dim neviazany As Boolean = False

        If KartaAleboKatalog Is Nothing Then Return vysledok

        ' A card from a Neviazany store stays as the object to read from, using suffixed fields.
        ' Any other card is swapped for its catalog item; objects that are neither a card nor a
        ' catalog item give 0.
        If TypeOf KartaAleboKatalog Is tKarta Then
            If CType(KartaAleboKatalog, tKarta).Sklad.Neviazany Then
                neviazany = True
                katalog = CType(KartaAleboKatalog, tKarta).Katalog
            Else
                KartaAleboKatalog = CType(KartaAleboKatalog, tKarta).Katalog
                katalog = CType(KartaAleboKatalog, tKatalog)
            End If
        ElseIf TypeOf KartaAleboKatalog Is tKatalog Then
            katalog = CType(KartaAleboKatalog, tKatalog)
        Else
            Return vysledok
        End If

        Dim vypocitanaPrirazka As Decimal = 0
        ' Only the first character is used, so "12" is treated as level "1".
        hladina = hladina.Substring(0, 1)
        Dim nastavenia As tNastaveniaOasisGlobal = katalog.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        ' Settings hold two values per level: CharakterCeny{n}, where Nepoužívať forces the result
        ' to 0, and PrirazkaCeny{n}, which names the base price.
        Dim charakterCeny As eCharakterCeny = CType(CInt(nastavenia.GetMemberValue("CharakterCeny" & hladina)), eCharakterCeny)
        Dim cenovaHladina As eCenoveHladiny = CType(CInt(nastavenia.GetMemberValue("PrirazkaCeny" & hladina)), eCenoveHladiny)

        ' Undefined settings values and a zero setting return 0 before any price is read.
        If Not [Enum].IsDefined(GetType(eCenoveHladiny), cenovaHladina) Then Return vysledok
        If cenovaHladina = 0 Then Return 0

        Dim objekt As XPObjectObneDor = KartaAleboKatalog
        Dim pole As String = ""
        Dim pripona As String = IIf(neviazany, "Neviazana", "").ToString
        pole = "CenaBezDph" & hladina & pripona
        Dim predajnaCena As Decimal = CDec(objekt.GetMemberValue(pole))
        pole = "Prirazka" & hladina & pripona
        Dim ulozenaPrirazka As Decimal = CDec(objekt.GetMemberValue(pole))

        Dim polePorovnania As String = ""
        ' Žiadna_cena and Kalkulačná leave the base field empty, which gives a result of 0.
        ' Numeric level values select another level's selling price, e.g. value 2 compares against
        ' "CenaBezDph2".
        Select Case cenovaHladina
            Case eCenoveHladiny.Žiadna_cena
            Case eCenoveHladiny.Nákupná_cena
                polePorovnania = "CenaNakupBezDph" & pripona
            Case eCenoveHladiny.Nákupná_cena_s_ON
                polePorovnania = "CenaNakupBezDphOn" & pripona
            Case eCenoveHladiny.Skladová
                polePorovnania = "CenaPriem12"
            Case eCenoveHladiny.Kalkulačná
            Case Else
                polePorovnania = "CenaBezDph" & CInt(cenovaHladina).ToString & pripona
        End Select

        Dim zakladnaCena As Decimal = 0
        If Not String.IsNullOrEmpty(polePorovnania) Then
            ' The average stock price is always read from the catalog item, even for a Neviazany
            ' card. It is multiplied by the package count, the inverse of GetPocetMjCena, e.g. 10
            ' per unit with 12 units gives 120.
            If cenovaHladina = eCenoveHladiny.Skladová Then
                zakladnaCena = If(TypeOf objekt Is tKatalog, CDec(objekt.GetMemberValue(polePorovnania)), CDec(CType(objekt, tKarta).Katalog.GetMemberValue(polePorovnania)))
                If katalog.GetPocetMJ <> 1 Then zakladnaCena = zakladnaCena * katalog.GetPocetMJ
            Else
                zakladnaCena = CDec(objekt.GetMemberValue(polePorovnania))
            End If
        End If

        ' Markup % = selling / (base / 100) - 100, e.g. 150 over 100 gives 50. The second test
        ' also skips bases so small that dividing by 100 rounds to zero in Decimal.
        If zakladnaCena <> 0 AndAlso zakladnaCena / 100 <> 0 Then
            vypocitanaPrirazka = predajnaCena / (zakladnaCena / 100) - 100
            vysledok = vypocitanaPrirazka
        Else
            vysledok = 0
        End If
        ' Nepoužívať zeroes only the return value; the comparison below still uses the computed
        ' markup.
        If charakterCeny = eCharakterCeny.Nepoužívať Then vysledok = 0

        ' Both values are rounded to two places before comparing: 0 means equal, 1 means the
        ' stored markup is higher, and 2 means it is lower.
        ulozenaPrirazka = Math.Round(ulozenaPrirazka, 2)
        vypocitanaPrirazka = Math.Round(vypocitanaPrirazka, 2)
        If ulozenaPrirazka = vypocitanaPrirazka Then
            AkaJeHodnota = 0
        ElseIf ulozenaPrirazka > vypocitanaPrirazka Then
            AkaJeHodnota = 1
        ElseIf ulozenaPrirazka < vypocitanaPrirazka Then
            AkaJeHodnota = 2
        End If
        Prirazka = vypocitanaPrirazka

        Return vysledok
    End Function

    ''' <summary>
    ''' After the base release, also drops the VypisInfoZmenaNazvu reference.
    ''' </summary>
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        VypisInfoZmenaNazvu = Nothing
    End Sub

End Class
