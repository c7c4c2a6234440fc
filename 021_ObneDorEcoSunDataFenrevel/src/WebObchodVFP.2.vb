' Defines the XML shapes for exporting goods cards and importing orders, a private customer record
' that carries a price level and discount, and the per-customer price calculation for one card.
' OdberateliaCeny gets the customer list from DajZoznamZakaznikov. For each customer it
' temporarily sets the organization and price level on the card's or catalog's price parameters,
' reads NajlepsiaCena, optionally lowers it through DajNajlepsiuCenuSoZlavou, and derives the net
' and gross pair. Afterwards it puts back the price level and clears the organization on those
' shared parameter objects.
Imports ObneDor.Fw.Data
Imports System.Xml.Serialization
Imports System.Windows.Forms

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions


Partial Public Class WebObchodVFP
  Inherits WebObchodBase

#Region "WebObchod VFP"

#Region "Export tovaru"

  Partial Public Class tExportKartyAgroSklad

    Partial Public Class POLOZKA

      ''' <summary>
      ''' Holds one rate field and eight price and price-type pairs. Every value is text, so
      ''' formatting happens before a value is stored here.
      ''' </summary>
      Public Class CENAINFO
        Public Property DPH As String
        Public Property CENA1 As String
        Public Property TYP_CENY1 As String
        Public Property CENA2 As String
        Public Property TYP_CENY2 As String
        Public Property CENA3 As String
        Public Property TYP_CENY3 As String
        Public Property CENA4 As String
        Public Property TYP_CENY4 As String
        Public Property CENA5 As String
        Public Property TYP_CENY5 As String
        Public Property CENA6 As String
        Public Property TYP_CENY6 As String
        Public Property CENA7 As String
        Public Property TYP_CENY7 As String
        Public Property CENA8 As String
        Public Property TYP_CENY8 As String
      End Class

    End Class

  End Class

#End Region

#Region "Import objednavky"


  ''' <summary>
  ''' The serializer expects the document root to be OBJEDNAVKY, and this class maps that root. Each
  ''' document carries one OBJEDNAVKA field rather than a list of orders.
  ''' </summary>
  <Xml.Serialization.XmlRoot("OBJEDNAVKY", IsNullable:=False)>
  Public Class OrderVFP
    Public OBJEDNAVKA As clsOBJEDNAVKA

    ''' <summary>
    ''' Trieda objednavky
    ''' </summary>
    Public Class clsOBJEDNAVKA
      ''' <summary>
      ''' Every field is a String, so numbers and dates from the incoming XML arrive unparsed and
      ''' must be converted by whoever consumes the order.
      ''' </summary>
      Public STAV As String
      Public POZNAMKA As String

      Public ODBERATEL As clsODBERATEL
      Public PREVADZKA As clsPREVADZKA
      Public HLAVICKA As clsHLAVICKA

      ''' <summary>
      ''' Items are read from POLOZKA children of a POLOZKY wrapper. Because IsNullable is True, a
      ''' nil POLOZKA becomes a Nothing entry in the array, so code that loops over the items has to
      ''' allow for it.
      ''' </summary>
      <Xml.Serialization.XmlArray("POLOZKY")>
      <Xml.Serialization.XmlArrayItem(ElementName:="POLOZKA", IsNullable:=True, Type:=GetType(OrderVFP.clsPOLOZKA))>
      Public POLOZKY As clsPOLOZKA()
    End Class

