' Holds the persistent stock-card fields and logic for a card bound to a Sklad and a Katalog, as
' an XPO partial class. Stock figures are exposed as alias expressions over Stav, Rezervovane and
' Kontrahovane, which can be evaluated in memory or inside queries. Purchase prices are looked up
' by building a member name at run time and reading it through GetMemberValue, either from this
' card or from its Katalog depending on Sklad.Neviazany. Shared helpers find or create cards per
' warehouse, including the card of catalog ".". Production cost is built from Komponenty and
' Katalog.VykonovaNorma, and the OPN, VR, SR and margin parts are coefficients times the labor
' cost.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tKarta
    Inherits XpoEcoSunStav

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Konstanta", "Konštanta")>
    Public Property Konstanta As Integer
        Get
            Return _konstanta
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue writes the backing field and raises the XPO change notification, so
            ' the unit of work sees the card as modified; the same pattern holds for every
            ' settable property below.
            SetPropertyValue(Of Integer)("Konstanta", _konstanta, value)
        End Set
    End Property

    Public ReadOnly Property Stav00Pred As Decimal
        Get
            ' Read-only with no setter, so XPO does not persist it. The value comes from the base
            ' GetOldValue for member Stav00, with 0 passed as the second argument.
            Return GetOldValue("Stav00", 0)
        End Get
    End Property


    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Rezervovane", "Rezervované")>
    <GroupField("Stav|Stav")>
    <ShowInGrid>
    Public Property Rezervovane As Decimal
        Get
            Return _rezervovane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rezervovane", _rezervovane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VolneObjd", "Voľné OBJD")>
    <GroupField("Stav|Stav")>
    Public Property VolneObjd As Decimal
        Get
            Return _volneObjd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VolneObjd", _volneObjd, value)
        End Set
    End Property



    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Kontrahovane", "Kontrahované")>
    <GroupField("Stav|Stav")>
    <ShowInGrid>
    Public Property Kontrahovane As Decimal
        Get
            Return _kontrahovane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Kontrahovane", _kontrahovane, value)
        End Set
    End Property

    ''' <summary>
    ''' A negative reservation is ignored rather than added back. With Stav 10 and Rezervovane 3
    ''' this gives 7, and with Rezervovane -2 it gives 10. Because it is a PersistentAlias, the same
    ''' expression can also be used in criteria and sorting.
    ''' </summary>
    <PersistentAlias("iif(Rezervovane<0,Stav,Stav-Rezervovane)")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DisponibilnyStav", "Disponibilný stav")>
    <ShowInGrid>
    Public ReadOnly Property DisponibilnyStav As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(DisponibilnyStav)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Unlike DisponibilnyStav, this has no guard on negative Rezervovane. With Stav 10,
    ''' Rezervovane 3 and Kontrahovane 5 it gives 12. With Rezervovane -2 it gives 17, while
    ''' DisponibilnyStav gives 10.
    ''' </summary>
    <PersistentAlias("Stav-Rezervovane+Kontrahovane")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DisponibilnyStavSKontrahovanym", "Disponibilný stav s kontrahovaným množstvom")>
    <GroupField("Stav|Stav")>
    <ShowInGrid>
    Public ReadOnly Property DisponibilnyStavSKontrahovanym As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(DisponibilnyStavSKontrahovanym)), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Picks the purchase price by building a member name. The base name "CenaNakupBezDph" or
    ''' "CenaNakupSDph" gets the suffix "S" when the validity date lies after Datum. It also gets
    ''' "Neviazana" and is read from the card when the warehouse is unbound; otherwise it is read
    ''' from Katalog. For example, with sDPH True, a bound warehouse and a validity date one day
    ''' after Datum, it reads Katalog member "CenaNakupSDphS".
    ''' </summary>
    Public Function DajCenuNakupnu(Datum As Date, sDPH As Boolean) As Decimal
        Dim sp As String = ""
        Dim lCenaNakupPlatnostDatum As Date
        Dim npnev As String = "CenaNakupBezDph"
        If sDPH Then npnev = "CenaNakupSDph"
        If Sklad.Neviazany Then lCenaNakupPlatnostDatum = PlatnostCenaNakup Else lCenaNakupPlatnostDatum = Katalog.PlatnostCenaNakup
        ' Only the date parts are compared, so a validity date on the same day as Datum, at any
        ' time, still selects the name without "S".
        If lCenaNakupPlatnostDatum.Date > Datum.Date Then sp = "S"
        If Sklad.Neviazany Then
            Return CDec(GetMemberValue(npnev & sp & "Neviazana"))
        End If
        Return CDec(Katalog.GetMemberValue(npnev & sp))
    End Function

    ''' <summary>
    ''' Each step below can override the previous one, so the last applicable rule wins. The start
    ''' value comes from the card's fields for an unbound warehouse and from Katalog's fields
    ''' otherwise. Next comes the average price for AkaCena Skladová, then the numbered price
    ''' columns, and finally a nonzero price list price.
    ''' </summary>
    Public Function DajCenuNakupnu(dokladTyp As tDokladTyp) As Decimal
        ' sDPH is fixed to True, so only the with-VAT names and fields are used below.
        Dim sDPH As Boolean = True
        Dim neviazana = Sklad?.Neviazany
        Dim lCena As Decimal = If(sDPH, If(neviazana, CenaNakupSDph, Katalog.CenaNakupSDph), If(neviazana, CenaNakupBezDph, Katalog.CenaNakupBezDph))
        If dokladTyp.AkaCena = eAkaCenaTyp.Skladová Then
            ' The average price column is "CenaPriem" plus the current period string from
            ' oAplikaciaData.ROT, and it is always read from Katalog, even for an unbound
            ' warehouse.
            Dim cenaAktualnaPolePriemerna As String = "CenaPriem" & oAplikaciaData.ROT.ObdobieStr
            ' Once the application year is over, the last period column "CenaPriem12" is used
            ' instead. For a calendar year, that means its end year is before the current year.
            ' For a non-calendar year, it means its end date is before today.
            If oAplikaciaData.ROT.AppRok.JeKalendarny AndAlso oAplikaciaData.ROT.AppRok.RokuKoniec.Year < Now.Year Then
                cenaAktualnaPolePriemerna = "CenaPriem12"
            Else
                If Not oAplikaciaData.ROT.AppRok.JeKalendarny AndAlso oAplikaciaData.ROT.AppRok.RokuKoniec.Date < Now.Date Then
                    cenaAktualnaPolePriemerna = "CenaPriem12"
                End If
            End If
            lCena = CDec(Katalog.GetMemberValue(cenaAktualnaPolePriemerna))
        End If

        ' This compares the underlying enum values, with both bounds excluded. The number of the
        ' price column is the integer value of AkaCena; for example, a value of 3 selects
        ' "CenaDph3", or "CenaDph3Neviazana" on the card for an unbound warehouse.
        If dokladTyp.AkaCena > eAkaCenaTyp.Podľa_vyd_miesta AndAlso dokladTyp.AkaCena < eAkaCenaTyp.Kalkulačná Then
            Dim nazovCeny As String
            If sDPH Then
                nazovCeny = If(neviazana, "CenaDph" & CInt(dokladTyp.AkaCena).ToString & "Neviazana", "CenaDph" & CInt(dokladTyp.AkaCena).ToString)
            Else
                nazovCeny = If(neviazana, "CenaBezDph" & CInt(dokladTyp.AkaCena).ToString & "Neviazana", "CenaBezDph" & CInt(dokladTyp.AkaCena).ToString)
            End If
            lCena = If(neviazana, CDec(GetMemberValue(nazovCeny)), CDec(Katalog.GetMemberValue(nazovCeny)))
        End If
        ' A nonzero result from DajNakupnuCenuZCennika replaces everything computed above. Zero
        ' means the computed price is kept.
        Dim cena = DajNakupnuCenuZCennika()
        If cena <> 0 Then lCena = cena

        Return lCena
    End Function

    ''' <summary>
    ''' Returns the existing card of catalog "." for the warehouse, or creates one in Uow when none
    ''' exists. A missing lSklad defaults to the warehouse with Cislo "00". If no catalog "."
    ''' exists, it returns Nothing. A new card is only added to Uow here and is not committed.
    ''' </summary>
    Public Overloads Shared Function PriradKartuBodkovuNaSklad(Uow As UnitOfWorkEcoSun, lSklad As tSklad) As tKartaNeskladova
        If lSklad Is Nothing Then
            lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("({0} = ?) ", "Cislo"), "00"))
        End If
        Dim lKartaNov As tKartaNeskladova = VratKartuBodkovu(Uow, lSklad)
        If lKartaNov Is Nothing Then
            Dim lKatalog = Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Cislo"), "."))
            If lKatalog IsNot Nothing Then
                lKartaNov = New tKartaNeskladova(Uow)
                lKartaNov.Katalog = lKatalog
                lKartaNov.Sklad = lSklad
                lKartaNov.Typ = eTypKarty.Neskladová
            End If
        End If
        Return lKartaNov
    End Function

    Public Shared Function ZalozKartuNaSklad(Uow As UnitOfWorkEcoSun, lSklad As tSklad, lKatalog As tKatalog) As tKarta
        ' InTransaction makes the search include objects created or changed in this unit of work
        ' but not yet saved, so a second call for the same Katalog and Sklad returns the card
        ' created by the first instead of making a duplicate. lKatalog must not be Nothing,
        ' because its Cislo is read here.
        Dim queryKarta As tKarta = Uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("({0}.{1} = ?) And ({2} = ?)", "Katalog", "Cislo", "Sklad"), lKatalog.Cislo, lSklad))
        If queryKarta Is Nothing Then
            ' Each handled Charakter creates the matching subclass and sets Typ; Skladová maps to
            ' Typ Tovar. For any other Charakter value no card is created and Nothing is returned.
            ' The mapping matches dajTypKarty and must be kept in step with it.
            Select Case lKatalog.Charakter
                Case eCharakterKarty.Skladová
                    queryKarta = New tKartaSkladova(Uow)
                    queryKarta.Katalog = lKatalog
                    queryKarta.Sklad = lSklad
                    queryKarta.Typ = eTypKarty.Tovar
                Case eCharakterKarty.Neskladová
                    queryKarta = New tKartaNeskladova(Uow)
                    queryKarta.Katalog = lKatalog
                    queryKarta.Sklad = lSklad
                    queryKarta.Typ = eTypKarty.Neskladová
                Case eCharakterKarty.Komis
                    queryKarta = New tKartaKomis(Uow)
                    queryKarta.Katalog = lKatalog
                    queryKarta.Sklad = lSklad
                    queryKarta.Typ = eTypKarty.Komis
                Case eCharakterKarty.Obal
                    queryKarta = New tKartaObal(Uow)
                    queryKarta.Katalog = lKatalog
                    queryKarta.Sklad = lSklad
                    queryKarta.Typ = eTypKarty.Obal
            End Select
        End If
        Return queryKarta
    End Function

    Public Overloads Shared Function VratKartuBodkovu(Uow As UnitOfWorkEcoSun, Sklad As tSklad) As tKartaNeskladova
        ' Finds the non-stock card whose catalog number is "." in the given warehouse, including
        ' uncommitted objects in Uow. It returns Nothing when there is none.
        Dim queryKarta As tKartaNeskladova = Uow.FindObject(Of tKartaNeskladova)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("({0}.{1} = ?) And ({2} = ?)", "Katalog", "Cislo", "Sklad"), ".", Sklad))
        Return queryKarta
    End Function

    Public Overloads Shared Function VratKartuBodkovu(Uow As UnitOfWorkEcoSun, SkladCislo As String) As tKartaNeskladova
        Dim lKartaNov As tKartaNeskladova = Nothing
        ' The warehouse is looked up by its number without InTransaction. When it is not found, no
        ' card search is made and Nothing is returned.
        Dim lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), SkladCislo))
        If lSklad IsNot Nothing Then
            lKartaNov = VratKartuBodkovu(Uow, lSklad)
        End If
        Return lKartaNov
    End Function

    ''' <summary>
    ''' Maps a card character to its persistent subclass with the same four cases as
    ''' ZalozKartuNaSklad, and returns Nothing for any other value.
    ''' </summary>
    Public Shared Function dajTypKarty(IDKarty As eCharakterKarty) As Type
        Dim newTyp As Type = Nothing
        Select Case IDKarty
            Case eCharakterKarty.Skladová
                newTyp = GetType(tKartaSkladova)
            Case eCharakterKarty.Neskladová
                newTyp = GetType(tKartaNeskladova)
            Case eCharakterKarty.Obal
                newTyp = GetType(tKartaObal)
            Case eCharakterKarty.Komis
                newTyp = GetType(tKartaKomis)
        End Select
        Return newTyp
    End Function

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokPocet", "Dávka")>
    <GroupField("Výroba")>
    Public Property VyrobokPocet As Integer
        Get
            Return _vyrobokPocet
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("VyrobokPocet", _vyrobokPocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokPocetOptimalny", "Optimálna dávka")>
    <GroupField("Výroba")>
    Public Property VyrobokPocetOptimalny As Integer
        Get
            Return _vyrobokPocetOptimalny
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("VyrobokPocetOptimalny", _vyrobokPocetOptimalny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "ObsahujeSuvisiace", "Obsahuje súvisiace karty")>
    Public Property ObsahujeSuvisiace As Boolean
        Get
            Return _obsahujeSuvisiace
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ObsahujeSuvisiace", _obsahujeSuvisiace, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCena", "Výrobok cena")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCena As Decimal
        Get
            ' Delegates to the parameterized VyrobokCena with quantity 1. In VyrobokCenaPrace that
            ' means labor is computed for the card's VyrobokPocet batch.
            Return VyrobokCena(1)
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaUlozena", "Výrobok cena (uložená)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaUlozena As Decimal
        Get
            ' Total of the stored production cost parts. It includes material, overhead
            ' components, labor, OPN and VR, but not SR or margin, matching the parts summed by
            ' VyrobokCena(pocet).
            Return VyrobokCenaMaterialUlozena + VyrobokCenaNeskladoveUlozena + VyrobokCenaPraceUlozena + VyrobokOPNUlozene + VyrobokVRUlozene
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaPraceUlozena", "Výrobok cena práce (uložená)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaPraceUlozena As Decimal
        Get
            ' Adds up UlozenaNormoSadzba of every performance norm of the catalog. With no norms
            ' the result is 0, and so are the stored OPN, VR, SR and margin derived from it.
            Dim resultCenaPrace As Decimal
            For Each nor As tVykonovaNorma In Katalog.VykonovaNorma
                resultCenaPrace += CDec(nor.UlozenaNormoSadzba)
            Next
            Return resultCenaPrace
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaMaterial", "Výrobok cena materiál")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaMaterial As Decimal
        Get
            Return VyrobokCenaMaterial(1)
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaMaterialUlozena", "Výrobok cena materiál (uložená)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaMaterialUlozena As Decimal
        Get
            ' Components with Rezijna False count as material; their stored UlozenaCena values are
            ' summed.
            Dim lCena As Decimal = Komponenty.Where(Function(k) Not k.Rezijna).Sum(Function(x) x.UlozenaCena)
            Return lCena
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaNeskladove", "Výrobok cena neskladové")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaNeskladove As Decimal
        Get
            ' Components with Rezijna True count as non-stock or overhead cost. Here their current
            ' Spolu is used without a quantity, unlike material.
            Dim lCena As Decimal = Komponenty.Where(Function(k) k.Rezijna).Sum(Function(x) x.Spolu)
            Return lCena
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokCenaNeskladoveUlozena", "Výrobok cena neskladové (uložené)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokCenaNeskladoveUlozena As Decimal
        Get
            ' The stored counterpart of VyrobokCenaNeskladove, summing UlozenaCena of the Rezijna
            ' components.
            Dim lCena As Decimal = Komponenty.Where(Function(k) k.Rezijna).Sum(Function(x) x.UlozenaCena)
            Return lCena
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokOPN", "Výrobok OPN")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokOPN As Decimal
        Get
            Return VyrobokOPN(1)
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokOPNUlozene", "Výrobok OPN (uložené)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokOPNUlozene As Decimal
        Get
            ' Coefficient times stored labor cost. For example, a VyrobaKoefOPN of 0.5 and stored
            ' labor of 200 give 100; VR, SR and margin below are derived the same way with their
            ' own coefficients.
            Return Katalog.VyrobaKoefOPN * VyrobokCenaPraceUlozena
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokVR", "Výrobok VR")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokVR As Decimal
        Get
            Return VyrobokVR(1)
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokVRUlozene", "Výrobok VR (uložené)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokVRUlozene As Decimal
        Get
            Return Katalog.VyrobaKoefVR * VyrobokCenaPraceUlozena
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokSR", "Výrobok SR")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokSR As Decimal
        Get
            Return VyrobokSR(1)
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokSRUlozene", "Výrobok SR (uložené)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokSRUlozene As Decimal
        Get
            Return Katalog.VyrobaKoefSR * VyrobokCenaPraceUlozena
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokMarza", "Výrobok marža")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokMarza As Decimal
        Get
            Return VyrobokMarza(1)
        End Get
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobokMarzaUlozene", "Výrobok marža (uložené)")>
    <GroupField("Výroba")>
    Public ReadOnly Property VyrobokMarzaUlozene As Decimal
        Get
            Return Katalog.VyrobaKoefMarza * VyrobokCenaPraceUlozena
        End Get
    End Property
    Public ReadOnly Property VyrobokCena(pocet As Decimal) As Decimal
        Get
            ' Only material and labor-based parts depend on pocet; VyrobokCenaNeskladove is taken
            ' without a quantity. SR and margin are not part of this price.
            Return VyrobokCenaMaterial(pocet) + VyrobokCenaNeskladove + VyrobokCenaPrace(pocet) + VyrobokOPN(pocet) + VyrobokVR(pocet)
        End Get
    End Property


    Public ReadOnly Property VyrobokCenaZDokladu(SumaZDokladu As Decimal, pocet As Decimal) As Decimal
        Get
            ' SumaZDokladu replaces both the material and the overhead component parts. Labor, OPN
            ' and VR are still computed from the norms for pocet.
            Return SumaZDokladu + VyrobokCenaPrace(pocet) + VyrobokOPN(pocet) + VyrobokVR(pocet)
        End Get
    End Property

    Public ReadOnly Property VyrobokCenaPrace(Optional pocet As Decimal = 1) As Decimal
        Get
            Dim resultCenaPrace As Decimal
            For Each nor As tVykonovaNorma In Katalog.VykonovaNorma
                ' Only a quantity above 1 is passed on. A quantity of 1 or less, including 0,
                ' negatives and fractions such as 0.5, falls back to the card's VyrobokPocet
                ' batch. For example, pocet 5 calls DajNormoSadzbu(5), while the default 1 calls
                ' DajNormoSadzbu(VyrobokPocet).
                If pocet > 1 Then
                    resultCenaPrace += Convert.ToDecimal(nor.DajNormoSadzbu(pocet))
                Else
                    resultCenaPrace += Convert.ToDecimal(nor.DajNormoSadzbu(VyrobokPocet))
                End If
            Next
            Return resultCenaPrace
        End Get
    End Property

    Public ReadOnly Property VyrobokCenaMaterial(Optional pocet As Decimal = 1) As Decimal
        Get
            ' Each material component computes its own amount for pocet through Spolu(pocet), and
            ' the results are summed. With no components the result is 0.
            Dim lCena As Decimal = Komponenty.Where(Function(k) Not k.Rezijna).Sum(Function(k) k.Spolu(pocet))
            Return lCena
        End Get
    End Property


    Public ReadOnly Property VyrobokOPN(Optional pocet As Decimal = 1) As Decimal
        Get
            ' Labor is recomputed on every call, so VyrobokCena(pocet) walks the norm list three
            ' times: once for labor, once for OPN and once for VR.
            Return Katalog.VyrobaKoefOPN * VyrobokCenaPrace(pocet)
        End Get
    End Property

    Public ReadOnly Property VyrobokVR(Optional pocet As Decimal = 1) As Decimal
        Get
            Return Katalog.VyrobaKoefVR * VyrobokCenaPrace(pocet)
        End Get
    End Property


    Public ReadOnly Property VyrobokSR(Optional pocet As Decimal = 1) As Decimal
        Get
            Return Katalog.VyrobaKoefSR * VyrobokCenaPrace(pocet)
        End Get
    End Property

    Public ReadOnly Property VyrobokMarza(Optional pocet As Decimal = 1) As Decimal
        Get
            Return Katalog.VyrobaKoefMarza * VyrobokCenaPrace(pocet)
        End Get
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PovolitZaporNaKarte", "Povoliť zápor na karte")>
    Public Property PovolitZaporNaKarte As ePovolitZaporNaKarte
        Get
            Return _povolitZaporNaKarte
        End Get
        Set(ByVal value As ePovolitZaporNaKarte)
            SetPropertyValue(Of ePovolitZaporNaKarte)("PovolitZaporNaKarte", _povolitZaporNaKarte, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PovolitZapornyDispoStavNaKarte", "Povoliť na karte záporný disponibilný stav")>
    Public Property PovolitZapornyDispoStavNaKarte As ePovolitZaporNaKarte
        Get
            Return _povolitZapornyDispoStavNaKarte
        End Get
        Set(ByVal value As ePovolitZaporNaKarte)
            SetPropertyValue(Of ePovolitZaporNaKarte)("PovolitZapornyDispoStavNaKarte", _povolitZapornyDispoStavNaKarte, value)
        End Set
    End Property

    ''' <summary>
    ''' Runs a single Update on tKarta in its own unit of work, using a template that sets
    ''' VydajDenny to 0 and passing Nothing as the criteria. The unit of work is disposed when the
    ''' Using block ends.
    ''' </summary>
    Public Shared Sub VynulujDennyVydaj(pAplikaciaData As AplikaciaDataEcosun)
        Using ewm As New UnitOfWorkEcoSun(pAplikaciaData)
            ' Property modification tracking is turned off. Collisions on read are merged or
            ' ignored, and no locking is applied, so the update is not checked against concurrent
            ' changes by row version.
            ewm.TrackPropertiesModifications = False
            ewm.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.MergeCollisionIgnore
            ewm.LockingOption = LockingOption.None
            ewm.Update(Of tKarta)(Function() New tKarta(ewm) With {.VydajDenny = 0}, Nothing)
        End Using
    End Sub

End Class
