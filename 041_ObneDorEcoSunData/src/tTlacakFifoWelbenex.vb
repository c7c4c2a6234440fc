' Holds one row of values for a tabular listing as a non-persistent XPO object whose properties
' are plain storage. Each property is backed by a private field and written through the inherited
' SetPropertyValue, which receives the property name as a string. Nothing in the class computes,
' validates or links values. Whoever builds the rows must fill the product-style fields, the
' rounded fields and the numeric/string twins. Instances need a UnitOfWorkEcoSun to be
' constructed, but NonPersistent keeps XPO from mapping the class to a table, so committing that
' unit of work does not store them.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The two Aplikacia attributes tag the class for both ecoSUN and ecoSUN_Intershop. NazovTabulky
''' passes the same caption twice. NonPersistent tells XPO not to create, read or save a table for
''' this type.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.ecoSUN), Aplikacia(eAplikaciaTyp.ecoSUN_Intershop), NazovTabulky("Tlač Fifo pre Welbenex", "Tlač Fifo pre Welbenex"), NonPersistent>
Public Class tTlacakFifoWelbenex : Inherits XPObjectObneDor

    ''' <summary>
    ''' The session goes straight to the base constructor. Declaring this constructor removes VB's
    ''' implicit parameterless one, so every instance is bound to a UnitOfWorkEcoSun when it is
    ''' created.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


