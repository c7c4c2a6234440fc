' Lets one DPH level (Nulová, Znížená, Znížená2 or Základná) of a tPenaznyDennik entry act as a
' standalone iPolDPH line, so DPH code can handle each level of the entry separately. Typ picks
' the level. Nearly every interface member switches on Typ and reads or writes the matching
' level-specific field of Dennik, so reads and writes go straight through to the entry. Dennik
' must be assigned before any forwarding member or amount function is used. The derived amounts
' build on each other: NeuplatnenaDphKratenie subtracts NeuplatnenaDphKoeficient first, and the
' amount functions choose the base or the total per calculation mode, in the Cm variants
' multiplied by the document's Kurz.
Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' NonPersistent keeps XPO from mapping this class to storage, so the wrapper's data is either
''' forwarded to Dennik or held only in memory.
''' </summary>
<NonPersistent>
Public Class tPenaznyDennikDPH
    Inherits XpoSelneRix
    Implements iPolDPH

    ''' <summary>
    ''' The session goes to the XpoSelneRix base; Dennik and Typ are not set here and must be
    ''' assigned afterwards.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Backing field for the wrapped entry. Every forwarding member dereferences it, so a Nothing
    ''' value makes those members throw NullReferenceException.
    ''' </summary>
    Private _dennik As tPenaznyDennik
    Public Property Dennik As tPenaznyDennik
        Get
            Return _dennik
        End Get
        Set(value As tPenaznyDennik)
            ' SetPropertyValue stores the value through XPO so change notification fires, unlike
            ' the forwarding properties below, which assign on Dennik directly.
            SetPropertyValue(Of tPenaznyDennik)("Dennik", _dennik, value)
        End Set
    End Property

    ''' <summary>
    ''' Level selector shared by all switching members. A value outside the four handled cases makes
    ''' getters return their defaults (Nothing, False or 0) and setters do nothing.
    ''' </summary>
    Private _typ As eHladinaDPH
    Public Property Typ As eHladinaDPH
        Get
            Return _typ
        End Get
        Set(value As eHladinaDPH)
            SetPropertyValue(Of eHladinaDPH)("Typ", _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Getter and setter both switch on Typ, so with Typ = Znížená the value lives in
    ''' Dennik.DphPlnenieZnizena. Changing Typ later points the same property at a different field
    ''' rather than moving the value.
    ''' </summary>
    Public Property DphPlnenie As tDphPlnenie Implements iPolDPH.DphPlnenie
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.DphPlnenieNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.DphPlnenieZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.DphPlnenieZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.DphPlnenieZakladna
            End Select
            Return Nothing
        End Get
        Set(value As tDphPlnenie)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.DphPlnenieNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.DphPlnenieZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.DphPlnenieZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.DphPlnenieZakladna = value
            End Select
        End Set
    End Property
    Private _dphPlnenie As tDphPlnenie

    ''' <summary>
    ''' Not level-specific: it forwards straight to Dennik, so every wrapper over the same entry
    ''' sees and changes the same Organizacia.
    ''' </summary>
    Public Property Organizacia As tOrganizacia Implements iPolDPH.Organizacia
        Get
            Return Me.Dennik.Organizacia
        End Get
        Set(value As tOrganizacia)
            Me.Dennik.Organizacia = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only. The date comes from Dennik.Datum for every level, so it cannot differ between
    ''' levels of one entry.
    ''' </summary>
    Public ReadOnly Property DatumDanPln As Date Implements iPolDPH.DatumDanPln
        Get
            Return Me.Dennik.Datum
        End Get
    End Property

    ''' <summary>
    ''' Same Typ routing as DphPlnenie, over the four DphSadzba fields of Dennik.
    ''' </summary>
    Public Property DphSadzba As tDphSadzba Implements iPolDPH.DphSadzba
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.DphSadzbaNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.DphSadzbaZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.DphSadzbaZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.DphSadzbaZakladna
            End Select
            Return Nothing
        End Get
        Set(value As tDphSadzba)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.DphSadzbaNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.DphSadzbaZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.DphSadzbaZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.DphSadzbaZakladna = value
            End Select
        End Set
    End Property
    Private _dphSadzba As tDphSadzba

    ''' <summary>
    ''' Per-level flag that NeuplatnenaDphKoeficient checks before computing anything. An unmatched
    ''' Typ reads as False.
    ''' </summary>
    Public Property Koeficient As Boolean Implements iPolDPH.Koeficient
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.KoeficientNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.KoeficientZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.KoeficientZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.KoeficientZakladna
            End Select
            Return False
        End Get
        Set(value As Boolean)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.KoeficientNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.KoeficientZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.KoeficientZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.KoeficientZakladna = value
            End Select
        End Set
    End Property
    Private _koeficient As Boolean

    ''' <summary>
    ''' Per-level percentage used by both Kratenie properties. They only compute when this is above
    ''' 0.
    ''' </summary>
    Public Property PomernyOdpocet As Decimal Implements iPolDPH.PomernyOdpocet
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.PomernyOdpocetNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.PomernyOdpocetZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.PomernyOdpocetZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.PomernyOdpocetZakladna
            End Select
            Return 0
        End Get
        Set(value As Decimal)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.PomernyOdpocetNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.PomernyOdpocetZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.PomernyOdpocetZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.PomernyOdpocetZakladna = value
            End Select
        End Set
    End Property
    Private _pomernyOdpocet As Decimal

    ''' <summary>
    ''' Routed by Typ like PomernyOdpocet; an unmatched Typ reads as 0 and ignores writes.
    ''' </summary>
    Public Property PomernyOdpocetZaklad As Decimal Implements iPolDPH.PomernyOdpocetZaklad
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.PomernyOdpocetNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.PomernyOdpocetZakladZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.PomernyOdpocetZakladZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.PomernyOdpocetZakladZakladna
            End Select
            Return 0
        End Get
        Set(value As Decimal)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.PomernyOdpocetNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.PomernyOdpocetZakladZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.PomernyOdpocetZakladZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.PomernyOdpocetZakladZakladna = value
            End Select
        End Set
    End Property
    Private _pomernyOdpocetZaklad As Decimal

    ''' <summary>
    ''' When True for the current level, NeuplatnenyZakladKratenie returns 0 even if PomernyOdpocet
    ''' is set.
    ''' </summary>
    Public Property BezKrateniaZakladu As Boolean Implements iPolDPH.BezKrateniaZakladu
        Get
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Return Me.Dennik.BezKrateniaZakladuNulova
                Case eHladinaDPH.Znížená
                    Return Me.Dennik.BezKrateniaZakladuZnizena
                Case eHladinaDPH.Znížená2
                    Return Me.Dennik.BezKrateniaZakladuZnizena2
                Case eHladinaDPH.Základná
                    Return Me.Dennik.BezKrateniaZakladuZakladna
            End Select
            Return False
        End Get
        Set(value As Boolean)
            Select Case Me.Typ
                Case eHladinaDPH.Nulová
                    Me.Dennik.BezKrateniaZakladuNulova = value
                Case eHladinaDPH.Znížená
                    Me.Dennik.BezKrateniaZakladuZnizena = value
                Case eHladinaDPH.Znížená2
                    Me.Dennik.BezKrateniaZakladuZnizena2 = value
                Case eHladinaDPH.Základná
                    Me.Dennik.BezKrateniaZakladuZakladna = value
            End Select
        End Set
    End Property
    Private _BezKrateniaZakladu As Boolean

    ''' <summary>
    ''' Forwarded without regard to Typ, so a value set through one level's wrapper shows up in all
    ''' wrappers over the same Dennik.
    ''' </summary>
    Public Property CisloPovodnejFA As String Implements iPolDPH.CisloPovodnejFA
        Get
            Return Me.Dennik.CisloPovodnejFA
        End Get
        Set(value As String)
            Me.Dennik.CisloPovodnejFA = value
        End Set
    End Property
    Private _cisloPovodnejFA As String

    Public Property Vyradena As Boolean Implements iPolDPH.Vyradena
        Get
            Return Me.Dennik.Vyradena
        End Get
        Set(value As Boolean)
            Me.Dennik.Vyradena = value
        End Set
    End Property
    Private _vyradena As Boolean

    Public Property CharakterPolozky As eCharakterPolozky Implements iPolDPH.CharakterPolozky
        Get
            Return Me.Dennik.CharakterPolozky
        End Get
        Set(value As eCharakterPolozky)
            Me.Dennik.CharakterPolozky = value
        End Set
    End Property
    Private _charakterPolozky As eCharakterPolozky

    ''' <summary>
    ''' Nonzero only when Koeficient is True for the current level and the level is not Nulová. The
    ''' result is the level's DPH amount minus DajKoeficientHodnotu of that amount. For example, if
    ''' DajKoeficientHodnotu returns 15 for a DphZakladna of 20, the result is 5.
    ''' </summary>
    Public ReadOnly Property NeuplatnenaDphKoeficient As Decimal
        Get
            If Me.Koeficient Then
                Select Case Me.Typ
                    Case eHladinaDPH.Nulová
                        Return 0
                    Case eHladinaDPH.Znížená
                        Return Me.Dennik.DphZnizena - tDphBase.DajKoeficientHodnotu(
                            Me.Dennik.DphZnizena, Me.Uow, Me.Koeficient)
                    Case eHladinaDPH.Znížená2
                        Return Me.Dennik.DphZnizena2 - tDphBase.DajKoeficientHodnotu(
                            Me.Dennik.DphZnizena2, Me.Uow, Me.Koeficient)
                    Case eHladinaDPH.Základná
                        Return Me.Dennik.DphZakladna - tDphBase.DajKoeficientHodnotu(
                            Me.Dennik.DphZakladna, Me.Uow, Me.Koeficient)
                End Select
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Runs only for PomernyOdpocet above 0; zero or negative gives 0. It first removes
    ''' NeuplatnenaDphKoeficient from the level's DPH, then subtracts the rounded remainder times (1
    ''' - PomernyOdpocet/100). Example: DphZnizena 10.00, coefficient part 0, PomernyOdpocet 60
    ''' gives 10 - 10.00 * 0.4 = 6. Only the subtracted term is rounded, so extra decimals in the
    ''' amount carry into the result.
    ''' </summary>
    Public ReadOnly Property NeuplatnenaDphKratenie As Decimal
        Get
            If Me.PomernyOdpocet > 0 Then
                Select Case Me.Typ
                    Case eHladinaDPH.Nulová
                        Return 0
                    Case eHladinaDPH.Znížená
                        Return (Me.Dennik.DphZnizena - Me.NeuplatnenaDphKoeficient) - (Math.Round((Me.Dennik.DphZnizena - Me.NeuplatnenaDphKoeficient), 2) * (1 - (Me.PomernyOdpocet / 100)))
                    Case eHladinaDPH.Znížená2
                        Return (Me.Dennik.DphZnizena2 - Me.NeuplatnenaDphKoeficient) - (Math.Round((Me.Dennik.DphZnizena2 - Me.NeuplatnenaDphKoeficient), 2) * (1 - (Me.PomernyOdpocet / 100)))
                    Case eHladinaDPH.Základná
                        Return (Me.Dennik.DphZakladna - Me.NeuplatnenaDphKoeficient) - (Math.Round((Me.Dennik.DphZakladna - Me.NeuplatnenaDphKoeficient), 2) * (1 - (Me.PomernyOdpocet / 100)))
                End Select
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Needs PomernyOdpocet above 0 and BezKrateniaZakladu False; the non-short-circuit And
    ''' evaluates both getters every time. Example: ZakladZnizena 100.004 with PomernyOdpocet 50
    ''' gives 100.004 - 100.00 * 0.5 = 50.004.
    ''' </summary>
    Public ReadOnly Property NeuplatnenyZakladKratenie As Decimal
        Get
            If Me.PomernyOdpocet > 0 And Me.BezKrateniaZakladu = False Then
                Select Case Me.Typ
                    Case eHladinaDPH.Nulová
                        Return 0
                    Case eHladinaDPH.Znížená
                        Return (Me.Dennik.ZakladZnizena) - (Math.Round(Me.Dennik.ZakladZnizena, 2) * (1 - (Me.PomernyOdpocet / 100)))
                    Case eHladinaDPH.Znížená2
                        Return (Me.Dennik.ZakladZnizena2) - (Math.Round(Me.Dennik.ZakladZnizena2, 2) * (1 - (Me.PomernyOdpocet / 100)))
                    Case eHladinaDPH.Základná
                        Return (Me.Dennik.ZakladZakladna) - (Math.Round(Me.Dennik.ZakladZakladna, 2) * (1 - (Me.PomernyOdpocet / 100)))
                End Select
            End If
            Return 0
        End Get
    End Property

#Region "21.5.22"

    ''' <summary>
    ''' First picks the level's base and total (for Nulová both are ZakladNulova), then returns the
    ''' total only for Zhora and the base for the other three modes. Example: Základná with base 100
    ''' and total 120 returns 120 for Zhora and 100 for Zdola. An unmatched Typ or mode returns 0.
    ''' </summary>
    Public Function DajCiastkuPreDPH(lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuPreDPH
        Dim lCiastka As Decimal = 0
        Dim lCiastkaBezDph As Decimal = 0
        Dim lCiastkaSDph As Decimal = 0

        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaBezDph = Me.Dennik.ZakladNulova
                lCiastkaSDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaBezDph = Me.Dennik.ZakladZnizena
                lCiastkaSDph = Me.Dennik.SpoluZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaBezDph = Me.Dennik.ZakladZnizena2
                lCiastkaSDph = Me.Dennik.SpoluZnizena2
            Case eHladinaDPH.Základná
                lCiastkaBezDph = Me.Dennik.ZakladZakladna
                lCiastkaSDph = Me.Dennik.SpoluZakladna

        End Select

        Select Case lDphVypocet
            Case eDphVypocet.Nepočítať
                lCiastka = lCiastkaBezDph
            Case eDphVypocet.Zdola
                lCiastka = lCiastkaBezDph
            Case eDphVypocet.Zhora
                lCiastka = lCiastkaSDph
            Case eDphVypocet.ZachovanieCien
                lCiastka = lCiastkaBezDph
        End Select

        Return lCiastka

    End Function

    ''' <summary>
    ''' Same base/total choice as DajCiastkuPreDPH, but only Zdola uses the base; Nepočítať, Zhora
    ''' and ZachovanieCien use the total. The result is multiplied by Dennik.DennikDoklad.Kurz, so
    ''' with total 120 and Kurz 25 Zhora returns 3000. DennikDoklad must not be Nothing.
    ''' </summary>
    Public Function DajCiastkuCmPreDPH(lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuCmPreDPH
        Dim lCiastka As Decimal = 0
        Dim lCiastkaBezDph As Decimal = 0
        Dim lCiastkaSDph As Decimal = 0

        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaBezDph = Me.Dennik.ZakladNulova
                lCiastkaSDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaBezDph = Me.Dennik.ZakladZnizena
                lCiastkaSDph = Me.Dennik.SpoluZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaBezDph = Me.Dennik.ZakladZnizena2
                lCiastkaSDph = Me.Dennik.SpoluZnizena2
            Case eHladinaDPH.Základná
                lCiastkaBezDph = Me.Dennik.ZakladZakladna
                lCiastkaSDph = Me.Dennik.SpoluZakladna

        End Select

        Select Case lDphVypocet
            Case eDphVypocet.Nepočítať
                lCiastka = lCiastkaSDph * Me.Dennik.DennikDoklad.Kurz
            Case eDphVypocet.Zdola
                lCiastka = lCiastkaBezDph * Me.Dennik.DennikDoklad.Kurz
            Case eDphVypocet.Zhora
                lCiastka = lCiastkaSDph * Me.Dennik.DennikDoklad.Kurz
            Case eDphVypocet.ZachovanieCien
                lCiastka = lCiastkaSDph * Me.Dennik.DennikDoklad.Kurz
        End Select

        Return lCiastka

    End Function

    ''' <summary>
    ''' The current level's base from Dennik; 0 when Typ matches no case.
    ''' </summary>
    Public Function CelkomPolBezDph() As Decimal Implements iPolDPH.CelkomPolBezDph

        Dim lCiastkaBezDph As Decimal = 0

        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaBezDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaBezDph = Me.Dennik.ZakladZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaBezDph = Me.Dennik.ZakladZnizena2
            Case eHladinaDPH.Základná
                lCiastkaBezDph = Me.Dennik.ZakladZakladna
        End Select

        Return lCiastkaBezDph

    End Function

    ''' <summary>
    ''' The current level's total, except Nulová, which returns ZakladNulova because that level has
    ''' no separate total here.
    ''' </summary>
    Public Function CelkomPolDph() As Decimal Implements iPolDPH.CelkomPolDph

        Dim lCiastkaSDph As Decimal = 0

        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaSDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaSDph = Me.Dennik.SpoluZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaSDph = Me.Dennik.SpoluZnizena2
            Case eHladinaDPH.Základná
                lCiastkaSDph = Me.Dennik.SpoluZakladna
        End Select

        Return lCiastkaSDph

    End Function

    ''' <summary>
    ''' CelkomPolBezDph's choice scaled by the document Kurz, e.g. base 100 at Kurz 1.5 gives 150.
    ''' </summary>
    Public Function CmCelkomPolBezDph() As Decimal Implements iPolDPH.CmCelkomPolBezDph

        Dim lCiastkaBezDph As Decimal = 0
        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaBezDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaBezDph = Me.Dennik.ZakladZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaBezDph = Me.Dennik.ZakladZnizena2
            Case eHladinaDPH.Základná
                lCiastkaBezDph = Me.Dennik.ZakladZakladna
        End Select


        Return lCiastkaBezDph * Me.Dennik.DennikDoklad.Kurz

    End Function

    ''' <summary>
    ''' CelkomPolDph's choice scaled by the document Kurz, so it needs Dennik.DennikDoklad set.
    ''' </summary>
    Public Function CmCelkomPolDph() As Decimal Implements iPolDPH.CmCelkomPolDph
        Dim lCiastkaSDph As Decimal = 0

        Select Case Me.Typ
            Case eHladinaDPH.Nulová
                lCiastkaSDph = Me.Dennik.ZakladNulova
            Case eHladinaDPH.Znížená
                lCiastkaSDph = Me.Dennik.SpoluZnizena
            Case eHladinaDPH.Znížená2
                lCiastkaSDph = Me.Dennik.SpoluZnizena2
            Case eHladinaDPH.Základná
                lCiastkaSDph = Me.Dennik.SpoluZakladna
        End Select

        Return lCiastkaSDph * Me.Dennik.DennikDoklad.Kurz

    End Function

#End Region

#Region "22.10.22"

    ''' <summary>
    ''' This region's properties are kept on the wrapper itself, not forwarded to Dennik, so values
    ''' set here are not written to the entry and each wrapper has its own copy.
    ''' </summary>
    Public Property Zapozicka As Boolean = False Implements iPolDPH.Zapozicka

    ''' <summary>
    ''' Tuzemské samozdanenie
    ''' </summary>
    Public Property TuzSamozdanennie As Boolean = False Implements iPolDPH.TuzSamozdanennie

    ''' <summary>
    ''' doklad, korenspondujuci tuzemskemu samoadnonaetal
    ''' </summary>
    Public ReadOnly Property DokladFenrevel As tDoklad = Nothing Implements iPolDPH.DokladFenrevel

    ''' <summary>
    ''' Quantity and unit start at 0 and Nothing, and nothing in this class fills them.
    ''' </summary>
    Public Property Vydaj_mj As Decimal = 0 Implements iPolDPH.Vydaj_mj
    Public Property MJ As tMJ = Nothing Implements iPolDPH.MJ

    ''' <summary>
    ''' Only CenaBezDph has an initializer; the other three price properties start at the Decimal
    ''' default of 0.
    ''' </summary>
    Public Property CenaBezDph As Decimal = 0 Implements iPolDPH.CenaBezDph
    Public Property CenaDph As Decimal Implements iPolDPH.CenaDph
    Public Property CmCenaBezDph As Decimal Implements iPolDPH.CmCenaBezDph
    Public Property CmCenaDph As Decimal Implements iPolDPH.CmCenaDph

    ''' <summary>
    ''' Both start as Nothing; nothing in this class assigns them from Dennik.
    ''' </summary>
    Public Property SkladKarta As tKarta Implements iPolDPH.SkladKarta
    Public Property Katalog As tKatalog Implements iPolDPH.Katalog

#End Region

    ''' <summary>
    ''' Always an empty string, so this wrapper adds no text of its own wherever the base class uses
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

#Region "26.2.24"

    ''' <summary>
    ''' True when the level has a nonzero base or total and Dennik.UplatnenieDPH is Uplatniť.
    ''' Example: base 0, total 0 gives False for any UplatnenieDPH. The Or evaluates both amount
    ''' getters before the AndAlso check.
    ''' </summary>
    Public ReadOnly Property ObsahujeData As Boolean
        Get
            Return (Me.CelkomPolBezDph <> 0 Or Me.CelkomPolDph <> 0) AndAlso Me.Dennik.UplatnenieDPH = eJuUplatnenieDPH.Uplatniť
        End Get
    End Property

#End Region

End Class
End Namespace
