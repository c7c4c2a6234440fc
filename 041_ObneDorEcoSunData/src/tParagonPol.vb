' Models one persistent line of a shop receipt (tParagon), joined to it through the
' Paragon-Polozka association, with its item identity, quantities, prices and return references.
' Margin figures come from XPO persistent aliases over the average stock price, and are then
' reduced in memory by this line's share of the receipt's individual discount. OnChanged is the
' hub: quantity and price edits adapt the purchase selection through NakupySluzba, flag the owning
' receipt as modified, make it recalculate and round prices. PrepocetMJ rounds both quantities and
' puts back a unit price saved earlier by ZalohaCenaMJ. Shared RovnajuSaPolozky decides whether
' two distinct lines may be merged.
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


''' <summary>
''' Dôvod vzniku Paragon_pol:
''' Obchodný pohyb nákupu zákazníka alebo výdaja tovaru zo skladu
''' </summary>
''' <remarks>
''' Z tohto dôvodu vznikajú činnosti:
''' Naskladnenie na PO         
''' Vyskladnenie zo SK
''' </remarks>
<Aplikacia(eAplikaciaTyp.eShopFS)>
<NazovTabulky("Položka paragonu", "Položky paragonu")>
Public Class tParagonPol
    Inherits tPol

    ''' <summary>
    ''' Holds the receipt this line belonged to. OnDeleting captures it before anything else, so
    ''' code in the assembly can still reach that receipt once the line is removed.
    ''' </summary>
    <NonPersistent>
    Friend NakupyParagonPredVymazom As tParagon

    <NonPersistent>
    Private menimMnozstvoCezOnchanged As Boolean

    ''' <summary>
    ''' Re-entrancy guard for OnChanged. ZaokruhliCenu assigns CenaDph and CenaBezDph, which raise
    ''' OnChanged again, and this flag stops the nested call from rounding a second time.
    ''' </summary>
    <NonPersistent>
    Private menimCenuCezOnchanged As Boolean


#Region " Nákupy "

    Private _VyberNakupov As List(Of NakupnyVyber)
    ''' <summary>
    ''' Not stored and not copied with the line. OnChanged asks NakupySluzba to adapt the selection
    ''' only when it is set, so Nothing means there is no purchase selection to keep in step with
    ''' the quantity.
    ''' </summary>
    <NonPersistent, Browsable(False), NekopirovatAttribute>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "VyberNakupov", "Výber nákupov")>
    Public Property VyberNakupov() As List(Of NakupnyVyber)
        Get
            Return Me._VyberNakupov
        End Get
        Set(ByVal Value As List(Of NakupnyVyber))
            ' SetPropertyValue raises OnChanged, so with purchases enabled, replacing the
            ' selection flags the receipt as modified.
            SetPropertyValue("VyberNakupov", _VyberNakupov, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unit price saved by ZalohaCenaMJ and written back by ObnovaCenaMJ after PrepocetMJ. 0 means
    ''' nothing is saved, so a saved price of exactly 0 is never restored.
    ''' </summary>
    Private ZalohovanaCenaMJ As Decimal

#End Region


#Region " Obaly "

    ''' <summary>
    ''' The cast accepts only tParagonPol; any other tPol subtype raises InvalidCastException, so a
    ''' packaging line is always a receipt line.
    ''' </summary>
    Public Overrides Sub SetObalPolozkaBase(ByVal lObalPolozkaBase As tPol)
        Me.ObalPolozka = CType(lObalPolozkaBase, tParagonPol)
    End Sub
    Public Overrides ReadOnly Property ObalPolozkaBase() As tPol
        Get
            Return Me.ObalPolozka
        End Get
    End Property

    ''' <summary>
    ''' Receipt lines carry no FENREVEL document: the setter ignores its argument and the getter
    ''' always returns Nothing.
    ''' </summary>
    Public Overrides Sub SetDokladFenrevel(ByVal lDokladFenrevel As tDoklad)
    End Sub
    Public Overrides ReadOnly Property DokladFenrevel() As tDoklad
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Maps the shop document onto Paragon through SetDokladValue under the DokladFenrevelShop
    ''' name; an argument of another tDokladFenrevelShop type fails the cast.
    ''' </summary>
    Public Overrides Sub SetDokladFenrevelShop(ByVal lDokladFenrevelShop As tDokladFenrevelShop)
        Me.SetDokladValue(NameOf(DokladFenrevelShop), Me.Paragon, CType(lDokladFenrevelShop, tParagon))
    End Sub
    Public Overrides ReadOnly Property DokladFenrevelShop() As tDokladFenrevelShop
        Get
            Return Me.Paragon
        End Get
    End Property

#End Region


#Region " Porovnavaj polozky "

    ''' <summary>
    ''' Null-aware equality: two Nothings count as equal and a single Nothing as unequal; otherwise
    ''' the first object's Equals decides.
    ''' </summary>
    Private Shared Function RovnajuSa(ByVal Objekt1 As Object, ByVal Objekt2 As Object) As Boolean

        If Objekt1 Is Nothing And Objekt2 Is Nothing Then
            Return True
        ElseIf Objekt1 IsNot Nothing And Objekt2 IsNot Nothing Then
            Return Objekt1.Equals(Objekt2)
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Decides whether two different lines may be merged. The same line, or two that Equals reports
    ''' equal, gives False, so a line never merges with itself. First, type, stock card, number,
    ''' name, both units, VAT rate and gross price must all match. With KumulovatStorno the type is
    ''' left out of a second test, so, for example, a Normalna and a Storno line of the same card at
    ''' the same price still match.
    ''' </summary>
    Public Shared Function RovnajuSaPolozky(ByVal Polozka1 As tParagonPol, ByVal Polozka2 As tParagonPol, ByVal KumulovatStorno As Boolean) As Boolean

        Dim KumulacePodlaEkvCeny As Boolean = False

        If RovnajuSa(Polozka1, Polozka2) Then
            Return False
        End If

        If RovnajuSa(Polozka1.TypPolozky, Polozka2.TypPolozky) And _
           RovnajuSa(Polozka1.SkladKarta, Polozka2.SkladKarta) And _
           RovnajuSa(Polozka1.CisloPolozky, Polozka2.CisloPolozky) And _
           RovnajuSa(Polozka1.NazovPolozky, Polozka2.NazovPolozky) And _
           RovnajuSa(Polozka1.MJ, Polozka2.MJ) And _
           RovnajuSa(Polozka1.MJPV, Polozka2.MJPV) And _
           RovnajuSa(Polozka1.DphSadzba, Polozka2.DphSadzba) And _
           RovnajuSa(Polozka1.CenaDph, Polozka2.CenaDph) Then

            KumulacePodlaEkvCeny = True

        End If

        If Not KumulacePodlaEkvCeny AndAlso _
           KumulovatStorno Then

            If RovnajuSa(Polozka1.SkladKarta, Polozka2.SkladKarta) And _
               RovnajuSa(Polozka1.CisloPolozky, Polozka2.CisloPolozky) And _
               RovnajuSa(Polozka1.NazovPolozky, Polozka2.NazovPolozky) And _
               RovnajuSa(Polozka1.MJ, Polozka2.MJ) And _
               RovnajuSa(Polozka1.MJPV, Polozka2.MJPV) And _
               RovnajuSa(Polozka1.DphSadzba, Polozka2.DphSadzba) And _
               RovnajuSa(Polozka1.CenaDph, Polozka2.CenaDph) Then

                KumulacePodlaEkvCeny = True

            End If
        End If

        Return KumulacePodlaEkvCeny

    End Function

#End Region


#Region " PolozkaCPCD "

    Private _ObalPolozka As tParagonPol

    ''' <summary>
    ''' Packaging line tied to this line; SetObalPolozkaBase and ObalPolozkaBase route the base
    ''' class's generic access through this property.
    ''' </summary>
    <DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "ObalPolozka", "Obal.položka")>
    <ClearReference>
    Public Property ObalPolozka() As tParagonPol
        Set(ByVal Value As tParagonPol)
            SetPropertyValue(NameOf(ObalPolozka), Me._ObalPolozka, Value)
        End Set
        Get
            Return Me._ObalPolozka
        End Get
    End Property

#End Region


#Region " PriemernaCena"

    ''' <summary>
    ''' As an XPO alias it can be evaluated in queries as well as in memory through EvaluateAlias.
    ''' Without a stock card it is 0; otherwise the custom PriemCena function gets the receipt's
    ''' month period, the catalog item and its CenaPriem00 value.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,Custom('PriemCena',Paragon.ObdobieMesiac,SkladKarta.Katalog,SkladKarta.Katalog.CenaPriem00))")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "PriemernaCena", "Priem.cena")>
    Public ReadOnly Property PriemernaCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("PriemernaCena"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Average cost of the whole quantity: Vydaj_mj 3, Prijem_mj 0 and PriemernaCena 2.50 give
    ''' 7.50. Like PriemernaCena, it is 0 without a stock card.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,(Prijem_mj+Vydaj_mj)*PriemernaCena)")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "SpoluPriemCena", "Spolu priem.cena")>
    Public ReadOnly Property SpoluPriemCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluPriemCena"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Net line total rounded to 2 decimals minus the average cost. SpoluBezDPH 12.00 against
    ''' SpoluPriemCena 10.00 yields 2.00.
    ''' </summary>
    <PersistentAlias("Round(SpoluBezDPH, 2) - SpoluPriemCena")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "Marza", "Marža")>
    Public ReadOnly Property Marza() As Decimal
        Get
            Return CType(EvaluateAlias("Marza"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Net minus margin equals the cost, so this is margin over cost times 100: 2.00 / 10.00 * 100
    ''' = 20. A zero cost gives 0 instead of a division.
    ''' </summary>
    <PersistentAlias("iif((Round(SpoluBezDPH, 2) - Marza) / 100 <> 0, Marza / (Round(SpoluBezDPH, 2) - Marza) * 100, 0)")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "PercentoMarze", "Percento marže")>
    Public ReadOnly Property PercentoMarze() As Decimal
        Get
            Return CType(EvaluateAlias("PercentoMarze"), Decimal)
        End Get
    End Property

    <ShowInGrid()>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "MarzaPoZlave", "Marža po zľave")>
    Public ReadOnly Property MarzaPoZlave() As Decimal
        Get

            ' Starts from the plain margin. It subtracts this line's share of the receipt's
            ' individual discount only when a percentage discount is set, no total discount amount
            ' is set and SpoluDPH is nonzero; in every other case Marza is returned unchanged.
            Dim lMarzaPoZlave As Decimal = Me.Marza
            If Me.Paragon.ZlavaIndividualnaPerc <> 0 Then
                If Me.Paragon.ZlavaIndividualnaCelkom = 0 Then
                    If Not Me.SpoluDPH = 0 Then
                        ' Share = rounded SpoluBezDPH / SpoluDPH * ZlavaIndividualnaNarok. With
                        ' 10.00, 12.00 and a claim of 6.00, that takes 5.00 off the margin.
                        Dim lZlavaIndividualnaZaPolozku As Decimal = ((Math.Round(Me.SpoluBezDPH, 2, MidpointRounding.AwayFromZero) / Me.SpoluDPH) * Me.Paragon.ZlavaIndividualnaNarok)
                        lMarzaPoZlave = (Me.Marza - lZlavaIndividualnaZaPolozku)
                    End If
                End If
            End If

            Return lMarzaPoZlave

        End Get
    End Property

    <ShowInGrid()>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "PercentoMarzePoZlave", "Percento marže po zľave")>
    Public ReadOnly Property PercentoMarzePoZlave() As Decimal
        Get

            ' Defaults to PercentoMarze. It is replaced only under the same discount conditions as
            ' MarzaPoZlave, plus a nonzero receipt Celkom.
            Dim lPercentoMarzePoZlave As Decimal = Me.PercentoMarze
            Dim lMarzaPoZlave As Decimal = Me.MarzaPoZlave

            If Me.Paragon.ZlavaIndividualnaPerc <> 0 Then
                If Me.Paragon.ZlavaIndividualnaCelkom = 0 Then
                    If Not Me.Paragon.Celkom = 0 Then
                        If Not Me.SpoluDPH = 0 Then
                            ' The line's slice of the receipt discount is SpoluDPH / Celkom *
                            ' ZlavaIndividualnaNarok, e.g. 12 / 24 * 6 = 3. The net after discount
                            ' removes the net part of that slice: 10.00 - 10.00 / 12 * 3 = 7.50.
                            Dim lPercentoZlavy As Decimal = ((Me.SpoluDPH / Me.Paragon.Celkom) * Me.Paragon.ZlavaIndividualnaNarok)
                            Dim lSpoluBezDphPoZlave As Decimal = ((Math.Round(Me.SpoluBezDPH, 2, MidpointRounding.AwayFromZero)) - _
                                                                  ((Math.Round(Me.SpoluBezDPH, 2, MidpointRounding.AwayFromZero) / Me.SpoluDPH) * lPercentoZlavy))
                            ' The percentage is the margin after discount over (net after discount
                            ' minus that margin), times 100. When that difference is 0, the
                            ' PercentoMarze value is kept.
                            If (lSpoluBezDphPoZlave - lMarzaPoZlave) <> 0 Then
                                If ((lSpoluBezDphPoZlave - lMarzaPoZlave) / 100) <> 0 Then
                                    lPercentoMarzePoZlave = ((lMarzaPoZlave / (lSpoluBezDphPoZlave - lMarzaPoZlave)) * 100)
                                Else
                                    lPercentoMarzePoZlave = 0
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            Return lPercentoMarzePoZlave

        End Get
    End Property

    <ShowInGrid()>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "MarzaTextInfo", "Marža text")>
    Public ReadOnly Property MarzaTextInfo() As String
        Get
            ' Shows the margin after discount in the current culture's currency format with 2
            ' decimals, followed by the percentage after discount with 1 decimal, e.g. (20.0%).
            Return String.Format("{0:c2} ({1:n1}%)", Me.MarzaPoZlave, Me.PercentoMarzePoZlave)
        End Get
    End Property

