' Persists a FIFO item for one tPolFS, storing Prijem and Vydaj totals plus twelve numbered Vydaj
' values and twelve numbered Zapor values. Its tFifoPohyb records are grouped in two aggregated
' collections, RozpadPrijem and RozpadVydaj, each filled from the matching association on the
' tFifoPohyb side, so one tFifoPohyb can belong to two different items. The class computes none of
' its amounts: callers write them through the setters, and each setter routes through
' SetPropertyValue so the owning UnitOfWorkEcoSun sees the change. New instances get Triedenie
' reset in AfterConstruction unless application logic is switched off.
Imports ObneDor.Fw.Data
Imports ObneDor.fw.Base
Imports DevExpress.Xpo

<Fw.Data.NazovTabulky("Položka FIFO", "Položky FIFO")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Cselnik)> _
<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tPolFifo
    Inherits XpoEcoSunRocna

    Private DelDoklad As tDoklad

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.new(session)
    End Sub

    ''' <summary>
    ''' The getter reads _pol and the setter writes _Pol. Visual Basic names are not case-sensitive,
    ''' so both refer to the one field declared below.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Pol", "Pol")> _
    Public Property Pol As tPolFS
        Get
            Return _pol
        End Get
        Set(ByVal value As tPolFS)
            ' The explicit Of tPolFS only fixes the generic type that would otherwise be inferred.
            ' SetPropertyValue raises a change notice only when the new reference differs from the
            ' stored one.
            SetPropertyValue(Of tPolFS)("Pol", _Pol, value)
        End Set
    End Property
    Private _Pol As tPolFS

    ''' <summary>
    ''' Aggregated makes each tFifoPohyb in this collection part of this item, so deleting the item
    ''' deletes them too. The association name must stay identical to the one on
    ''' tFifoPohyb.ZapisNaPrijem, and the string given to GetCollection must match this property's
    ''' name, or XPO cannot pair the two ends.
    ''' </summary>
    <Aggregated, Association("Fifo-Prijem", GetType(tFifoPohyb))> _
    Public Overridable ReadOnly Property RozpadPrijem As XPCollectionSun
        Get
            Return CType(GetCollection("RozpadPrijem"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Mirrors RozpadPrijem for the Fifo-Vydaj side and pairs with tFifoPohyb.PrisloZVydaja. A
    ''' tFifoPohyb set on both sides belongs to two items and is deleted when either of them is
    ''' deleted.
    ''' </summary>
    <Aggregated, Association("Fifo-Vydaj", GetType(tFifoPohyb))> _
    Public Overridable ReadOnly Property RozpadVydaj As XPCollectionSun
        Get
            Return CType(GetCollection("RozpadVydaj"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' A plain integer with no rules in this class; AfterConstruction is the only place here that
    ''' assigns it.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Triedenie", "Triedenie")> _
    Public Property Triedenie As Integer
        Get
            Return _triedenie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Triedenie", _triedenie, value)
        End Set
    End Property
    Private _triedenie As Integer

    ''' <summary>
    ''' XPO calls AfterConstruction for objects created in code, not for objects loaded from the
    ''' database, so loaded rows keep their stored Triedenie.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        ' When AplikacnaLogikaVypnuta is set, the early return skips the reset and Triedenie is
        ' left as it is.
        If AplikacnaLogikaVypnuta Then
            Return
        End If

        ' Assigned through the property, so this write goes through SetPropertyValue like any
        ' other change.
        Triedenie = 0
    End Sub


    ''' <summary>
    ''' Vydaj and Prijem are stored totals. Nothing in this class keeps them in step with the
    ''' numbered Vydaj01 to Vydaj12 values or with the two collections, so code that changes one
    ''' must update the others itself.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj", "Výdaj")> _
    Public Property Vydaj() As Decimal
        Get
            Return _vydaj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj", _vydaj, value)
        End Set
    End Property
    Private _vydaj As Decimal

    ''' <summary>
    ''' The display attribute takes the caption from the EcoSunDataRes resources under the key
    ''' Prijem, and falls back to the literal text given when no resource entry is found.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Prijem", "Príjem")> _
    Public Property Prijem() As Decimal
        Get
            Return _Prijem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Prijem", _Prijem, value)
        End Set
    End Property
    Private _Prijem As Decimal


    ''' <summary>
    ''' First of twelve numbered Vydaj properties with the same shape. Each one stores a Decimal and
    ''' rejects nothing, so zero and negative amounts are accepted.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj01", "Výdaj 01")> _
    Public Property Vydaj01() As Decimal
        Get
            Return _Vydaj01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj01", _Vydaj01, value)
        End Set
    End Property
    Private _Vydaj01 As Decimal

    ''' <summary>
    ''' Adding or renaming one of these columns means changing the property name, the
    ''' SetPropertyValue string and the resource key in the display attribute together.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj02", "Výdaj 02")> _
    Public Property Vydaj02() As Decimal
        Get
            Return _Vydaj02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj02", _Vydaj02, value)
        End Set
    End Property
    Private _Vydaj02 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj03", "Výdaj 03")> _
    Public Property Vydaj03() As Decimal
        Get
            Return _Vydaj03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj03", _Vydaj03, value)
        End Set
    End Property
    Private _Vydaj03 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj04", "Výdaj 04")> _
    Public Property Vydaj04() As Decimal
        Get
            Return _Vydaj04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj04", _Vydaj04, value)
        End Set
    End Property
    Private _Vydaj04 As Decimal

    ''' <summary>
    ''' Decimal keeps amounts exact in base ten, so sums over these fields avoid the rounding drift
    ''' of Double.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj05", "Výdaj 05")> _
    Public Property Vydaj05() As Decimal
        Get
            Return _Vydaj05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj05", _Vydaj05, value)
        End Set
    End Property
    Private _Vydaj05 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj06", "Výdaj 06")> _
    Public Property Vydaj06() As Decimal
        Get
            Return _Vydaj06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj06", _Vydaj06, value)
        End Set
    End Property
    Private _Vydaj06 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj07", "Výdaj 07")> _
    Public Property Vydaj07() As Decimal
        Get
            Return _Vydaj07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj07", _Vydaj07, value)
        End Set
    End Property
    Private _Vydaj07 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj08", "Výdaj 08")> _
    Public Property Vydaj08() As Decimal
        Get
            Return _Vydaj08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj08", _Vydaj08, value)
        End Set
    End Property
    Private _Vydaj08 As Decimal


    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj09", "Výdaj 09")> _
    Public Property Vydaj09() As Decimal
        Get
            Return _Vydaj09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj09", _Vydaj09, value)
        End Set
    End Property
    Private _Vydaj09 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj10", "Výdaj 10")> _
    Public Property Vydaj10() As Decimal
        Get
            Return _Vydaj10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj10", _Vydaj10, value)
        End Set
    End Property
    Private _Vydaj10 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj11", "Výdaj 11")> _
    Public Property Vydaj11() As Decimal
        Get
            Return _Vydaj11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj11", _Vydaj11, value)
        End Set
    End Property
    Private _Vydaj11 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Vydaj12", "Výdaj 12")> _
    Public Property Vydaj12() As Decimal
        Get
            Return _Vydaj12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Vydaj12", _Vydaj12, value)
        End Set
    End Property
    Private _Vydaj12 As Decimal

    ''' <summary>
    ''' Unlike the Vydaj properties, the twelve Zapor properties carry ShowInGrid with InGrid.Skryt
    ''' for the framework's grid handling. Their fallback captions are the bare property names
    ''' rather than separate text.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor01", "Zapor01")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor01 As Decimal
        Get
            Return _Zapor01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor01", _Zapor01, value)
        End Set
    End Property
    Private _Zapor01 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor02", "Zapor02")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor02() As Decimal
        Get
            Return _Zapor02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor02", _Zapor02, value)
        End Set
    End Property
    Private _Zapor02 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor03", "Zapor03")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor03() As Decimal
        Get
            Return _Zapor03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor03", _Zapor03, value)
        End Set
    End Property
    Private _Zapor03 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor04", "Zapor04")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor04() As Decimal
        Get
            Return _Zapor04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor04", _Zapor04, value)
        End Set
    End Property
    Private _Zapor04 As Decimal

    ''' <summary>
    ''' Each Zapor value is stored independently of the Vydaj value with the same number; nothing
    ''' here derives one from the other.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor05", "Zapor05")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor05() As Decimal
        Get
            Return _Zapor05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor05", _Zapor05, value)
        End Set
    End Property
    Private _Zapor05 As Decimal


    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor06", "Zapor06")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor06() As Decimal
        Get
            Return _Zapor06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor06", _Zapor06, value)
        End Set
    End Property
    Private _Zapor06 As Decimal


    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor07", "Zapor07")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor07() As Decimal
        Get
            Return _Zapor07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor07", _Zapor07, value)
        End Set
    End Property
    Private _Zapor07 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor08", "Zapor08")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor08() As Decimal
        Get
            Return _Zapor08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor08", _Zapor08, value)
        End Set
    End Property
    Private _Zapor08 As Decimal


    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor09", "Zapor09")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor09() As Decimal
        Get
            Return _Zapor09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor09", _Zapor09, value)
        End Set
    End Property
    Private _Zapor09 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor10", "Zapor10")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor10() As Decimal
        Get
            Return _Zapor10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor10", _Zapor10, value)
        End Set
    End Property
    Private _Zapor10 As Decimal

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor11", "Zapor11")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor11() As Decimal
        Get
            Return _Zapor11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor11", _Zapor11, value)
        End Set
    End Property
    Private _Zapor11 As Decimal

    ''' <summary>
    ''' Zapor12 closes the series. Code that reaches these properties by name must use the two-digit
    ''' form, for example Zapor01 rather than Zapor1.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFifo), "EcoSunDataRes", "Zapor12", "Zapor12")> _
    <ShowInGrid(fw.Data.InGrid.Skryt)> _
    Public Property Zapor12() As Decimal
        Get
            Return _Zapor12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zapor12", _Zapor12, value)
        End Set
    End Property
    Private _Zapor12 As Decimal

    ''' <summary>
    ''' Overrides the base LogString with an empty string for every instance, so none of the amounts
    ''' or links here appear in it.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
