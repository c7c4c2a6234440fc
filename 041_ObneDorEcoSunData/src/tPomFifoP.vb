Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attribute tags the class as eAplikaciaTyp.Pomocna and names the table FIFOP.
''' </summary>
<Aplikacia(eAplikaciaTyp.Pomocna), NazovTabulky("FIFOP", "FIFOP")>
Public Class tPomFifoP
    Inherits XpoEcoSun

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkEcoSun, so every instance belongs to that unit of
    ''' work.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' rok spracovania
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "RokSpracovania", "Rok Spracovania")>
    Public Property RokSpracovania As String

    ''' <summary>
    ''' Typ pohybu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Tpoh", "Tpoh")>
    Public Property Tpoh As String

    ''' <summary>
    ''' Karta Sklad tovar z tMatSkl
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "KartaOID", "KartaOID")>
    Public Property KartaOID As Guid

    ''' <summary>
    ''' kód materiálu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cmat", "Cmat")>
    Public Property Cmat As String

    ''' <summary>
    ''' Popis
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    ''' <summary>
    ''' jednotka merania
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Jkpov", "Jkpov")>
    Public Property Jkpov As String

    ''' <summary>
    ''' sklad
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As String

    ''' <summary>
    ''' Cena menova bez DPH
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CenaBez", "CenaBez")>
    Public Property CenaBez As Decimal

    ''' <summary>
    ''' Cena menova s DPH
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CenaDph", "CenaDph")>
    Public Property CenaDph As Decimal

    ''' <summary>
    ''' Cena menova
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CenaUct", "CenaUct")>
    Public Property CenaUct As Decimal

    ''' <summary>
    ''' počet kusov
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy", "Kusy")>
    Public Property Kusy As Decimal

    ''' <summary>
    ''' The quantity variants Kusy_p, Kusy_f, Kusy_fo and Kusy_xmj2 are Decimal and default to 0
    ''' when not set. A zero here cannot be told apart from a quantity that was never filled in.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_p", "Kusy_p")>
    Public Property Kusy_p As Decimal

    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_f", "Kusy_f")>
    Public Property Kusy_f As Decimal

    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_fo", "Kusy_fo")>
    Public Property Kusy_fo As Decimal

    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_xmj2", "Kusy_xmj2")>
    Public Property Kusy_xmj2 As Decimal

    ''' <summary>
    ''' obdobie - mesiac
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "ObdobieMesiac", "Obdobie - mesiac")>
    <Indexed>
    Public Property ObdobieMesiac As Integer

    ''' <summary>
    ''' datum
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Datum", "Datum")>
    Public Property Datum As Date

    ''' <summary>
    ''' When Dat_vrat is never assigned, it stays at Date.MinValue rather than Nothing, because Date
    ''' is a value type. Code reading it should treat Date.MinValue as "no date".
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Dat_vrat", "Dat_vrat")>
    Public Property Dat_vrat As Date

    ''' <summary>
    ''' Pocet_b carries Indexed like the document-number columns, so criteria on it can use a
    ''' database index. Its display name is registered under the tFifoPohyb type, not tPomFifoP, so
    ''' its caption is resolved from that class's resource key.
    ''' </summary>
    <DXDisplayName(GetType(tFifoPohyb), "EcoSunDataRes", "Pocet_b", "Pocet_b")>
    <Indexed>
    Public Property Pocet_b As Decimal

    ''' <summary>
    ''' DS - Skladové čísla
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Num1", "Num1")>
    <Indexed>
    Public Property Num1 As Decimal

    ''' <summary>
    ''' OH - číslo objednávky
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Num2", "Num2")>
    <Indexed>
    Public Property Num2 As Decimal

    ''' <summary>
    ''' Skladové doklady DS
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Hs_ax", "Hs_ax")>
    Public Property Hs_ax As String

    ''' <summary>
    ''' Skladové prevodky DS
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Zaz_sz", "Zaz_sz")>
    Public Property Zaz_sz As String

    ''' <summary>
    ''' skladový záznam
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Zaznam", "Zaznam")>
    Public Property Zaznam As String

    ''' <summary>
    ''' Rok fifo
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "RokFifo", "RokFifo")>
    Public Property RokFifo As String

    ''' <summary>
    ''' popis typu dokumentu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "TypPopis", "TypPopis")>
    Public Property TypPopis As String

    ''' <summary>
    ''' popis typu protidokumentu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "TypProtiPopis", "TypProtiPopis")>
    Public Property TypProtiPopis As String

    ''' <summary>
    ''' bloková faktúra
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cisdok", "Cisdok")>
    <Indexed>
    Public Property Cisdok As Decimal
    ''' <summary>
    ''' číslo zákazky
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cisdok1", "Cisdok1")>
    <Indexed>
    Public Property Cisdok1 As Decimal
    ''' <summary>
    ''' Číslo protidokladu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CisdokProti", "CisdokProti")>
    <Indexed>
    Public Property CisdokProti As Decimal
    ''' <summary>
    ''' Doklad protidokladu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CisdokProtiS", "CisdokProtiS")>
    <Indexed>
    Public Property CisdokProtiS As String
    ''' <summary>
    ''' Zákazka protidokladu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cisdok1Proti", "Cisdok1Proti")>
    <Indexed>
    Public Property Cisdok1Proti As Decimal
    ''' <summary>
    ''' Zákazka protidokladu
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cisdok1ProtiS", "Cisdok1ProtiS")>
    <Indexed>
    Public Property Cisdok1ProtiS As String

    ''' <summary>
    ''' Typ pohybu proti
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "TpohProti", "PohybProti")>
    Public Property TpohProti As String

    ''' <summary>
    ''' Every record returns an empty LogString, so no text identifying the row comes from this
    ''' class.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The value is the same regardless of any field value.
            Return String.Empty
        End Get
    End Property

End Class
