' Declares part of the persistent tDoklad document class for DevExpress XPO. Stored properties
' keep a backing field and raise change notification through SetPropertyValue. Read-only
' properties carry PersistentAlias expressions, which EvaluateAlias computes in memory and which
' XPO can also use inside query criteria. A chain of aliases splits PoznamkaOd2Riadku at line
' feeds into lines two to four and their remainders. Discount amounts and percentages are stored
' separately and summed by aliases into document-level, item-level and overall totals, each with a
' Cm twin. Related collections are built on each read, and the last group holds send flags,
' identifiers and delivery-state values for several external services.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public MustInherit Class tDoklad

    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

#Disable Warning BC42105

    ''' <summary>
    ''' Returns the text of PoznamkaOd2Riadku up to, but not including, its first Char(10), or the
    ''' whole text when it has no line feed; null or empty input yields NULL. Example: for "abc" LF
    ''' "def" LF "ghi", CharIndex returns 3, so Substring(0,3) gives "abc". Only Char(10) splits
    ''' lines, so with CR LF text the Char(13) stays at the end of the extracted line.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaOd2Riadku),NULL,Iif(Contains([PoznamkaOd2Riadku],Char(10)),Substring([PoznamkaOd2Riadku],0,CharIndex(Char(10),[PoznamkaOd2Riadku])),PoznamkaOd2Riadku))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoznamkaRiadok2), "2. riadok poznámky")>
    Public ReadOnly Property PoznamkaRiadok2 As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression against this object in memory; the
            ' same expression lets XPO filter and sort on the property without a stored column.
            Return EvaluateAlias(NameOf(PoznamkaRiadok2))
        End Get
    End Property
    ''' <summary>
    ''' Everything after the first line feed of PoznamkaOd2Riadku, or NULL when there is none; this
    ''' feeds the next level of the chain. For "abc" LF "def" LF "ghi" it yields "def" LF "ghi". For
    ''' "abc" alone it yields NULL, which makes PoznamkaRiadok3 and every alias below it NULL as
    ''' well.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaOd2Riadku),NULL,Iif(Contains([PoznamkaOd2Riadku],Char(10)),Substring([PoznamkaOd2Riadku],CharIndex(Char(10),[PoznamkaOd2Riadku])+1),NULL))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoznamkaOd3Riadku), "Poznámka od 3. riadku")>
    Public ReadOnly Property PoznamkaOd3Riadku As String
        Get
            Return EvaluateAlias(NameOf(PoznamkaOd3Riadku))
        End Get
    End Property
    ''' <summary>
    ''' Same first-line rule as PoznamkaRiadok2, applied to PoznamkaOd3Riadku; continuing the
    ''' example it returns "def".
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaOd3Riadku),NULL,Iif(Contains([PoznamkaOd3Riadku],Char(10)),Substring([PoznamkaOd3Riadku],0,CharIndex(Char(10),[PoznamkaOd3Riadku])),PoznamkaOd3Riadku))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoznamkaRiadok3), "3. riadok poznámky")>
    Public ReadOnly Property PoznamkaRiadok3 As String
        Get
            Return EvaluateAlias(NameOf(PoznamkaRiadok3))
        End Get
    End Property
    ''' <summary>
    ''' Remainder after the second line feed of the original text, "ghi" in the example. Each level
    ''' refers to the previous alias by name, so renaming any property in the chain breaks the
    ''' expressions below it.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaOd3Riadku),NULL,Iif(Contains([PoznamkaOd3Riadku],Char(10)),Substring([PoznamkaOd3Riadku],CharIndex(Char(10),[PoznamkaOd3Riadku])+1),NULL))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoznamkaOd4Riadku), "Poznámka od 4. riadku")>
    Public ReadOnly Property PoznamkaOd4Riadku As String
        Get
            Return EvaluateAlias(NameOf(PoznamkaOd4Riadku))
        End Get
    End Property
    ''' <summary>
    ''' Last level of the chain: for "ghi" LF "jkl" it returns only "ghi", and text past the fourth
    ''' line is not exposed by any separate property.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaOd4Riadku),NULL,Iif(Contains([PoznamkaOd4Riadku],Char(10)),Substring([PoznamkaOd4Riadku],0,CharIndex(Char(10),[PoznamkaOd4Riadku])),PoznamkaOd4Riadku))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoznamkaRiadok4), "4. riadok poznámky")>
    Public ReadOnly Property PoznamkaRiadok4 As String
        Get
            Return EvaluateAlias(NameOf(PoznamkaRiadok4))
        End Get
    End Property
