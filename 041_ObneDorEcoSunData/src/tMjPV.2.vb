' Persistent XPO entities for units of measure. tMJ is the list of unit codes. tMjPV attaches an
' extra unit to one catalog item and states how many of a reference unit it equals and how prices
' in that unit are derived. Quantity conversion starts in PrepocetMJ, which applies the row's own
' factor. PrepocitajMJ chains that through the catalog's row for the reference unit, and
' DajCenuMJ, PrepocitajCenu, PrepocitajMjDajString and KonstantaCelkom all build on the result.
' Pricing then adds markup, rounding, a fixed price or VAT conversion on top of the quantity
' factor.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' An additional unit for one Katalog item, defined as Konstanta times or divided by ReferencnaMJ,
''' together with its pricing rules. The constructor registers a tMjPVValidator for every instance.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Ďalšia MJ", "Ďalšie MJ")>
Public Class tMjPV
    Inherits XpoEcoSunRocna

    'Vlastný objekt na EditReps a ako DbObj prevodov
    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tMjPVValidator))
    End Sub

    ''' <summary>
    ''' Evaluated by XPO from stored fields. When ReferencnaMJ is null, the catalog's base unit code
    ''' is used. A Funkcia of 1 gives " x " and anything else gives " / ". Example: MJ "BAL", no
    ''' reference unit, catalog unit "KS", Funkcia 1 and Konstanta 12 give "BAL = KS x 12".
    ''' </summary>
    <PersistentAlias("MJ.Kod+' = '+iif(isnull(ReferencnaMJ),Katalog.MJ.Kod,ReferencnaMJ.Kod)+iif(Funkcia=1,' x ',' / ')+ToStr(Konstanta)")>
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "DefiniciaMJ", "Definícia MJ")>
    <ShowInGrid>
    Public ReadOnly Property DefiniciaMJ() As String
        Get
            Return EvaluateAlias("DefiniciaMJ")
        End Get
    End Property

    ''' <summary>
    ''' Chooses the branch taken in DajCenuMJ and PrepocitajCenu: coefficient with markup, fixed
    ''' PredajnaCena or price level. Any other value only converts by the unit factor.
    ''' </summary>
    Dim _vypocetCeny As eVypocetCenyMJPV
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "VypocetCeny", "Výpočet ceny")>
    Public Property VypocetCeny() As eVypocetCenyMJPV
        Get
            Return _vypocetCeny
        End Get
        Set(ByVal value As eVypocetCenyMJPV)
            SetPropertyValue("VypocetCeny", _vypocetCeny, value)
        End Set
    End Property

    ''' <summary>
    ''' Percentage markup applied as (1 + Prirazka / 100), so 20 multiplies by 1.2. It is used only
    ''' in the PrepočetKoeficient branch.
    ''' </summary>
    Dim _prirazka As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Prirazka", "Prirážka")>
    Public Property Prirazka() As Decimal
        Get
            Return _prirazka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Prirazka", _prirazka, value)
        End Set
    End Property

    ''' <summary>
    ''' Read only by ZaokruhliCenuMJPV. That runs only after the markup in the PrepočetKoeficient
    ''' branch.
    ''' </summary>
    Dim _zaokruhlenie As eZaokruhlenieCenyMJPV
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Zaokruhlenie", "Zaokrúhlenie")>
    Public Property Zaokruhlenie() As eZaokruhlenieCenyMJPV
        Get
            Return _zaokruhlenie
        End Get
        Set(ByVal value As eZaokruhlenieCenyMJPV)
            SetPropertyValue("Zaokruhlenie", _zaokruhlenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Returned or converted in the PevnáCena branch. PrepocitajCenu can write a VAT-converted
    ''' value back into this property.
    ''' </summary>
    Dim _predajnaCena As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "PredajnaCena", "Predajná cena")>
    Public Property PredajnaCena() As Decimal
        Get
            Return _predajnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PredajnaCena", _predajnaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' States whether PredajnaCena includes VAT. PrepocitajCenu compares it with the requested
    ''' direction to decide whether PredajnaCena can be returned as is.
    ''' </summary>
    Dim _typCeny As eTypCenyMJPV
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "TypCeny", "Typ ceny")>
    Public Property TypCeny() As eTypCenyMJPV
        Get
            Return _typCeny
        End Get
        Set(ByVal value As eTypCenyMJPV)
            SetPropertyValue("TypCeny", _typCeny, value)
        End Set
    End Property

    Dim _CenaNakupBezDph As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "CenaNakupBezDph", "Posl.cena nákupná")>
    Public Property CenaNakupBezDph() As Decimal
        Get
            Return _CenaNakupBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaNakupBezDph", _CenaNakupBezDph, value)
        End Set
    End Property

    Dim _CenaNakupSDph As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "CenaNakupSDph", "Posl.cena nákupná s DPH")>
    Public Property CenaNakupSDph() As Decimal
        Get
            Return _CenaNakupSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaNakupSDph", _CenaNakupSDph, value)
        End Set
    End Property

    ''' <summary>
    ''' In DajCenuMJ, both Balenie and MJ trigger unit conversion. In PrepocitajCenu, only Balenie
    ''' does, and there the conversion is reversed.
    ''' </summary>
    Dim _typ As eTypMJ
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ() As eTypMJ
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypMJ)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    Dim _uplatnitNa As eUplatnitMJ
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "UplatnitNa", "Uplatniť na")>
    Public Property UplatnitNa() As eUplatnitMJ
        Get
            Return _uplatnitNa
        End Get
        Set(ByVal value As eUplatnitMJ)
            SetPropertyValue("UplatnitNa", _uplatnitNa, value)
        End Set
    End Property

    Dim _mJ As tMJ
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "MJ", "MJ")>
    Public Property MJ() As tMJ
        Get
            Return _mJ
        End Get
        Set(ByVal value As tMJ)
            SetPropertyValue("MJ", _mJ, value)
        End Set
    End Property

    ''' <summary>
    ''' The unit Konstanta refers to. PrepocitajMJ compares it by reference with Katalog.MJ, so it
    ''' must be the same loaded object for the one-step shortcut to apply.
    ''' </summary>
    Dim _referencnaMJ As tMJ
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "ReferencnaMJ", "Referenčná MJ")>
    Public Property ReferencnaMJ() As tMJ
        Get
            Return _referencnaMJ
        End Get
        Set(ByVal value As tMJ)
            SetPropertyValue("ReferencnaMJ", _referencnaMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' With Krát, PrepocetMJ multiplies going forward and divides in reverse. Any other value does
    ''' the opposite.
    ''' </summary>
    Dim _funkcia As eFunkciaMJ
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Funkcia", "Funkcia")>
    Public Property Funkcia() As eFunkciaMJ
        Get
            Return _funkcia
        End Get
        Set(ByVal value As eFunkciaMJ)
            SetPropertyValue("Funkcia", _funkcia, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 for new rows. Any division branch of PrepocetMJ then throws
    ''' DivideByZeroException until a nonzero value is set.
    ''' </summary>
    Dim _konstanta As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Konstanta", "Konštanta")>
    Public Property Konstanta() As Decimal
        Get
            Return _konstanta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Konstanta", _konstanta, value)
        End Set
    End Property

    Dim _ean As String
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "EAN", "EAN")>
    Public Property Ean() As String
        Get
            Return _ean
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Ean", _ean, value)
        End Set
    End Property

    Dim _zadavatObeMJ As Boolean
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "ZadavatObeMJ", "Zadávať obe MJ")>
    Public Property ZadavatObeMJ() As Boolean
        Get
            Return _zadavatObeMJ
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZadavatObeMJ", _zadavatObeMJ, value)
        End Set
    End Property

    Dim _exportNaEshop As Boolean
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "ExportNaEshop", "Export na webový obchod")>
    Public Property ExportNaEshop() As Boolean
        Get
            Return _exportNaEshop
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ExportNaEshop", _exportNaEshop, value)
        End Set
    End Property

    Dim _katalog As tKatalog
    ''' <summary>
    ''' Indexed because rows are looked up by their catalog item.
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue("Katalog", _katalog, value)
        End Set
    End Property

    Dim _obal As tKatalog
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Obal", "Obal")>
    Public Property Obal() As tKatalog
        Get
            Return _obal
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue("Obal", _obal, value)
        End Set
    End Property

    Dim _objem As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Objem", "Objem")>
    Public Property Objem() As Decimal
        Get
            Return _objem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Objem", _objem, value)
        End Set
    End Property

    Dim _hmotnost As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Hmotnost", "Hmotnosť")>
    Public Property Hmotnost() As Decimal
        Get
            Return _hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Hmotnost", _hmotnost, value)
        End Set
    End Property

    Dim _plocha As Decimal
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "Plocha", "Plocha")>
    Public Property Plocha() As Decimal
        Get
            Return _plocha
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Plocha", _plocha, value)
        End Set
    End Property

    Dim _CenovaHladina As eCenoveHladiny
    <DXDisplayName(GetType(tMjPV), "EcoSunDataRes", "CenovaHladina", "Cenová hladina")>
    <ShowInGrid>
    Public Property CenovaHladina() As eCenoveHladiny
        Get
            Return _CenovaHladina
        End Get
        Set(ByVal value As eCenoveHladiny)
            SetPropertyValue("CenovaHladina", _CenovaHladina, value)
        End Set
    End Property


    ''' <summary>
    ''' Uses the evaluated DefiniciaMJ text, so log entries show the conversion rule, not an
    ''' identifier.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return DefiniciaMJ
        End Get
    End Property


    Dim _mJPreTlacStitkov As tMJ
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MJPreTlacStitkov", "MJ pre tlač štítkov")>
    Public Property MJPreTlacStitkov() As tMJ
        Get
            Return _mJPreTlacStitkov
        End Get
        Set(ByVal value As tMJ)
            SetPropertyValue("MJPreTlacStitkov", _mJPreTlacStitkov, value)
        End Set
    End Property

    Dim _PocetJednPreTlacStitkov As Decimal
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PocetJednPreTlacStitkov", "Počet jedn.pre tlač štítkov")>
    Public Property PocetJednPreTlacStitkov() As Decimal
        Get
            Return _PocetJednPreTlacStitkov
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PocetJednPreTlacStitkov", _PocetJednPreTlacStitkov, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated, so the packaging material rows are saved and deleted together with this unit
    ''' row.
    ''' </summary>
    <Association("MJPV-ObaloveMaterialy", GetType(tObalovyMaterialKatalog))>
    <Aggregated()>
    Public ReadOnly Property ObaloveMaterialy As XPCollectionSun
        Get
            Return GetCollection("ObaloveMaterialy")
        End Get
    End Property

    ' Vlastná inicializácia
    ''' <summary>
    ''' Predvolené hodnoty nových objektov
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        ' XPO calls this only for newly created objects, so loaded rows keep their stored Typ and
        ' Funkcia.
        MyBase.AfterConstruction()
        Typ = eTypMJ.MJ
        Funkcia = eFunkciaMJ.Krát
    End Sub

    'Prevod ceny podla definicie merna jednotka
    Public Function DajCenuMJ(ByVal Cena As Decimal, Optional ByVal Reverzne As Boolean = False) As Decimal
        ' The result is preassigned to Cena and the If has no Else, so a reverse call returns the
        ' input price unchanged. Example: with Cena 10, Prirazka 20, Typ MJ, Krát 6 and a
        ' reference unit equal to the catalog unit, the PrepočetKoeficient branch gives 10 * 1.2 =
        ' 12, then 12 * 6 = 72, then rounding.
        Dim c As Decimal = Cena
        DajCenuMJ = c
        If Reverzne = False Then
            Select Case VypocetCeny
                Case eVypocetCenyMJPV.PrepočetKoeficient
                    c = (1 + Prirazka / 100) * c
                    If Typ = eTypMJ.Balenie Or Typ = eTypMJ.MJ Then
                        c = PrepocitajMJ(c)
                    End If
                    c = ZaokruhliCenuMJPV(c)
                    Return c
                Case eVypocetCenyMJPV.PevnáCena
                    Return PredajnaCena
                Case Else
                    If Typ = eTypMJ.Balenie Or Typ = eTypMJ.MJ Then
                        c = PrepocitajMJ(c)
                    End If
                    Return c
            End Select
        End If
    End Function
    ''' <summary>
    ''' Converts a price to this unit for a document line. It first converts by the unit factor
    ''' (forward or reverse), then applies VAT in the direction given by ako using the line's VAT
    ''' rate, and finally applies the markup or fixed-price rules when not reversed.
    ''' </summary>
    Public Function PrepocitajCenu(Cena As Decimal, pol As tPol, ako As eDphVypocet, Optional Reverzne As Boolean = False) As Decimal
        ' For a sale shop document where the price comes from a price level, the input price
        ' is returned unconverted. When DokladFenrevelShop is Nothing, the condition is not true
        ' and the conversion goes on.
        If pol.DokladFenrevelShop?.TpohPredaj And VypocetCeny = eVypocetCenyMJPV.CenováHladina Then
            Return Cena
        End If
        Dim ret As Decimal
        Dim c2 As Decimal
        c2 = PrepocitajMJ(Cena, Reverzne)
        ret = 0
        ' Each ako value hands c2 and ret to a different PrepoctyOasis helper, with no rounding
        ' and the line's VAT rate. Any other ako copies c2 to ret untouched.
        If ako = eDphVypocet.Zdola Then
            PrepoctyOasis.VypocitajCenyZhora(ret, c2, pol.DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.Bez_zaokruhlenia, False)
        ElseIf ako = eDphVypocet.Zhora Then
            PrepoctyOasis.VypocitajCenyZdola(c2, ret, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Bez_zaokruhlenia, False)
        Else
            ret = c2
        End If


        ' Reverse calls skip markup and fixed prices and return the VAT-adjusted converted price
        ' at the end.
        If Reverzne = False Then
            Select Case VypocetCeny
                Case eVypocetCenyMJPV.PrepočetKoeficient
                    ret = (1 + Prirazka / 100) * ret
                    ' Here only Balenie is converted again, and in reverse, after the forward
                    ' conversion above. This differs from DajCenuMJ, which also converts Typ MJ.
                    If Typ = eTypMJ.Balenie Then
                        ret = PrepocitajMJ(ret, True)
                    End If
                    ret = ZaokruhliCenuMJPV(ret)
                    Return ret
                Case eVypocetCenyMJPV.PevnáCena
                    If Typ = eTypMJ.Balenie Then
                        ret = PrepocitajMJ(PredajnaCena, True)
                        Return ret
                    End If

                    ' PredajnaCena is returned unchanged when its VAT basis already matches the
                    ' output: with VAT for Zhora, without VAT for the other directions.
                    If (ako = eDphVypocet.Zhora And TypCeny = eTypCenyMJPV.SDPH) _
                    Or (ako <> eDphVypocet.Zhora And TypCeny = eTypCenyMJPV.BezDPH) Then
                        Return PredajnaCena
                    End If

                    If ako = eDphVypocet.Zhora And TypCeny = eTypCenyMJPV.BezDPH Then
                        ' The helper works on a local copy, and the copy is then assigned back.
                        ' That runs SetPropertyValue, so a price lookup can modify this persistent
                        ' object.
                        Dim DeviznaTemp As Decimal = PredajnaCena
                        PrepoctyOasis.VypocitajCenyZdola(DeviznaTemp, ret, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Bez_zaokruhlenia, False)
                        PredajnaCena = DeviznaTemp
                    Else
                        Dim DeviznaTemp As Decimal = PredajnaCena
                        PrepoctyOasis.VypocitajCenyZhora(ret, DeviznaTemp, pol.DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.Bez_zaokruhlenia, False)
                        PredajnaCena = DeviznaTemp
                    End If

                    Return ret
            End Select
        End If


        ' Reached for reverse calls and for VypocetCeny values with no case above, including
        ' CenováHladina outside a shop sale.
        Return ret
    End Function
    ''' <summary>
    ''' Math.Round uses banker's rounding by default. For Celé, 2.5 becomes 2 and 3.5 becomes 4.
    ''' Modes with no case here return the price unrounded.
    ''' </summary>
    Private Function ZaokruhliCenuMJPV(ByVal cena As Decimal) As Decimal
        Select Case Zaokruhlenie
            Case eZaokruhlenieCenyMJPV.Celé
                cena = Math.Round(cena, 0)
            Case eZaokruhlenieCenyMJPV.CeléNahor
                cena = Matematicke.RoundUp(cena, 0)
            Case eZaokruhlenieCenyMJPV.CeléNadol
                cena = Matematicke.RoundDown(cena, 0)
            Case eZaokruhlenieCenyMJPV.Desatiny
                cena = Math.Round(cena, 1)
            Case eZaokruhlenieCenyMJPV.DesatinyNahor
                cena = Matematicke.RoundUp(cena, 1)
            Case eZaokruhlenieCenyMJPV.DesatinyNadol
                cena = Matematicke.RoundDown(cena, 1)
            Case eZaokruhlenieCenyMJPV.Stotiny
                cena = Math.Round(cena, 2)
            Case eZaokruhlenieCenyMJPV.Tisíciny
                cena = Math.Round(cena, 3)
        End Select
        Return cena
    End Function
    'Prevod mnozstva na referencnu mernu jednotku a potom na zintateliu mernu jednotku. 
    Public Function PrepocitajMJ(ByVal PocetMJPV As Decimal, Optional ByVal Reverzne As Boolean = False) As Decimal

        ' Applies this row's own factor first. Example: pallet = 10 cartons, carton = 12 pieces,
        ' catalog unit pieces. A call on the pallet row with 1 gives 10, and the carton row then
        ' gives 120.
        Dim _pocet As Decimal = PrepocetMJ(PocetMJPV, Reverzne)

        If ReferencnaMJ Is Katalog.MJ Then
            Return _pocet
        End If
        'Skusam ci mam pre tento katalog a ReferencnuMJ definovanu ZintMJ
        Dim _zakaldnaMjPV As tMjPV
        ' Only one further step is taken. If the reference unit's own row refers to yet another
        ' unit, that second factor is not applied.
        _zakaldnaMjPV = Katalog.VsetkyMJ.NajdiObjekt(CriteriaOperator.Parse("MJ=?", ReferencnaMJ))
        ' If the catalog has no row for the reference unit, the result stays in the reference
        ' unit.
        If _zakaldnaMjPV Is Nothing Then
            Return _pocet
        Else
            Return _zakaldnaMjPV.PrepocetMJ(_pocet, Reverzne)
        End If
    End Function
    ''' <summary>
    ''' True converts in reverse and False converts forward. Default skips conversion and labels the
    ''' raw amount with the catalog's base unit. Converted amounts are rounded to 4 decimals and
    ''' labelled with this row's MJ code in either direction.
    ''' </summary>
    Public Function PrepocitajMjDajString(ByVal PocetMJPV As Decimal, Optional ByVal Ako As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.False) As String
        Dim Reverzne As Boolean
        Select Case Ako
            Case DevExpress.Utils.DefaultBoolean.True
                Reverzne = True
            Case DevExpress.Utils.DefaultBoolean.False
                Reverzne = False
            Case DevExpress.Utils.DefaultBoolean.Default
                Return PocetMJPV.ToString + " " + Katalog.MJ.Kod
        End Select
        Dim _string As String = Math.Round(Me.PrepocitajMJ(PocetMJPV, Reverzne), 4).ToString
        Dim _str As String = _string + " " + Me.MJ.Kod
        Return _str
    End Function
    ''' <summary>
    ''' A single-step conversion by Konstanta with no rounding. With Krát and 12, forward 3 gives 36
    ''' and reverse 36 gives 3. With the other function, forward 36 gives 3.
    ''' </summary>
    Public Function PrepocetMJ(ByVal PocetMJPV As Decimal, Optional ByVal Reverzne As Boolean = False) As Decimal
        If Reverzne Then
            If Funkcia = eFunkciaMJ.Krát Then
                Return PocetMJPV / Konstanta
            Else
                Return PocetMJPV * Konstanta
            End If
        Else
            If Funkcia = eFunkciaMJ.Krát Then
                Return PocetMJPV * Konstanta
            Else
                Return PocetMJPV / Konstanta
            End If
        End If
    End Function


    'Keď zintateľná MJ má desatinnú konštantu, vráti konštantu, ked referencna, vráti 1
    'Výsledok bude zaokruhlenie
    Public ReadOnly Property KonstantaCelkom() As Decimal
        Get
            ' The factor for one unit of this row, after the reference chain in PrepocitajMJ.
            Dim KonstantaMjPv As Decimal = PrepocitajMJ(1, False)

            ' Decimal.GetBits element 3 holds the scale in bits 16 to 23, and on little-endian
            ' platforms byte 2 of that integer is the scale. So pom counts the stored decimal
            ' places. A divide by 3 gives 0.333… with scale 28, which is rounded to 0.33333.
            Dim pom As Int32 = BitConverter.GetBytes(Decimal.GetBits(KonstantaMjPv)(3))(2)
            If pom > 5 Then
                KonstantaMjPv = Math.Round(KonstantaMjPv, 5)
            End If


            ' A factor of 0, for example before Konstanta is set on the Krát path, is reported as
            ' 1 so callers never multiply by zero.
            If KonstantaMjPv = 0 Then
                Return 1
            Else
                Return KonstantaMjPv
            End If
        End Get
    End Property

End Class

''' <summary>
''' List of unit codes referenced by tMjPV and catalog items. The constructor registers a
''' tMJValidator, and LogString shows Nazov.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulkyAttribute("Merná jednotka", "Merné jednotky")>
<ZachovatPriCisteniAttribute(eZachovat.Datum)>
Public Class tMJ
    Inherits XpoEcoSun

    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tMJValidator))
    End Sub

    ''' <summary>
    ''' Size(8) limits the stored column to 8 characters, as it does for the Peppol and language
    ''' codes below.
    ''' </summary>
    Private _Kod As String
    <DevExpress.Xpo.DisplayName("Kód")>
    <Size(8)>
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue("Kod", _Kod, value)
        End Set
    End Property

    Private _pepppolKod As String
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "PepppolKod", "Peppol")>
    <System.ComponentModel.Description("Voliteľný kód mernej jednotky Peppol pre presné párovanie pri importe a exporte eFaktúr.")>
    <Size(8)>
    Public Property PepppolKod() As String
        Get
            Return _pepppolKod
        End Get
        Set(value As String)
            SetPropertyValue("PepppolKod", _pepppolKod, value)
        End Set
    End Property

    Private _KodJazyk2 As String
    <DevExpress.Xpo.DisplayName("Kód (jazyk 2)")>
    <Size(8)>
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "KodJazyk2", "Kód (jazyk 2)")>
    Public Property KodJazyk2() As String
        Get
            Return _KodJazyk2
        End Get
        Set(value As String)
            SetPropertyValue("KodJazyk2", _KodJazyk2, value)
        End Set
    End Property

    Private _KodJazyk3 As String
    <DevExpress.Xpo.DisplayName("Kód (jazyk 3)")>
    <Size(8)>
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "KodJazyk3", "Kód (jazyk 3)")>
    Public Property KodJazyk3() As String
        Get
            Return _KodJazyk3
        End Get
        Set(value As String)
            SetPropertyValue("KodJazyk3", _KodJazyk3, value)
        End Set
    End Property

    Private _KodJazyk4 As String
    <DevExpress.Xpo.DisplayName("Kód (jazyk 4)")>
    <Size(8)>
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "KodJazyk4", "Kód (jazyk 4)")>
    Public Property KodJazyk4() As String
        Get
            Return _KodJazyk4
        End Get
        Set(value As String)
            SetPropertyValue("KodJazyk4", _KodJazyk4, value)
        End Set
    End Property

    Dim _nazov As String
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _koeficientPreTlacStitkov As Decimal
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "KoeficientPreTlacStitkov", "Koeficient pre tlač štítkov")>
    Public Property KoeficientPreTlacStitkov() As Decimal
        Get
            Return _koeficientPreTlacStitkov
        End Get
        Set(value As Decimal)
            SetPropertyValue("KoeficientPreTlacStitkov", _koeficientPreTlacStitkov, value)
        End Set
    End Property

    Dim _nedelitelna As Boolean
    <DXDisplayName(GetType(tMJ), "EcoSunDataRes", "Nedelitelna", "Nedeliteľná MJ")>
    Public Property Nedelitelna() As Boolean
        Get
            Return _nedelitelna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Nedelitelna", _nedelitelna, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    Public Overloads Shared Function Najdi(pUow As UnitOfWorkEcoSun, pKod As String) As tMJ
        ' Exact match on Kod within the given unit of work. It returns Nothing when no row
        ' matches, and the first row found when codes repeat.
        Return (From mj As tMJ In New XPQuery(Of tMJ)(pUow) Where mj.Kod = pKod).FirstOrDefault
    End Function

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The field helper is created on first access and shared by all callers afterwards.
            If System.Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Supplies typed OperandProperty objects for building criteria. GetNestedName prefixes the
    ''' property path when the class is created with a property name, so nested references such as
    ''' Katalog.MJ.Kod can be built.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Kod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kod"))
            End Get
        End Property
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
    End Class

End Class