#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    
    Private _paragon As tParagon
    ''' <summary>
    ''' Owning receipt through the Paragon-Polozka association. With NakupySluzba enabled,
    ''' reassigning it makes OnChanged flag both the new and the previous receipt as modified.
    ''' </summary>
    <Association("Paragon-Polozka")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "Predaj", "Predaj")>
    Public Property Paragon() As tParagon
        Get
            Return Me._paragon
        End Get
        Set(ByVal value As tParagon)
            SetPropertyValue("Paragon", Me._paragon, value)
        End Set
    End Property

    Private _Poradie As Integer
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "Poradie", "Poradie")>
    Public Property Poradie() As Integer
        Get
            Return Me._Poradie
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Poradie", Me._Poradie, Value)
        End Set
    End Property

    Private _vfpImportovane As Boolean
    <GroupField("VFP")>
    <ShowInGrid(InGrid.VisibleNieVyberFormaPovinne)>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "VfpImportovane", "Importované z VFP")>
    Public Property VfpImportovane() As Boolean
        Get
            Return _vfpImportovane
        End Get
        Set
            SetPropertyValue("VfpImportovane", Me._vfpImportovane, Value)
        End Set
    End Property

    ''' <summary>
    ''' Line totals multiply a unit price by Vydaj and round to 2 decimals away from zero, so 1.125
    ''' becomes 1.13 rather than 1.12. The PredZlD and PredZlP variants below do the same with their
    ''' matching unit prices.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid()>
    <GroupField("Ceny a zľavy|Aktuálne ceny")>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "CenaCelkomDph", "Cena celkom s DPH")>
    Public ReadOnly Property CenaCelkomDph() As Decimal
        Get
            Return Math.Round(Me.CenaDph * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CenaCelkomDphPredZlD() As Decimal
        Get
            Return Math.Round(Me.CenaDphPredZlD * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CenaCelkomDphPredZlP() As Decimal
        Get
            Return Math.Round(Me.CenaDphPredZlP * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CenaCelkomBezDph() As Decimal
        Get
            Return Math.Round(Me.CenaBezDph * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CenaCelkomBezDphPredZlD() As Decimal
        Get
            Return Math.Round(Me.CenaBezDphPredZlD * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CenaCelkomBezDphPredZlP() As Decimal
        Get
            Return Math.Round(Me.CenaBezDphPredZlP * Me.Vydaj, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Private _zmrazenaZlava As Boolean
    <NonPersistent>
    Public Property ZmrazenaZlava() As Boolean
        Get
            ' Reads True whenever BlokovanaCena is set, whatever was stored, so setting False
            ' cannot unfreeze a line with a blocked price.
            Return Me._zmrazenaZlava Or Me.BlokovanaCena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZmrazenaZlava", Me._zmrazenaZlava, value)
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property ZlavyInfoText() As String
        Get
            ' Grid marker for discounts. It shows the total discount percentage with one decimal
            ' when that is nonzero, otherwise ZZ for a frozen discount. It shows X when the
            ' catalog item excludes discounts and the per-computer shop setting does not override
            ' that, and is empty in all other cases.
            Dim lInfo As String = String.Empty
            If Me.ZlavaPercentoSpolu <> 0 Then
                lInfo = String.Format("{0:n1}", Me.ZlavaPercentoSpolu)
            Else
                If ZmrazenaZlava Then
                    lInfo = "ZZ"
                ElseIf Katalog IsNot Nothing Then
                    If Katalog.NieZlavy Then
                        If Not Uow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                            lInfo = "X"
                        End If
                    End If
                End If
            End If
            Return lInfo
        End Get
    End Property

    Private _cisloPolozky As String
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "CisloPolozky", "Číslo položky")>
    Public Property CisloPolozky() As String
        Get
            Return Me._cisloPolozky
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("CisloPolozky", Me._cisloPolozky, Value)
        End Set
    End Property

    Private _nazovPolozky As String
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "NazovPolozky", "Názov položky")>
    <SizeAttribute(250)>
    Public Property NazovPolozky() As String
        Get
            Return Me._nazovPolozky
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("NazovPolozky", Me._nazovPolozky, Value)
        End Set
    End Property

    Private _typPolozky As eTypPolozky
    ''' <summary>
    ''' Drives the first merge test in RovnajuSaPolozky, and discount or surcharge lines are
    ''' excluded by MaMoznostZlavy and MaMoznostKumulovaniaKreditu.
    ''' </summary>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "TypPolozky", "Typ položky")>
    Public Property TypPolozky() As eTypPolozky
        Get
            Return Me._typPolozky
        End Get
        Set(ByVal Value As eTypPolozky)
            SetPropertyValue("TypPolozky", Me._typPolozky, Value)
        End Set
    End Property

    Private _TypPolozkyObrazok As Image
    <NonPersistent>
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "TypPolozkyObrazok", "Typ položky obrázok")>
    Public Property TypPolozkyObrazok() As Image
        Get
            Return Me._TypPolozkyObrazok
        End Get
        Set(ByVal Value As Image)
            SetPropertyValue("TypPolozkyObrazok", Me._TypPolozkyObrazok, Value)
        End Set
    End Property

    Private _refVratDatum As Date
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "RefVratDatum", "Referencia vrátenia, dátum")>
    Public Property RefVratDatum() As Date
        Get
            Return Me._refVratDatum
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("RefVratDatum", Me._refVratDatum, Value)
        End Set
    End Property

    Private _refVratCislo As Integer
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "RefVratCislo", "Referencia vrátenia, číslo")>
    Public Property RefVratCislo() As Integer
        Get
            Return Me._refVratCislo
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("RefVratCislo", Me._refVratCislo, Value)
        End Set
    End Property

    Private _refVratUid As String
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "RefVratUid", "Referencia vrátenia, UID")>
    Public Property RefVratUid() As String
        Get
            Return Me._refVratUid
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("RefVratUid", Me._refVratUid, Value)
        End Set
    End Property