#Region "triedy objednavky, polozka, odberatela, prevadzky"

    ''' <summary>
    ''' Trieda odberatela
    ''' </summary>
    Public Class clsODBERATEL

      Public FIRMA As String
      Public P_ICO As String
      Public ORG_JED As String
      Public ICDPH As String
      Public DIC As String
      Public PR_UCET As String
      Public ULICA As String
      Public MESTO As String
      Public PSC As String
      Public STAT As String
      Public PRSUB As String
      Public KONT1 As String
      Public TELEF1 As String
      Public MAIL1 As String
      Public MOBIL1 As String
      Public KONT2 As String
      Public TELEF2 As String
      Public MAIL2 As String
      Public MOBIL2 As String
      Public CEN_HLAD As String
      Public I_ZLAVA As String
      Public D_WEBCENU As String
      Public TYP_PART As String
      Public MIESTO As String

    End Class

    ''' <summary>
    ''' Trieda prevadzky
    ''' </summary>
    Public Class clsPREVADZKA
      Public PR_ICO As String
      Public PRE_NAZOV As String
      Public PRE_ULICA As String
      Public PRE_MESTO As String
      Public PRE_PSC As String
      Public PRE_STAT As String
      Public PRE_KONT1 As String
      Public PRE_TELEF1 As String
      Public P_MAIL1 As String
      Public P_MOBIL1 As String
      Public PRE_KONT2 As String
      Public PRE_TELEF2 As String
      Public P_MAIL2 As String
      Public P_MOBIL2 As String

    End Class

    ''' <summary>
    ''' Trieda hlavicky objednavky
    ''' </summary>
    Public Class clsHLAVICKA
      Public FIRMA As String
      Public P_ICO As String
      Public ORG_JED As String
      Public PR_ICO As String
      Public KONT_C As String
      Public PRE_NAZOV As String
      Public PRE_ULICA As String
      Public PRE_MESTO As String
      Public PRE_PSC As String
      Public PRE_TELEF As String
      Public PR_UCET As String
      Public P_MAIL As String
      Public C_STORNO As String
      Public P_MOBIL As String
      Public VS_COBJ As String
      Public POZNAMKA As String
      Public DATUM_E As String
      Public DATUM_V As String
      Public DOPRAVA As String
      Public FORMA_UHRADY As String
      Public HS As String
      Public PLATOBNA_MENA As String
    End Class

    ''' <summary>
    ''' Trieda polozky objednavky
    ''' </summary>
    Public Class clsPOLOZKA
      ''' <summary>
      ''' Prices and quantity are kept as text exactly as received; no conversion to Decimal happens
      ''' here.
      ''' </summary>
      Public SKLAD As String
      Public POR_CISLOW As String
      Public CMAT As String
      Public CENA_BEZ As String
      Public CENA_PRIX As String
      Public CENA As String
      Public KUSY As String
      Public MJ As String
      Public POZNAMKA As String
      Public DOPLN_NO1 As String
    End Class

#End Region

  End Class

#Region "Informacia o odberateľoch"

  ''' <summary>
  ''' Informacia o odberateľoch
  ''' - Sluzi kvoli cenovym hladinam jednotlivcov
  ''' </summary>
  Private Class clsOrganizacia
    Implements IEquatable(Of clsOrganizacia)

    ''' <summary>
    ''' Jedinecny identifikator organizacie
    ''' </summary>
    Public Oid As Guid

    ''' <summary>
    ''' ICO organizacie
    ''' </summary>
    Public ICO As String

    ''' <summary>
    ''' Cenova hladina odberatela / jednotlivca
    ''' </summary>
    Public Hladina As eAkaCenaOP

    ''' <summary>
    ''' Zlava odberatela alebo jednotlivca v percenach
    ''' </summary>
    Public Zlava As Decimal

    ''' <summary>
    ''' Two instances count as equal when they are the same reference or have the same Oid. ICO,
    ''' Hladina and Zlava are ignored.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
      Return MyBase.Equals(obj) OrElse Me.Oid = CType(obj, clsOrganizacia).Oid
    End Function

    ''' <summary>
    ''' The hash is taken only from Oid, which matches both Equals overloads. As a result, records
    ''' with the same Oid collapse into one key in hash-based collections.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer
      Dim hash As Integer = Me.Oid.GetHashCode
      Return hash
    End Function

    ''' <summary>
    ''' The typed comparison uses only Oid, the same rule as the Object overload.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As clsOrganizacia) As Boolean Implements IEquatable(Of clsOrganizacia).Equals
      Return Me.Oid = other.Oid
    End Function
  End Class

#End Region

#End Region