#Enable Warning BC42105

    ''' <summary>
    ''' Size(1) limits the mapped column to a single character.
    ''' </summary>
    <Size(1)>
    Public Property JePoznamka As String
        Get
            Return _jePoznamka
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue writes the backing field and raises XPO change notification under
            ' the given name only when the value differs; every stored property in this class
            ' follows the same pattern.
            SetPropertyValue(NameOf(JePoznamka), _jePoznamka, value)
        End Set
    End Property
    ''' <summary>
    ''' For Tpoh 250 or 150 it always returns Popis. Otherwise it returns the referenced
    ''' Organizacia's Nazov, falling back to Popis when Organizacia is not set. Example: with Tpoh
    ''' 100 and an organization named X the result is X, while Tpoh 150 with the same organization
    ''' gives Popis.
    ''' </summary>
    <PersistentAlias("iif(Tpoh=250 or Tpoh=150,Popis,iif(IsNullOrEmpty(Organizacia),Popis,Organizacia.Nazov))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PopisOrganizacia), "Organizácia popis")>
    <ShowInGrid(InGrid.Show)>
    <GroupField("Texty")>
    Public ReadOnly Property PopisOrganizacia As String
        Get
            ' The name is passed as a literal here, so it has to stay equal to the property name
            ' for EvaluateAlias to find the alias.
            Return EvaluateAlias("PopisOrganizacia")
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Popis), "Popis")>
    <GroupField("Texty")>
    <ShowInGrid(InGrid.Show)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated tells XPO that the referenced tSaldo belongs to this document, so it is deleted
    ''' together with the document.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Saldo), "Saldo")>
    <GroupField("Úhrady (saldo)")>
    <Aggregated()>
    <Nekopirovat>
    Public Property Saldo As tSaldo
        Get
            Return _saldo
        End Get
        Set(ByVal value As tSaldo)
            SetPropertyValue(NameOf(Saldo), _saldo, value)
        End Set
    End Property
    ''' <summary>
    ''' Also aggregated, so the referenced tSaldoPol is owned by this document in the same way as
    ''' Saldo.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Predpis), "Predpis")>
    <GroupField("Úhrady (saldo)")>
    <Aggregated()>
    <Nekopirovat()>
    Public Property Predpis As tSaldoPol
        Get
            Return _predpis
        End Get
        Set(ByVal value As tSaldoPol)
            SetPropertyValue(NameOf(Predpis), _predpis, value)
        End Set
    End Property

    ''' <summary>
    ''' Percentage and amount fields are stored independently. Nothing in this class recalculates
    ''' one from the other, so changing a percentage leaves the amount and its Cm twin as they were
    ''' until other code updates them.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaPartnerPercento), "Zľava na partnera %")>
    Public Property ZlavaPartnerPercento As Decimal
        Get
            Return _zlavaPartnerPercento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaPartnerPercento), _zlavaPartnerPercento, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaPartner), "Zľava na partnera")>
    Public Property ZlavaPartner As Decimal
        Get
            Return _zlavaPartner
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaPartner), _zlavaPartner, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CmZlavaPartner), "Zľava na partnera v CM")>
    Public Property CmZlavaPartner As Decimal
        Get
            Return _cmZlavaPartner
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaPartner), _cmZlavaPartner, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaObrat), "Obratová zľava")>
    Public Property ZlavaObrat As Decimal
        Get
            Return _zlavaObrat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaObrat), _zlavaObrat, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CmZlavaObrat), "Obratová zľava v CM")>
    Public Property CmZlavaObrat As Decimal
        Get
            Return _cmZlavaObrat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaObrat), _cmZlavaObrat, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaObratPercento), "Obratová zľava %")>
    Public Property ZlavaObratPercento As Decimal
        Get
            Return _zlavaObratPercento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaObratPercento), _zlavaObratPercento, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaPrilozenyDoklad), "Zľava priložený doklad")>
    Public Property ZlavaPrilozenyDoklad As Decimal
        Get
            Return _zlavaPrilozenyDoklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaPrilozenyDoklad), _zlavaPrilozenyDoklad, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaIndivid), "Individuálna zľava")>
    Public Property ZlavaIndivid As Decimal
        Get
            Return _zlavaIndivid
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaIndivid), _zlavaIndivid, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CmZlavaIndivid), "Individuálna zľava v CM")>
    Public Property CmZlavaIndivid As Decimal
        Get
            Return _cmZlavaIndivid
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaIndivid), _cmZlavaIndivid, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(ZlavaIndividPercento), "Individuálna zľava %")>
    Public Property ZlavaIndividPercento As Decimal
        Get
            Return _zlavaIndividPercento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaIndividPercento), _zlavaIndividPercento, value)
        End Set
    End Property

    ''' <summary>
    ''' The three CelkomP amounts are the inputs of ZlavyPolozkoveCelkom, while ZlavaIndivid,
    ''' ZlavaObrat and ZlavaPartner feed ZlavaDokladCelkom; both groups feed ZlavySpolu.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZlavaIndividCelkomP), "Ind.zľava polož.celkom")>
    Public Property ZlavaIndividCelkomP As Decimal
        Get
            Return _zlavaIndividCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaIndividCelkomP), _zlavaIndividCelkomP, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored flag only; no alias or getter in this class reads it.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(BlokovanaZlava), "Blokovaná zľava")>
    Public Property BlokovanaZlava As Boolean
        Get
            Return _blokovanaZlava
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(BlokovanaZlava), _blokovanaZlava, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CmZlavaIndividCelkomP), "Ind.zľava polož.celkom v CM")>
    Public Property CmZlavaIndividCelkomP As Decimal
        Get
            Return _CmzlavaIndividCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaIndividCelkomP), _CmzlavaIndividCelkomP, value)
        End Set
    End Property

    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(ZlavaMnozstevnaCelkomP), "Množstevná zľava celkom")>
    Public Property ZlavaMnozstevnaCelkomP As Decimal
        Get
            Return _ZlavaMnozstevnaCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaMnozstevnaCelkomP), _ZlavaMnozstevnaCelkomP, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(CmZlavaMnozstevnaCelkomP), "Množstevná zľava celkom v CM")>
    Public Property CmZlavaMnozstevnaCelkomP As Decimal
        Get
            Return _cmZlavaMnozstevnaCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaMnozstevnaCelkomP), _cmZlavaMnozstevnaCelkomP, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(ZlavaTovarOdberCelkomP), "Zľava tovar-odber celkom")>
    Public Property ZlavaTovarOdberCelkomP As Decimal
        Get
            Return _ZlavaTovarOdberCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavaTovarOdberCelkomP), _ZlavaTovarOdberCelkomP, value)
        End Set
    End Property
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(CmZlavaTovarOdberCelkomP), "Zľava tovar-odber celkom v CM")>
    Public Property CmZlavaTovarOdberCelkomP As Decimal
        Get
            Return _cmZlavaTovarOdberCelkomP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmZlavaTovarOdberCelkomP), _cmZlavaTovarOdberCelkomP, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored, not derived from the totals, so it stays unchanged when the discount amounts change
    ''' unless other code updates it.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(MaZlavy), "Má zľavy")>
    Public Property MaZlavy As Boolean
        Get
            Return _maZlavy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MaZlavy), _maZlavy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(Mail), "Mail")>
    Public Property Mail As String
        Get
            Return _mail
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Mail), _mail, value)
        End Set
    End Property

    ''' <summary>
    ''' Document-level total ZlavaIndivid + ZlavaObrat + ZlavaPartner, for example 5 + 1 + 4 = 10.
    ''' ZlavaPrilozenyDoklad is not part of this sum.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(ZlavaDokladCelkom), "Zľava celkom")>
    <PersistentAlias("ZlavaIndivid+ZlavaObrat+ZlavaPartner")>
    <ShowInGrid(InGrid.Show)> Public ReadOnly Property ZlavaDokladCelkom As Decimal
        Get
            Return EvaluateAlias("ZlavaDokladCelkom")
        End Get
    End Property

    ''' <summary>
    ''' Same sum over the Cm fields only; it never reads the other amounts, so the two totals match
    ''' only when both sets were filled consistently.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(CmZlavaDokladCelkom), "Zľava celkom v CM")>
    <PersistentAlias("CmZlavaIndivid+CmZlavaObrat+CmZlavaPartner")>
    <ShowInGrid(InGrid.Show)>
    Public ReadOnly Property CmZlavaDokladCelkom As Decimal
        Get
            Return EvaluateAlias("CmZlavaDokladCelkom")
        End Get
    End Property

    ''' <summary>
    ''' Item-level total of the three CelkomP fields, for example 2 + 3 + 0 = 5.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <PersistentAlias("ZlavaIndividCelkomP+ZlavaMnozstevnaCelkomP+ZlavaTovarOdberCelkomP")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(ZlavyPolozkoveCelkom), "Zľavy položkové celkom")>
    <ShowInGrid(InGrid.Show)>
    Public ReadOnly Property ZlavyPolozkoveCelkom As Decimal
        Get
            Return EvaluateAlias("ZlavyPolozkoveCelkom")
        End Get
    End Property

    <GroupField("Sumár|Zľavy")>
    <PersistentAlias("CmZlavaIndividCelkomP+CmZlavaMnozstevnaCelkomP+CmZlavaTovarOdberCelkomP")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(CmZlavyPolozkoveCelkom), "Zľavy položkové celkom v CM")>
    <ShowInGrid(InGrid.Show)>
    Public ReadOnly Property CmZlavyPolozkoveCelkom As Decimal
        Get
            Return EvaluateAlias("CmZlavyPolozkoveCelkom")
        End Get
    End Property


    ''' <summary>
    ''' Equals ZlavyPolozkoveCelkom + ZlavaDokladCelkom + ZlavaPrilozenyDoklad, but written out term
    ''' by term instead of referring to those aliases. With the example values the result is 5 + 10
    ''' + 0.5 = 15.5. A change to either component alias has to be repeated here by hand.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(ZlavySpolu), "Zľavy spolu")>
    <PersistentAlias("ZlavaIndividCelkomP+ZlavaMnozstevnaCelkomP+ZlavaTovarOdberCelkomP+ZlavaIndivid+ZlavaObrat+ZlavaPartner+ZlavaPrilozenyDoklad")>
    <ShowInGrid(InGrid.Show)>
    Public ReadOnly Property ZlavySpolu As Decimal
        Get
            Return EvaluateAlias(NameOf(ZlavySpolu))
        End Get
    End Property

    ''' <summary>
    ''' Mirrors ZlavySpolu over the Cm fields and adds ZlavaPrilozenyDoklad unchanged; there is no
    ''' Cm counterpart of that field among these properties.
    ''' </summary>
    <GroupField("Sumár|Zľavy")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(CmZlavySpolu), "Zľavy spolu v CM")>
    <PersistentAlias("CmZlavaIndividCelkomP+CmZlavaMnozstevnaCelkomP+CmZlavaTovarOdberCelkomP+CmZlavaIndivid+CmZlavaObrat+CmZlavaPartner+ZlavaPrilozenyDoklad")>
    <ShowInGrid(InGrid.Show)>
    Public ReadOnly Property CmZlavySpolu As Decimal
        Get
            Return EvaluateAlias(NameOf(CmZlavySpolu))
        End Get
    End Property

    ''' <summary>
    ''' Stored value; this class does not compute it from ZlavySpolu.
    ''' </summary>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", NameOf(ZlavySpoluPercento), "Zľavy spolu percento")>
    Public Property ZlavySpoluPercento As Decimal
        Get
            Return _zlavySpoluPercento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZlavySpoluPercento), _zlavySpoluPercento, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Priznak1), "Príznak 1")>
    Public Property Priznak1 As Boolean
        Get
            Return _priznak1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Priznak1), _priznak1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Priznak2), "Príznak 2")>
    Public Property Priznak2 As Boolean
        Get
            Return _priznak2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Priznak2), _priznak2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Predloha), "Predloha")>
    Public Property Predloha As Boolean
        Get
            Return _predloha
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Predloha), _predloha, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(EdiExpImp), "EDI export/import")>
    <Nekopirovat()>
    Public Property EdiExpImp As Boolean
        Get
            Return _EdiExpImp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(EdiExpImp), _EdiExpImp, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZadatVelicinyManualne), "Manuálne zadané veličiny")>
    <Nekopirovat()>
    Public Property ZadatVelicinyManualne As Boolean
        Get
            Return _ZadatVelicinyManualne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ZadatVelicinyManualne), _ZadatVelicinyManualne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(Uhrady), "Úhrady")>
    Public Overridable ReadOnly Property Uhrady() As XPCollectionSun(Of tSaldoPol)
        Get
            ' Without a Saldo, every read returns a new, empty collection, so callers can iterate
            ' without a null check. Items added to that collection are not kept by this property.
            If Saldo Is Nothing Then Return New XPCollectionSun(Of tSaldoPol)(Me.Uow, False)
            ' Otherwise this returns Saldo.Uhrady itself, so changes made through it act directly
            ' on that tSaldo's collection.
            Return Saldo.Uhrady
        End Get
    End Property

    Public Overridable ReadOnly Property Ulohy() As XPCollectionSun(Of tUloha)
        Get
            ' Each read constructs a separate collection filtered by tUloha.CriteriaDokladUlohy
            ' for this document. Keep a local reference when iterating more than once or when
            ' adding items.
            Return New XPCollectionSun(Of tUloha)(Uow, tUloha.CriteriaDokladUlohy(Me))
        End Get
    End Property


    Public Overridable ReadOnly Property VykazPrace() As XPCollectionSun(Of tPraca)
        Get
            ' Matches tPraca records whose OidZdroj is this document's Oid and whose Tabulka is
            ' the full runtime type name from GetType.ToString. A subclass instance therefore
            ' matches only records stored under its own type name, not under tDoklad.
            Return New XPCollectionSun(Of tPraca)(Uow, CriteriaOperator.Parse($"({NameOf(tPraca.OidZdroj)} = ?) And " & $"({NameOf(tPraca.Tabulka)} = ?)", Oid, Me.GetType.ToString(), CType(AplikaciaDataEcoSun, AplikaciaBase).ROT.AppRok.Rok))
        End Get
    End Property


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Schvalenie", "Schválenie")>
    <Nekopirovat>
    Public Property StavSchvalenia As eWfsStavZaznamu Implements iSchvalovanie.StavSchvalenia
        Get
            Return _schvalenie
        End Get
        Set(ByVal value As eWfsStavZaznamu)
            ' Change notification is raised under the name Schvalenie, which the display-name
            ' attribute also uses, and not under the property's own name StavSchvalenia.
            SetPropertyValue("Schvalenie", _schvalenie, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(RozpracovanyVInomZariadeni), "Rozpracovaný v inom zariadení")>
    <Nekopirovat()>
    Public Property RozpracovanyVInomZariadeni As Boolean
        Get
            Return _rozpracovanyVInomZariadeni
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(RozpracovanyVInomZariadeni), _rozpracovanyVInomZariadeni, value)
        End Set
    End Property
    Public Property Zdroj As eZdrojOBJD
        Get
            Return _zdroj
        End Get
        Set(ByVal value As eZdrojOBJD)
            SetPropertyValue(NameOf(Zdroj), _zdroj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(ZamknutyDoklad), "Zamknutý doklad")>
    Public Property ZamknutyDoklad As Guid
        Get
            ' JeZamknutyDoklad is derived from this value, so setting this property is how that
            ' flag changes.
            Return _zamknutyDoklad
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(NameOf(ZamknutyDoklad), _zamknutyDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated as an alias so XPO can also filter on it in queries. It has no backing field and
    ''' cannot be set directly.
    ''' </summary>
    <PersistentAlias("ZamknutyDoklad != {00000000-0000-0000-0000-000000000000}")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(JeZamknutyDoklad), "Je zamknutý doklad")>
    Public ReadOnly Property JeZamknutyDoklad As Boolean
        Get
            Return EvaluateAlias(NameOf(JeZamknutyDoklad))
        End Get
    End Property

    ''' <summary>
    ''' In this group, the send flags and the delivery-state values carry Nekopirovat, while the
    ''' string and ULong identifier fields other than CalririoKurier do not.
    ''' </summary>
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PoslanyEmailPoDoruceni), "Poslaný email po doručení")>
    <Nekopirovat>
    Public Property PoslanyEmailPoDoruceni As Boolean
        Get
            Return _poslanyEmailPoDoruceni
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PoslanyEmailPoDoruceni), _poslanyEmailPoDoruceni, value)
        End Set
    End Property
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PacketaVydajneMiesto), "Packeta - výdajné miesto")>
    Public Property PacketaVydajneMiesto As String
        Get
            Return _packetaVydajneMiesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PacketaVydajneMiesto), _packetaVydajneMiesto, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PacketId), "Packeta - identifikátor balíka")>
    Public Property PacketId As ULong
        Get
            ' ULong value mapped by XPO; like SdsTransactionNum, it is stored as given and nothing
            ' in this class checks it.
            Return _packetId
        End Get
        Set(ByVal value As ULong)
            SetPropertyValue(NameOf(PacketId), _packetId, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PacketaStavDoruceniaBalika), "Packeta - stav doručenia balíka")>
    <Nekopirovat>
    Public Property PacketaStavDoruceniaBalika As ePacketaStavDoruceniaBalika
        Get
            Return _packetaStavDoruceniaBalika
        End Get
        Set(ByVal value As ePacketaStavDoruceniaBalika)
            SetPropertyValue(NameOf(PacketaStavDoruceniaBalika), _packetaStavDoruceniaBalika, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(PacketaPoslane), "Packeta - poslaný")>
    <Nekopirovat>
    Public Property PacketaPoslane As Boolean
        Get
            Return _packetaPoslane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PacketaPoslane), _packetaPoslane, value)
        End Set
    End Property


    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(SdsTransactionNum), "SDS - identifikátor balíka")>
    Public Property SdsTransactionNum As ULong
        Get
            Return _sdsTransactionNum
        End Get
        Set(ByVal value As ULong)
            SetPropertyValue(NameOf(SdsTransactionNum), _sdsTransactionNum, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(SdsStavDoruceniaBalika), "SDS - stav doručenia balíka")>
    <Nekopirovat>
    Public Property SdsStavDoruceniaBalika As eSdsStavDoruceniaBalika
        Get
            Return _sdsStavDoruceniaBalika
        End Get
        Set(ByVal value As eSdsStavDoruceniaBalika)
            SetPropertyValue(NameOf(SdsStavDoruceniaBalika), _sdsStavDoruceniaBalika, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(SdsPoslane), "SDS - poslaný")>
    <Nekopirovat>
    Public Property SdsPoslane As Boolean
        Get
            Return _sdsPoslane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(SdsPoslane), _sdsPoslane, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CalririoPoslane), "Calririo - poslaný")>
    <Nekopirovat>
    Public Property CalririoPoslane As Boolean
        Get
            Return _calririoPoslane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(CalririoPoslane), _calririoPoslane, value)
        End Set
    End Property

    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(CalririoKurier), "Calririo - typ kuriéra a profil")>
    <Nekopirovat>
    Public Property CalririoKurier As String
        Get
            ' Free-text value; no code in this class parses or validates it.
            Return _calririoKurier
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CalririoKurier), _calririoKurier, value)
        End Set
    End Property
End Class