#Region "Bonová kniha"
    Private _TlacBonovaKniha As Boolean
    <DXDisplayName(GetType(tParagonPol), "EcoSunDataRes", "TlacBonovaKniha", "Bonová kniha, už tlačené")>
    <ShowInGrid()>
    Public Property TlacBonovaKniha() As Boolean
        Get
            Return Me._TlacBonovaKniha
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("TlacBonovaKniha", Me._TlacBonovaKniha, Value)
        End Set
    End Property
#End Region

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Null-conditional access yields Nothing for a missing stock card, warehouse or
            ' catalog, which & joins as an empty string, so the result is never Nothing.
            Return Me.SkladKarta?.Sklad?.Cislo & " " & SkladKarta?.Katalog?.CisloNazov
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' Runs even when application logic is switched off: any change of Prijem_mj or Vydaj_mj
        ' outside load and save makes NakupySluzba adapt an existing purchase selection to the new
        ' quantity.
        If Not IsLoading AndAlso
                   Not IsSaving AndAlso
                   {NameOf(Prijem_mj), NameOf(Vydaj_mj)}.Contains(propertyName) Then

            If Me.VyberNakupov IsNot Nothing Then
                NakupySluzba.PrisposobVyberNakupov(Me)
            End If

        End If

        ' With purchases enabled, edits to the stock card, quantities, receipt or selection flag
        ' the receipt as modified. On a receipt change the old receipt is flagged too, since it
        ' has lost this line.
        If Not IsLoading AndAlso
               Not IsSaving AndAlso
               Not AplikacnaLogikaVypnuta AndAlso
               {NameOf(SkladKarta),
                NameOf(Prijem),
                NameOf(Vydaj),
                NameOf(Vydaj_mj),
                NameOf(Prijem_mj),
                NameOf(Paragon),
                NameOf(VyberNakupov)}.Contains(propertyName) AndAlso
               NakupySluzba.Zapnute(Me.Uow) Then

            Me.Paragon?.SetModified()

            If propertyName = NameOf(Paragon) Then
                Dim OldParagon As tParagon = TryCast(oldValue, tParagon)
                OldParagon?.SetModified()
            End If

        End If

        ' With application logic off, only the base handler runs; there is no recalculation or
        ' price rounding.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        ' Quantity, VAT rate and gross price feed the receipt totals, so the receipt recalculates
        ' and the line ends its edit at once.
        If propertyName = NameOf(Vydaj) OrElse
           propertyName = NameOf(DphSadzba) OrElse
           propertyName = NameOf(CenaDph) Then
            Me.Paragon?.Prepocet()
            Me.EndEdit()
        End If

        ' Rounding writes both prices back, which re-enters this method. The flag makes that
        ' nested call skip rounding, while a CenaDph change there still reaches the receipt
        ' recalculation above.
        If {NameOf(CenaBezDph), NameOf(CenaDph)}.Contains(propertyName) Then
            If Not Me.menimCenuCezOnchanged Then
                Me.menimCenuCezOnchanged = True
                Me.ZaokruhliCenu()
                Me.menimCenuCezOnchanged = False
            End If
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)

    End Sub

    Protected Overrides Sub OnDeleting()

        ' The receipt is flagged as modified only when it is not being deleted itself and
        ' purchases are enabled. NakupySluzba is told about the removal in every case.
        Me.NakupyParagonPredVymazom = Me.Paragon
        If Me.Paragon IsNot Nothing Then
            If Not Me.Paragon.IsDeleted Then
                If NakupySluzba.Zapnute(Me.Uow) Then
                    Me.Paragon.SetModified()
                End If
            End If
        End If
        NakupySluzba.ZrusPolozku(Me)

        If Me.Oid <> Guid.Empty Then
            ' Deletes the line's serial numbers in the same unit of work, before the base deletion
            ' runs.
            Me.Uow.Delete(VyrobneCisla)
        End If

        MyBase.OnDeleting()

    End Sub