#Region "Parameters part"
    ''' <summary>
    ''' String backing fields such as this one stay Nothing until set, so readers of the text
    ''' properties must allow for a null value as well as an empty one.
    ''' </summary>
    Dim _kartaCmat As String
    ''' <summary>
    ''' The DXDisplayName arguments are the resource class, the resource file EcoSunDataRes, the
    ''' resource key and a fallback caption used when the key is not found. The same pattern repeats
    ''' on every captioned property below, so a new property should get a matching key in that
    ''' resource.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KartaCmat", "Číslo skladovej karty")> Public Property KartaCmat() As String
        Get
            Return _kartaCmat
        End Get
        Set(value As String)
            ' The literal passed to SetPropertyValue must match the property name exactly.
            ' Renaming the property without changing this string makes the base class report the
            ' change under the old name, and this holds for every setter in the class.
            SetPropertyValue("KartaCmat", _kartaCmat, value)
        End Set
    End Property

    Dim _kartaNazov As String
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KartaNazov", "Názov skladovej karty")> Public Property KartaNazov() As String
        Get
            Return _kartaNazov
        End Get
        Set(value As String)
            SetPropertyValue("KartaNazov", _kartaNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' KartaOID has no ShowInGrid attribute, unlike the text card fields around it. Being a Guid
    ''' structure, it can never hold Nothing, so an unset value is indistinguishable by type from a
    ''' set one.
    ''' </summary>
    Dim _kartaOID As Guid
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KartaOID", "KartaOID")> Public Property KartaOID As Guid
        Get
            Return _kartaOID
        End Get
        Set(value As Guid)
            SetPropertyValue("KartaOID", _kartaOID, value)
        End Set
    End Property

    Dim _kartaJkpov As String
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KartaJkpov", "Jkpov skladovej karty")> Public Property KartaJkpov() As String
        Get
            Return _kartaJkpov
        End Get
        Set(value As String)
            SetPropertyValue("KartaJkpov", _kartaJkpov, value)
        End Set
    End Property

    Dim _tlacJkpov As String
    ''' <summary>
    ''' TlacJkpov is stored independently of KartaJkpov. Setting one never updates the other, so
    ''' code that wants them equal has to assign both.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TlacJkpov", "Tlac Jkpov skladovej karty")> Public Property TlacJkpov() As String
        Get
            Return _tlacJkpov
        End Get
        Set(value As String)
            SetPropertyValue("TlacJkpov", _tlacJkpov, value)
        End Set
    End Property

    Dim _sklad As String
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Sklad", "Sklad")> Public Property Sklad() As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            SetPropertyValue("Sklad", _sklad, value)
        End Set
    End Property


    ''' <summary>
    ''' Date is a value type, so Datum and the other date properties read as Date.MinValue until
    ''' assigned. In VB that value also compares equal to Nothing with =, but Is Nothing cannot be
    ''' used on it.
    ''' </summary>
    Dim _datum As Date
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    Dim _datumOD As Date
    ''' <summary>
    ''' No check ties DatumOD to DatumDO. A range whose start is later than its end is stored
    ''' exactly as given, and any ordering rule has to be enforced by the code that fills the row.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "DatumOD", "DátumOD")> Public Property DatumOD() As Date
        Get
            Return _datumOD
        End Get
        Set(value As Date)
            SetPropertyValue("DatumOD", _datumOD, value)
        End Set
    End Property

    Dim _datumDO As Date
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "DatumDO", "DátumDO")> Public Property DatumDO() As Date
        Get
            Return _datumDO
        End Get
        Set(value As Date)
            SetPropertyValue("DatumDO", _datumDO, value)
        End Set
    End Property

    Dim _datumK As Date
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "DatumK", "DátumK")> Public Property DatumK() As Date
        Get
            Return _datumK
        End Get
        Set(value As Date)
            SetPropertyValue("DatumK", _datumK, value)
        End Set
    End Property

    Dim _rokmes As Integer
    ''' <summary>
    ''' RokMes (Integer) and RokMesS (String) share a default caption but are separate fields.
    ''' Neither setter derives the other, so both must be assigned to stay consistent.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "RokMes", "Rok Mesiac dokladu")> Public Property RokMes() As Integer
        Get
            Return _rokmes
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("RokMes", _rokmes, Value)
        End Set
    End Property

    Dim _rokmesS As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "RokMesS", "Rok Mesiac dokladu")> Public Property RokMesS() As String
        Get
            Return _rokmesS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("RokMesS", _rokmesS, Value)
        End Set
    End Property

    Dim _datum_vrat As Date
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Datum_vrat", "Dátum vratenia")> Public Property Datum_vrat() As Date
        Get
            Return _datum_vrat
        End Get
        Set(value As Date)
            SetPropertyValue("Datum_vrat", _datum_vrat, value)
        End Set
    End Property


    Dim _CenaPriem As Decimal
    ''' <summary>
    ''' CenaPriem and OkamStav carry no attributes at all. They get no resource caption and no
    ''' ShowInGrid marking, and any UI that builds columns from those attributes will fall back to
    ''' its own handling for them.
    ''' </summary>
    Public Property CenaPriem() As Decimal
        Get
            Return _CenaPriem
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaPriem", _CenaPriem, Value)
        End Set
    End Property

    Dim _OkamStav As Decimal
    Public Property OkamStav() As Decimal
        Get
            Return _OkamStav
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OkamStav", _OkamStav, Value)
        End Set
    End Property

    Dim _rok_vrat As Integer
    ''' <summary>
    ''' Rok_vrat is an Integer, while RokFifo further down is a String. Comparing or copying between
    ''' them needs an explicit conversion.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna)> <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Rok_vrat", "Rok vratenia")> Public Property Rok_vrat() As Integer
        Get
            Return _rok_vrat
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Rok_vrat", _rok_vrat, Value)
        End Set
    End Property

    Dim _kusy As Decimal
    ''' <summary>
    ''' From Kusy through Num1Kusy the numeric properties have a caption but no ShowInGrid
    ''' attribute, unlike the descriptive text fields. Decimal allows fractional quantities, and an
    ''' unset value reads as 0.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kusy", "Predané množstvo")> Public Property Kusy() As Decimal
        Get
            Return _kusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kusy", _kusy, Value)
        End Set
    End Property

    Dim _cisloFa As Decimal
    ''' <summary>
    ''' The invoice-style numbers are held as Decimal, so leading zeros or non-digit characters
    ''' cannot be kept here. The string twins further down exist as separate storage and are not
    ''' filled from these values.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloFa", "CisloFa cisdok1")> Public Property CisloFa() As Decimal
        Get
            Return _cisloFa
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CisloFa", _cisloFa, Value)
        End Set
    End Property

    Dim _cisloFaProti As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloFaProti", "CisloFa cisdok1 Proti")> Public Property CisloFaProti() As Decimal
        Get
            Return _cisloFaProti
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CisloFaProti", _cisloFaProti, Value)
        End Set
    End Property

    Dim _cisloFaProtiS As String
    ''' <summary>
    ''' CisloFaProtiS is not derived from CisloFaProti. Assigning the Decimal leaves this string
    ''' unchanged, so producers must set both when both are shown.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloFaProtiS", "CisloFa cisdok1 Proti string")> Public Property CisloFaProtiS() As String
        Get
            Return _cisloFaProtiS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("CisloFaProtiS", _cisloFaProtiS, Value)
        End Set
    End Property

    Dim _cisloDL As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloDL", "CisloDL cisdok")> Public Property CisloDL() As Decimal
        Get
            Return _cisloDL
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CisloDL", _cisloDL, Value)
        End Set
    End Property

    Dim _cisloDLproti As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloDLproti", "CisloDL cisdok proti")> Public Property CisloDLproti() As Decimal
        Get
            Return _cisloDLproti
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CisloDLproti", _cisloDLproti, Value)
        End Set
    End Property

    Dim _cisloDlProtiS As String
    ''' <summary>
    ''' CisloDLproti and CisloDlProtiS differ in letter case. Each setter passes its own exact
    ''' spelling, which must stay in step with the property name.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CisloDlProtiS", "CisloDl cisdok Proti string")> Public Property CisloDlProtiS() As String
        Get
            Return _cisloDlProtiS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("CisloDlProtiS", _cisloDlProtiS, Value)
        End Set
    End Property

    Dim _kusy_p As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kusy_p", "Vratené množstvo")> Public Property Kusy_p() As Decimal
        Get
            Return _kusy_p
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kusy_p", _kusy_p, Value)
        End Set
    End Property

    Dim _kusy_f As Decimal
    ''' <summary>
    ''' Kusy_f and Kusy_fo have the same fallback caption. In a UI without the resource entries they
    ''' can only be told apart by property name.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kusy_f", "nejake množstvo")> Public Property Kusy_f() As Decimal
        Get
            Return _kusy_f
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kusy_f", _kusy_f, Value)
        End Set
    End Property

    Dim _kusy_fo As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kusy_fo", "nejake množstvo")> Public Property Kusy_fo() As Decimal
        Get
            Return _kusy_fo
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kusy_fo", _kusy_fo, Value)
        End Set
    End Property

    Dim _kusy_xmj2 As Decimal
    ''' <summary>
    ''' Kusy_xmj2 is plain storage like the other quantities. No conversion from Kusy or any unit is
    ''' done in this class.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kusy_xmj2", "Nejaké množstvo")> Public Property Kusy_xmj2() As Decimal
        Get
            Return _kusy_xmj2
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kusy_xmj2", _kusy_xmj2, Value)
        End Set
    End Property

    Dim _cenaBezDph As Decimal
    ''' <summary>
    ''' CenaBezDph and CenaSDph are independent fields. No tax is added or removed here, so a change
    ''' to one leaves the other as it was.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaBezDph", "Cena bez dph")> Public Property CenaBezDph() As Decimal
        Get
            Return _cenaBezDph
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaBezDph", _cenaBezDph, Value)
        End Set
    End Property

    Dim _cenaSDph As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaSDph", "Cena s dph")> Public Property CenaSDph() As Decimal
        Get
            Return _cenaSDph
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaSDph", _cenaSDph, Value)
        End Set
    End Property

    Dim _cenaUct As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaUct", "Cena uct")> Public Property CenaUct() As Decimal
        Get
            Return _cenaUct
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaUct", _cenaUct, Value)
        End Set
    End Property

    Dim _num1 As Decimal
    ''' <summary>
    ''' Num1 and Num1Zaok are stored separately. No rounding happens in this class, so Num1Zaok
    ''' holds whatever the producer computed and can drift from Num1 if only one is updated.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Num1", "Obstar.naklady 1")> Public Property Num1() As Decimal
        Get
            Return _num1
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Num1", _num1, Value)
        End Set
    End Property

    Dim _num1Zaok As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Num1Zaok", "Obstar.naklady 1 Zaok")> Public Property Num1Zaok() As Decimal
        Get
            Return _num1Zaok
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Num1Zaok", _num1Zaok, Value)
        End Set
    End Property

    Dim _num2 As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Num2", "Obstar.naklady 2")> Public Property Num2() As Decimal
        Get
            Return _num2
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Num2", _num2, Value)
        End Set
    End Property

    Dim _pohyb As String
    ''' <summary>
    ''' Pohyb through RokFifo are the text descriptors marked with ShowInGrid. They are plain
    ''' strings with no link to the document numbers above.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Pohyb", "Pohyb")> Public Property Pohyb() As String
        Get
            Return _pohyb
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Pohyb", _pohyb, Value)
        End Set
    End Property

    Dim _protiPohyb As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "ProtiPohyb", "ProtiPohyb")> Public Property ProtiPohyb() As String
        Get
            Return _protiPohyb
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ProtiPohyb", _protiPohyb, Value)
        End Set
    End Property

    Dim _typProtiDoklad As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TypProtiDoklad", "TypProtiDoklad")> Public Property TypProtiDoklad() As String
        Get
            Return _typProtiDoklad
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TypProtiDoklad", _typProtiDoklad, Value)
        End Set
    End Property

    Dim _typDokladu As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TypDokladu", "TypDokladu")> Public Property TypDokladu() As String
        Get
            Return _typDokladu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TypDokladu", _typDokladu, Value)
        End Set
    End Property

    Dim _typProtiPopis As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TypProtiPopis", "TypProtiPopis")> Public Property TypProtiPopis() As String
        Get
            Return _typProtiPopis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TypProtiPopis", _typProtiPopis, Value)
        End Set
    End Property

    Dim _typPopis As String
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TypPopis", "TypPopis")> Public Property TypPopis() As String
        Get
            Return _typPopis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TypPopis", _typPopis, Value)
        End Set
    End Property

    Dim _rokFifo As String
    ''' <summary>
    ''' RokFifo is a String even though its neighbours in meaning, RokMes and Rok_vrat, are
    ''' Integers. Sorting it as text orders values character by character.
    ''' </summary>
    <ShowInGrid(InGrid.implicitna), DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "RokFifo", "RokFifo")> Public Property RokFifo() As String
        Get
            Return _rokFifo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("RokFifo", _rokFifo, Value)
        End Set
    End Property

    Dim _cenaBezKusy As Decimal
    ''' <summary>
    ''' The caption describes a price multiplied by Kusy, for example 2.50 × 4 = 10.00. The setter
    ''' stores whatever it is given, and nothing recalculates it when the price or Kusy change
    ''' later.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaBezKusy", "CenaBez*Kusy")> Public Property CenaBezKusy() As Decimal
        Get
            Return _cenaBezKusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaBezKusy", _cenaBezKusy, Value)
        End Set
    End Property

    Dim _cenaBezKusyZaok As Decimal
    ''' <summary>
    ''' The rounded variant is a separate field, not computed from CenaBezKusy. The rounding rule
    ''' lives wherever the rows are built, and the two can disagree if only one is set.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaBezKusyZaok", "CenaBez*Kusy zaokruhlene")> Public Property CenaBezKusyZaok() As Decimal
        Get
            Return _cenaBezKusyZaok
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaBezKusyZaok", _cenaBezKusyZaok, Value)
        End Set
    End Property

    Dim _cenaBezNum1Kusy As Decimal
    ''' <summary>
    ''' Per the caption, this field combines two products. With price 2.50, Num1 0.30 and Kusy 4 it
    ''' would be 10.00 + 1.20 = 11.20, but the class performs no such arithmetic.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaBezNum1Kusy", "CenaBez*Kusy+Num1*Kusy")> Public Property CenaBezNum1Kusy() As Decimal
        Get
            Return _cenaBezNum1Kusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaBezNum1Kusy", _cenaBezNum1Kusy, Value)
        End Set
    End Property

    Dim _cenaBezNum1KusyZaok As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaBezNum1KusyZaok", "CenaBez*Kusy+Num1*Kusy Zaok")> Public Property CenaBezNum1KusyZaok() As Decimal
        Get
            Return _cenaBezNum1KusyZaok
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaBezNum1KusyZaok", _cenaBezNum1KusyZaok, Value)
        End Set
    End Property

    Dim _cenaUctKusy As Decimal
    ''' <summary>
    ''' CenaUctKusy mirrors CenaBezKusy but uses CenaUct as the price. For example, CenaUct 3.00 and
    ''' Kusy 4 would give 12.00, and only the producer keeps it consistent.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaUctKusy", "CenaUct*Kusy")> Public Property CenaUctKusy() As Decimal
        Get
            Return _cenaUctKusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaUctKusy", _cenaUctKusy, Value)
        End Set
    End Property

    Dim _cenaUctKusyZaok As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaUctKusyZaok", "CenaUct*Kusy Zaok")> Public Property CenaUctKusyZaok() As Decimal
        Get
            Return _cenaUctKusyZaok
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaUctKusyZaok", _cenaUctKusyZaok, Value)
        End Set
    End Property

    Dim _cenaUctNum1Kusy As Decimal
    ''' <summary>
    ''' As with the CenaBez version, this field is described as CenaUct*Kusy plus Num1*Kusy. For
    ''' example, 3.00 × 4 + 0.30 × 4 = 13.20, and the Zaok twin below is likewise set independently.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaUctNum1Kusy", "CenaUct*Kusy+Num1*Kusy")> Public Property CenaUctNum1Kusy() As Decimal
        Get
            Return _cenaUctNum1Kusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaUctNum1Kusy", _cenaUctNum1Kusy, Value)
        End Set
    End Property

    Dim _cenaUctNum1KusyZaok As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaUctNum1KusyZaok", "CenaUct*Kusy+Num1*Kusy Zaok")> Public Property CenaUctNum1KusyZaok() As Decimal
        Get
            Return _cenaUctNum1KusyZaok
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CenaUctNum1KusyZaok", _cenaUctNum1KusyZaok, Value)
        End Set
    End Property

    Dim _num1Kusy As Decimal
    ''' <summary>
    ''' Num1Kusy is the Num1*Kusy term on its own. If a producer sets it, it should equal the
    ''' difference between CenaBezNum1Kusy and CenaBezKusy, though nothing here checks that.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Num1Kusy", "Num1*Kusy")> Public Property Num1Kusy() As Decimal
        Get
            Return _num1Kusy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Num1Kusy", _num1Kusy, Value)
        End Set
    End Property
#End Region


#Region "Name,Code,logString part"
    ''' <summary>
    ''' The override returns String.Empty for every instance, so whatever reads LogString on these
    ''' rows gets no identifying text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

End Class