#Region "Ceny karty"

  Partial Public Class clsCenyStav

    ''' <summary>
    ''' Karta may be Nothing; in that case the catalog's price parameters and VAT rate are used for
    ''' every customer.
    ''' </summary>
    Public ReadOnly Karta As tKarta
    Private ReadOnly WebZaznam As tWebObchod
    Private ReadOnly Katalog As tKatalog

    Public Stav As Decimal
    Public Disponibilny As Decimal

    Public CenaBezDph1 As Decimal
    Public CenaBezDph2 As Decimal
    Public CenaBezDph3 As Decimal
    Public CenaBezDph4 As Decimal
    Public CenaBezDph5 As Decimal
    Public CenaBezDph6 As Decimal
    Public CenaBezDph7 As Decimal
    Public CenaBezDph8 As Decimal

    Public CenaDph1 As Decimal
    Public CenaDph2 As Decimal
    Public CenaDph3 As Decimal
    Public CenaDph4 As Decimal
    Public CenaDph5 As Decimal
    Public CenaDph6 As Decimal
    Public CenaDph7 As Decimal
    Public CenaDph8 As Decimal

    Public KomponentyCisla As List(Of String)

    ''' <summary>
    ''' Aktualne ceny karty pre konkretneho zakaznika, ak je IC na klientovi vyplnene
    ''' </summary>
    Public ReadOnly Property OdberateliaCeny As List(Of clsOdberatelCena)
      Get
        ' Odstanovenie aktualnu cenovu hladinu katalogu
        Dim DaHladina As eCenoveHladiny = Katalog.ParametrePreCeny.CenovaHladina
        ' Odstanovenie aktualnu cenovu hladinu karty
        Dim KaHladina As eCenoveHladiny = CType(1, eCenoveHladiny)
        ' Without a card the saved level defaults to 1, but it is only ever written back when a
        ' card exists.
        If Karta IsNot Nothing Then KaHladina = Karta.ParametrePreCeny.CenovaHladina

        ' Warehouse data is copied onto the card's price parameters before the loop. Unlike the
        ' level and organization, it is not reset afterwards.
        If Karta IsNot Nothing Then
          Karta.ParametrePreCeny.SkladNeviazany = Karta.Sklad.Neviazany
          Karta.ParametrePreCeny.OidSkladu = Karta.Sklad.Oid
        End If

        ' The VAT rate is chosen once and reused for all customers.
        Dim DphSadzba As VatRate = If(Karta IsNot Nothing, Karta.DajDphSadzba, Katalog.DphSadzba)

        Dim CenaBezDph As Decimal
        Dim CenaDph As Decimal

        Dim Odberatelia As New List(Of clsOdberatelCena)
        ' One result entry is produced per organization, in the order the list returns them.
        Dim Organizacie As List(Of clsOrganizacia) = DajZoznamZakaznikov()
        For Each Organizacia As clsOrganizacia In Organizacie
          ' Card parameters drive the price only when a card exists and its warehouse is
          ' Neviazany. A card in any other warehouse is priced through the catalog's parameters.
          If (Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany) Then
            Karta.ParametrePreCeny.OidOrganizacie = Organizacia.Oid
            Karta.ParametrePreCeny.CenovaHladina = Me.VratHladinu(Organizacia)

            ' When CenaVypocet is 0, NajlepsiaCena is treated as the net price and the gross is
            ' computed upward. Otherwise it is treated as gross and the net is derived downward.
            ' Any discount is applied before this step, so both values of the pair reflect it.
            If Karta.ParametrePreCeny.CenaVypocet = 0 Then
              CenaBezDph = Karta.NajlepsiaCena
              If WebZaznam.KartyExpCenyOdberatelZlavy Then
                CenaBezDph = DajNajlepsiuCenuSoZlavou(CenaBezDph, Organizacia)
              End If
              ' The net and gross locals are declared outside the loop and are expected to be
              ' filled by this call for the current customer.
              PrepoctyOasis.VypocitajCenyZdola(CenaBezDph, CenaDph, DphSadzba, 0, 999, False)
            Else
              CenaDph = Karta.NajlepsiaCena
              If WebZaznam.KartyExpCenyOdberatelZlavy Then
                CenaDph = DajNajlepsiuCenuSoZlavou(CenaDph, Organizacia)
              End If
              PrepoctyOasis.VypocitajCenyZhora(CenaBezDph, CenaDph, DphSadzba, 10, 999, False)
            End If
          Else
            ' This branch mirrors the card branch, but it writes the organization and level onto
            ' the catalog's shared price parameters.
            Katalog.ParametrePreCeny.OidOrganizacie = Organizacia.Oid
            Katalog.ParametrePreCeny.CenovaHladina = Me.VratHladinu(Organizacia)

            If Katalog.ParametrePreCeny.CenaVypocet = 0 Then
              CenaBezDph = Katalog.NajlepsiaCena
              If WebZaznam.KartyExpCenyOdberatelZlavy Then
                CenaBezDph = DajNajlepsiuCenuSoZlavou(CenaBezDph, Organizacia)
              End If
              PrepoctyOasis.VypocitajCenyZdola(CenaBezDph, CenaDph, DphSadzba, 0, 999, False)
            Else
              CenaDph = Katalog.NajlepsiaCena
              If WebZaznam.KartyExpCenyOdberatelZlavy Then
                CenaDph = DajNajlepsiuCenuSoZlavou(CenaDph, Organizacia)
              End If
              PrepoctyOasis.VypocitajCenyZhora(CenaBezDph, CenaDph, DphSadzba, 10, 999, False)
            End If
          End If

          ' Each entry pairs the customer's Oid and ICO with the prices computed for that customer
          ' in this iteration.
          Odberatelia.Add(New clsCenyStav.clsOdberatelCena With {
            .Oid = Organizacia.Oid,
            .ICO = Organizacia.ICO,
            .CenaDPH = CenaDph,
            .CenaBezDPH = CenaBezDph
          })
        Next

        'Nastavenie povodnych hodnot
        Katalog.ParametrePreCeny.CenovaHladina = DaHladina
        ' The organization is reset to Nothing rather than to its earlier value. Any organization
        ' set before this property was read is therefore lost.
        Katalog.ParametrePreCeny.OidOrganizacie = Nothing
        If (Karta IsNot Nothing) Then
          Karta.ParametrePreCeny.CenovaHladina = KaHladina
          Karta.ParametrePreCeny.OidOrganizacie = Nothing
        End If

        Return Odberatelia
      End Get
    End Property

    ''' <summary>
    ''' Collects candidate prices: the incoming price, the price after the goods-group discount, and
    ''' the price after the customer discount. It returns the smallest. The customer discount is
    ''' applied on top of the group-discounted price, so the two stack. For example, with candidates
    ''' 100, 90 and 85.5, Min returns 85.5. A negative discount that raises the price cannot win,
    ''' because the original price is always in the list.
    ''' </summary>
    Private Function DajNajlepsiuCenuSoZlavou(pCena As Decimal, pOrganizacia As clsOrganizacia) As Decimal
      Dim MaskaCeny As Integer = 6

      Dim Ceny As New List(Of Decimal)
      Dim NajlepsiaCena As Decimal = pCena

      ' The global settings are reached by casting the catalog's unit of work. If the unit of work
      ' is another type, the cast throws.
      Dim NastavenieGl As tNastaveniaOasisGlobal = CType(CType(Katalog.Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
      Ceny.Add(pCena)

      If NastavenieGl.TovarovoOdberatelNaPolozku AndAlso Katalog.KartaSkupina IsNot Nothing Then
        ' Takes the first discount row for this catalog's card group and this organization. When
        ' no row exists, FirstOrDefault yields 0.
        Dim Zlava As Decimal = (
          From Z In New XPQuery(Of tTovarOdberatelZlava)(CType(Katalog.Uow, Session))
          Where Z.KartaSkupina.Oid = Katalog.KartaSkupina.Oid And Z.Organizacia.Oid = pOrganizacia.Oid
          Select ZlavaZ = Z.Zlava).FirstOrDefault

        ' A zero discount adds no candidate, so only the base price remains from this step.
        If Zlava <> 0 Then
          NajlepsiaCena = PrepoctyOasis.VypocitajZlavuNaCene(NajlepsiaCena, Zlava, MaskaCeny)
          Ceny.Add(NajlepsiaCena)
        End If
      End If

      ' The customer's own discount counts only when per-document customer discounts are enabled
      ' and are applied automatically.
      If NastavenieGl.OdberatelskaZlavaNaDoklad AndAlso NastavenieGl.UplatnenieOdbZlavy = eUplatnenieOdberZlavy.Zlava_automaticky Then
        NajlepsiaCena = PrepoctyOasis.VypocitajZlavuNaCene(NajlepsiaCena, pOrganizacia.Zlava, MaskaCeny)
        Ceny.Add(NajlepsiaCena)
      End If


      ' Ceny always holds at least the original price, so Min never runs on an empty list.
      Return Ceny.Min
    End Function

    ''' <summary>
    ''' Vracia cenovu hladinu
    ''' </summary>
    Private Function VratHladinu(pOrganizacia As clsOrganizacia) As eCenoveHladiny
      ' A level outside 1 to 8, such as an unset 0, falls back to the web record's KartyExpCena.
      If pOrganizacia.Hladina < 1 Or 8 < pOrganizacia.Hladina Then Return WebZaznam.KartyExpCena
      Return pOrganizacia.Hladina

    End Function

  End Class

#End Region

#End Region


End Class