#Region " DphVypocet "

    ''' <summary> 
    ''' POUZITIE: vyrablo sa pri NEXT-GEN, kedy vznikla nechut doplnat zhora aj do starsich uzavierok.
    ''' Zokruhlujeme metodou vypoctu PODLA FENREVEL.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ZaokruhlenieCMpriPrepocte() As eZaokruhlenie
        Return eZaokruhlenie.ZaokruhlenieFENREVEL
    End Function

    ''' <summary>
    ''' Prices are computed Zdola only when the receipt is entered without VAT; a missing receipt or
    ''' gross entry gives Zhora.
    ''' </summary>
    Public Overrides Function DphVypocet() As eDphVypocet

        If Me.Paragon IsNot Nothing Then
            If Me.Paragon.ZadavanieCenaBezDPH Then
                Return eDphVypocet.Zdola
            End If
        End If

        Return eDphVypocet.Zhora

    End Function

    ''' <summary>
    ''' Receipt lines never use a foreign currency; this and CudziaMena return False
    ''' unconditionally.
    ''' </summary>
    Public Overrides Function ZadavatVCudzejMene() As Boolean
        Return False
    End Function

    Public Overrides Function CudziaMena() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Price rounding follows the global shop setting, the same one ZaokruhliCenu passes to
    ''' VypocitajCenyZhora.
    ''' </summary>
    Public Overrides Function ZaokruhlenieCien() As eZaokruhlenie
        Return Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieCena
    End Function

    Public Sub ZaokruhliCenu()

        ' When the closing document type rounds the receipt by the FENREVEL document, no line rounding
        ' is done. A missing link in the chain also lets the rounding run.
        If Me.Paragon?.DokladUzavierky?.Typ?.ZaokruhlitBlocekPodlaFenrevelDokladu Then
            Exit Sub
        End If

        ' Recomputes both prices from the gross one with the retail character and the global shop
        ' rounding, then assigns them back. Each assignment raises OnChanged, and the price flag
        ' there keeps rounding from repeating without end.
        Dim lCenaBezDph As Decimal = Me.CenaBezDph
        Dim lCenaDph As Decimal = Me.CenaDph
        Call PrepoctyOasis.VypocitajCenyZhora(lCenaBezDph, lCenaDph, Me.DphSadzba, eCharakterCeny.Maloobchodná, AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieCena, False)
        Me.CenaDph = lCenaDph
        Me.CenaBezDph = lCenaBezDph

    End Sub

    Public Sub ZaokruhliMnozstvo(mnozstvo As Decimal, propertyName As String)

        ' Same closing-document check as ZaokruhliCenu: quantities stay unrounded when the receipt
        ' is rounded by the FENREVEL document.
        If Me.Paragon?.DokladUzavierky?.Typ?.ZaokruhlitBlocekPodlaFenrevelDokladu Then
            Exit Sub
        End If

        ' FENREVEL rounding allows 3 decimals; other settings are clamped to 0 through 3. Example:
        ' setting 2 turns 1.2345 into 1.23.
        Dim maxPocetDesatinnychMiest As Integer = 3
        Dim dajPocetDesatinnychMiest = Function(zaokruhlenieMnozstvo As eZaokruhlenie) As Integer
                                           If zaokruhlenieMnozstvo = eZaokruhlenie.ZaokruhlenieFENREVEL Then
                                               Return maxPocetDesatinnychMiest
                                           End If
                                           Dim pocet As Integer = CInt(zaokruhlenieMnozstvo)
                                           If pocet < 0 Then
                                               Return 0
                                           ElseIf pocet > maxPocetDesatinnychMiest Then
                                               Return maxPocetDesatinnychMiest
                                           Else
                                               Return pocet
                                           End If
                                       End Function
        Dim zaokruhlenie As eZaokruhlenie = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo
        Dim pocetDesatinnychMiest As Integer = dajPocetDesatinnychMiest(zaokruhlenie)

        ' Writes only when the value has more decimals than allowed, so a quantity already within
        ' the limit causes no change. The member is set by name so one method serves Vydaj and
        ' Vydaj_mj, and EndEdit closes the edit right away.
        If mnozstvo.CountDecimalPlaces > pocetDesatinnychMiest Then
            Dim hodnotaZaokruhlena As Decimal = Matematicke.Round2(mnozstvo, pocetDesatinnychMiest)
            Me.SetMemberValue(propertyName, hodnotaZaokruhlena)
            Me.EndEdit()

        End If

    End Sub

#End Region

#Region " MJ "

    Public Overrides Sub PrepocetMJ(Optional ByVal KusyRucne As Boolean = False)

        ' The base conversion runs first; then both quantities are rounded, and a unit price saved
        ' by ZalohaCenaMJ replaces whatever the conversion computed.
        MyBase.PrepocetMJ(KusyRucne)

        Dim ZaokruhlenieMnozstva As eZaokruhlenie = Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo

        '           Paragon
        '       Obdobie VS IsOtvoreneCenyMJ  Sposob  ? MJPV=MJJV
        'FS       Da/Nie     Nie/Da/XNAB3     JS,PV      1kus

        Me.ZaokruhliMnozstvo(Me.Vydaj, NameOf(Vydaj))
        Me.ZaokruhliMnozstvo(Me.Vydaj_mj, NameOf(Vydaj_mj))
        Me.ObnovaCenaMJ()

    End Sub

    ''' <summary>
    ''' Saves the current unit price. It is restored after every later PrepocetMJ until ResetCenaMJ
    ''' clears it.
    ''' </summary>
    Public Sub ZalohaCenaMJ()
        Me.ZalohovanaCenaMJ = Me.Cena_mj
    End Sub

    Private Sub ObnovaCenaMJ()
        If Me.ZalohovanaCenaMJ <> 0 Then
            Me.Cena_mj = Me.ZalohovanaCenaMJ
        End If
    End Sub

    Public Sub ResetCenaMJ()
        Me.ZalohovanaCenaMJ = 0
    End Sub

#End Region

    ''' <summary>
    ''' Checks run in order, and the first failure returns False. A line fails when its catalog item
    ''' excludes discounts and the per-computer setting does not override that. It also fails when
    ''' its item is barred from other discounts and it already has a quantity discount, when its
    ''' price comes from an individual price list without the global permission, when it is a
    ''' discount or surcharge line, or when its discount is frozen. Example: an item with
    ''' NieZlavyAkMnozstevna and a 5 percent quantity discount gets no further discount.
    ''' </summary>
    Public Function MaMoznostZlavy() As Boolean

        If Me.SkladKarta.Katalog.NieZlavy Then
            If Not Me.Uow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                Return False
            End If
        End If

        If Me.SkladKarta.Katalog.NieZlavyAkMnozstevna Then
            If Me.ZlavaMnozstevnaPercento <> 0 Then
                Return False
            End If
        End If

        If Not CType(Me.Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.UplatDoklZlavuNaIndCennik Then
            If Me.PovodCeny = ePovodCeny.Ind_Cenník Then
                Return False
            End If
        End If

        If Me.TypPolozky = eTypPolozky.ZlavaIndividualna Or
           Me.TypPolozky = eTypPolozky.Prirazka Then
            Return False
        End If

        If Me.ZmrazenaZlava Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Ak je kombinacia dokladu z napr. prírazka a polozka typu Prírazka, tak r.Katalog(prirazky) = sk.Katalog(plagat za prirazku) => takym polozkam nematu sa ukladat kumulacie. 
    ''' To iste ide pre ZlavaIndividualna
    ''' </summary>
    ''' <returns></returns>
    Public Function MaMoznostKumulovaniaKreditu() As Boolean

        If Me.TypPolozky = eTypPolozky.ZlavaIndividualna Or
           Me.TypPolozky = eTypPolozky.Prirazka Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Values are stored. Members up to Zaloha take implicit values 0 through 12 by position, so
    ''' inserting or reordering them would change what saved lines mean.
    ''' </summary>
    Public Enum eTypPolozky
        <DescriptionAttribute("Nedefinovaná")>
        Nedefinovana
        <Description("Normálna")>
        Normalna
        <Description("Individuálna zľava")>
        ZlavaIndividualna
        <Description("Prirážka")>
        Prirazka
        <Description("Záporná")>
        ZapornaPolozka
        <Description("Storno")>
        Storno
        <Description("Vratný obal")>
        VratnyObal
        <Description("Vrátenie")>
        Vratenie
        <Description("Úhrada faktúry")>
        UhradaFaktury
        <Description("Poznámka")>
        Poznamka
        <Description("Predaný obal")>
        PredajObal
        <Description("Kupón")>
        Kupon
        <Description("Záloha")>
        Zaloha
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values (stored: keep the numbers)
        <System.ComponentModel.Browsable(False)> Skryta = 13
        <System.ComponentModel.Browsable(False)> ZlavaPolozkou = 14
        <System.ComponentModel.Browsable(False)> PreIndividZlavu = 15
        <System.ComponentModel.Browsable(False)> StornoPredaj = 16
        <System.ComponentModel.Browsable(False)> VratenyKupon = 17
        <System.ComponentModel.Browsable(False)> StornoPolozka = 18
        <System.ComponentModel.Browsable(False)> ZlavaPolozkova = 19
        <System.ComponentModel.Browsable(False)> PredavkaDiskContaLPPrevaz = 20
        <System.ComponentModel.Browsable(False)> Katalog = 21
        <System.ComponentModel.Browsable(False)> DefinicnaKarta = 22
        <System.ComponentModel.Browsable(False)> Reko = 23
        <System.ComponentModel.Browsable(False)> ZlavaNaProdukty = 24
        <System.ComponentModel.Browsable(False)> VratenyEgalMaterial = 25
        <System.ComponentModel.Browsable(False)> CisloPonuky = 26
        <System.ComponentModel.Browsable(False)> Mimoriadny = 27
        <System.ComponentModel.Browsable(False)> Sek = 28
        <System.ComponentModel.Browsable(False)> NezdaneniePDP = 29
        <System.ComponentModel.Browsable(False)> NeznamyTovar = 30
        <System.ComponentModel.Browsable(False)> RegistrovanyTovar = 31
        <System.ComponentModel.Browsable(False)> FixZlava = 32
        <System.ComponentModel.Browsable(False)> Servis = 33
        <System.ComponentModel.Browsable(False)> Obal = 34
        <System.ComponentModel.Browsable(False)> Batoh = 35
        <System.ComponentModel.Browsable(False)> Predplatne = 36
        <System.ComponentModel.Browsable(False)> DPH_Uprava = 37
        <Description("Stornovaná")>
        NormalnaStorno = 101
    End Enum

End Class
