' Defines a persistent record for the EcoSun yearly data. It pairs a bank-statement text and a
' KreditDebet value with links to a tPredkontaciaPU and a tPredkontaciaJU record. It also holds
' bank, payment-symbol and IBAN fields. Every property is a field wrapper whose setter hands the
' name, backing field and value to SetPropertyValue, so change tracking comes from the base class.
' No logic ties one property to another here, unlike tPredkontaciaPU.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcosunRocna), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Prekontácia HB", "Prekontácie HB")>
Public Class tPredkontaciaHB
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun and goes straight to the base constructor; no
    ''' validator is registered here, unlike tPredkontaciaPU.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "TextNaVypise", "Text na bankovom výpise")>
    Public Property TextNaVypise() As String
        Get
            Return _textNaVypise
        End Get
        Set
            ' SetPropertyValue receives the property name as a string literal, so renaming a
            ' property without updating its literal breaks change notification for it; the same
            ' pattern holds for every setter below.
            SetPropertyValue("TextNaVypise", _textNaVypise, Value)
        End Set
    End Property
    Dim _textNaVypise As String

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "KreditDebet", "KreditDebet")>
    Public Property KreditDebet() As eHBPredkontKreditDebet
        Get
            Return _kreditDebet
        End Get
        Set
            SetPropertyValue("KreditDebet", _kreditDebet, Value)
        End Set
    End Property
    Dim _kreditDebet As eHBPredkontKreditDebet

    ''' <summary>
    ''' Holds a reference to a tPredkontaciaPU record; the rules in that class's OnChanged stay with
    ''' that record and are not applied here.
    ''' </summary>
    Public Property PredkontaciaPU() As tPredkontaciaPU
        Get
            Return _predkontaciaPU
        End Get
        Set
            SetPropertyValue("PredkontaciaPU", _predkontaciaPU, Value)
        End Set
    End Property
    Dim _predkontaciaPU As tPredkontaciaPU

    Public Property PredkontaciaJU() As tPredkontaciaJU
        Get
            Return _predkontaciaJU
        End Get
        Set
            SetPropertyValue("PredkontaciaJU", _predkontaciaJU, Value)
        End Set
    End Property
    Dim _predkontaciaJU As tPredkontaciaJU

    ''' <summary>
    ''' Size(4) limits the stored column to four characters; this string sits beside PreBanku, which
    ''' carries the same caption text but references a tBankovyUstav record instead.
    ''' </summary>
    <DevExpress.Xpo.Size(4)>
    <DevExpress.Xpo.DisplayName("PlatnostPreBanku")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "PlatnostPreBanku", "Predkontácia platí pre banku")>
    Public Property PlatnostPreBanku() As String
        Get
            Return _platnostPreBanku
        End Get
        Set
            SetPropertyValue("PlatnostPreBanku", _platnostPreBanku, Value)
        End Set
    End Property
    Dim _platnostPreBanku As String

    <DevExpress.Xpo.DisplayName("PreBanku")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "PreBanku", "Predkontácia platí pre banku")>
    Public Property PreBanku() As tBankovyUstav
        Get
            Return _preBanku
        End Get
        Set
            SetPropertyValue("PreBanku", _preBanku, Value)
        End Set
    End Property
    Dim _preBanku As tBankovyUstav

    <DevExpress.Xpo.DisplayName("ZlucitPolozky")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "ZlucitPolozky", "Zlúčiť položky")>
    Public Property ZlucitPolozky() As Boolean
        Get
            Return _zlucitPolozky
        End Get
        Set
            SetPropertyValue("ZlucitPolozky", _zlucitPolozky, Value)
        End Set
    End Property
    Dim _zlucitPolozky As Boolean

    ''' <summary>
    ''' VS allows up to 32 characters, while SS and KS below are limited to 10 each by their Size
    ''' attributes.
    ''' </summary>
    <DevExpress.Xpo.Size(32)>
    <DevExpress.Xpo.DisplayName("VS")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "VS", "Variabilný symbol")>
    Public Property VS() As String
        Get
            Return _VS
        End Get
        Set
            SetPropertyValue("VS", _VS, Value)
        End Set
    End Property
    Dim _VS As String

    <DevExpress.Xpo.Size(10)>
    <DevExpress.Xpo.DisplayName("SS")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "SS", "Špecifický symbol")>
    Public Property SS() As String
        Get
            Return _SS
        End Get
        Set
            SetPropertyValue("SS", _SS, Value)
        End Set
    End Property
    Dim _SS As String

    <DevExpress.Xpo.Size(10)>
    <DevExpress.Xpo.DisplayName("KS")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "KS", "Konštantný symbol")>
    Public Property KS() As String
        Get
            Return _KS
        End Get
        Set
            SetPropertyValue("KS", _KS, Value)
        End Set
    End Property
    Dim _KS As String

    ''' <summary>
    ''' Grouped with ProtiIBAN under the STR_Pomocne caption; neither has a Size attribute, so the
    ''' default string length applies.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "VlastnyIBAN", "Vlastn IBAN")>
    <GroupField(STR_Pomocne)>
    Public Property VlastnyIBAN() As String
        Get
            Return _vlastnyIBAN
        End Get
        Set
            SetPropertyValue("VlastnyIBAN", _vlastnyIBAN, Value)
        End Set
    End Property
    Dim _vlastnyIBAN As String

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaHB), "EcoSunDataRes", "ProtiIBAN", "Proti IBAN")>
    <GroupField(STR_Pomocne)>
    Public Property ProtiIBAN() As String
        Get
            Return _protiIBAN
        End Get
        Set
            SetPropertyValue("ProtiIBAN", _protiIBAN, Value)
        End Set
    End Property
    Dim _protiIBAN As String

    ''' <summary>
    ''' Shared and NonPersistent, so a single Type value serves all instances and is never written
    ''' to the database; nothing in this class assigns it.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()>
    Public Shared EditForm As Type

    Public Const STR_Pomocne As String = "Pomocné"


    ''' <summary>
    ''' Returns an empty string, so records of this type add no text wherever LogString is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
