' Global settings record built on XpoEcoSunRocna that holds options rather than computing
' anything. Two enum properties choose how JU payments are allocated and in what order, and two
' references name the cash-journal movement classifications for overpayment income and expense.
' The region below groups settings for reducing the VAT statement at year end: a truncation flag,
' two decimal coefficients, references to tPohybCleneniePenaznyDennik records for columns and
' movements, and one tAgendaPenaznyDennik. Each setter goes through SetPropertyValue, so XPO
' tracks the change and raises change notification; the constructor attaches the validator before
' any value is assigned.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.ComponentModel

<AplikaciaAttribute(eAplikaciaTyp.EDI)>
<NazovTabulky("Globálne nastavenia ročné", "Globálne nastavenia ročné")>
Public Class tNastaveniaEcoSunGlobalRocna : Inherits XpoEcoSunRocna

    Public Sub New(session As Session)
        MyBase.New(session)
        ' Each instance creates its own tNastaveniaEcoSunGlobalRocnaValidator and hands what
        ' ValidatorGlobal.PridajValidator returns to InitValidator.
        Dim validator = ValidatorGlobal.PridajValidator(New tNastaveniaEcoSunGlobalRocnaValidator)
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' The allocation method and allocation order are separate enum settings; a new record starts
    ''' with each enum at its zero value until one is assigned.
    ''' </summary>
    Private _VypocetRozuctovaniaUhradJU As eJuVypocetRozuctovaniaUhrad
    Public Property VypocetRozuctovaniaUhradJU As eJuVypocetRozuctovaniaUhrad
        Get
            Return _VypocetRozuctovaniaUhradJU
        End Get
        Set(value As eJuVypocetRozuctovaniaUhrad)
            SetPropertyValue(NameOf(VypocetRozuctovaniaUhradJU), _VypocetRozuctovaniaUhradJU, value)
        End Set
    End Property

    Private _PoradieRozuctovaniaUhradJU As eJuPoradieRozuctovaniaUhrad
    Public Property PoradieRozuctovaniaUhradJU As eJuPoradieRozuctovaniaUhrad
        Get
            Return _PoradieRozuctovaniaUhradJU
        End Get
        Set(value As eJuPoradieRozuctovaniaUhrad)
            SetPropertyValue(NameOf(PoradieRozuctovaniaUhradJU), _PoradieRozuctovaniaUhradJU, value)
        End Set
    End Property

    ''' <summary>
    ''' The Prijem and Vydaj pair keeps distinct classifications for the two directions of an
    ''' overpayment; either may be left unset, since the setters accept Nothing.
    ''' </summary>
    Private _PreplatokPohybPrijem As tPohybCleneniePenaznyDennik
    Public Property PreplatokPohybPrijem As tPohybCleneniePenaznyDennik
        Get
            Return _PreplatokPohybPrijem
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PreplatokPohybPrijem), _PreplatokPohybPrijem, value)
        End Set
    End Property

    Private _PreplatokPohybVydaj As tPohybCleneniePenaznyDennik
    Public Property PreplatokPohybVydaj As tPohybCleneniePenaznyDennik
        Get
            Return _PreplatokPohybVydaj
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PreplatokPohybVydaj), _PreplatokPohybVydaj, value)
        End Set
    End Property

#Region "Nastavenia Kratenie Výkazu DPH pri ukončovaní roka"
    ''' <summary>
    ''' Only a flag is stored here; whatever truncation to hundredths it requests is carried out by
    ''' code that reads it, not by this class.
    ''' </summary>
    Private _koeficientUseknutNaStotiny As Boolean
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobalRocna), "EcoSunDataRes", "KoeficientUseknutNaStotiny ", "Koeficient useknúť na stotiny")>
    Public Property KoeficientUseknutNaStotiny As Boolean
        Get
            Return _koeficientUseknutNaStotiny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KoeficientUseknutNaStotiny), _koeficientUseknutNaStotiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Any Decimal is accepted; the setters apply no range or rounding, so a value such as 0.8567
    ''' is stored as entered regardless of KoeficientUseknutNaStotiny.
    ''' </summary>
    Private _koeficientPriebezny As Decimal
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "KoeficientPriebezny", "Koeficient priebežný")>
    Public Property KoeficientPriebezny As Decimal
        Get
            Return _koeficientPriebezny
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KoeficientPriebezny), _koeficientPriebezny, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from KoeficientPriebezny so that the running coefficient and the year-end
    ''' coefficient can hold different values within the same record.
    ''' </summary>
    Private _koeficientKoncorocny As Decimal
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "KoeficientKoncorocny", "Koeficient koncoročný")>
    Public Property KoeficientKoncorocny As Decimal
        Get
            Return _koeficientKoncorocny
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KoeficientKoncorocny), _koeficientKoncorocny, value)
        End Set
    End Property

    ''' <summary>
    ''' Zaklad, DPH and DPHbezZakladu name three separate column classifications; each points to its
    ''' own tPohybCleneniePenaznyDennik record, so they can be set independently or share one.
    ''' </summary>
    Private _kratenieStlpecZaklad As tPohybCleneniePenaznyDennik
    Public Property KratenieStlpecZaklad As tPohybCleneniePenaznyDennik
        Get
            Return _kratenieStlpecZaklad
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KratenieStlpecZaklad), _kratenieStlpecZaklad, value)
        End Set
    End Property

    Private _kratenieStlpecDPH As tPohybCleneniePenaznyDennik
    Public Property KratenieStlpecDPH As tPohybCleneniePenaznyDennik
        Get
            Return _kratenieStlpecDPH
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KratenieStlpecDPH), _kratenieStlpecDPH, value)
        End Set
    End Property

    Private _KratenieStlpecDPHbezZakladu As tPohybCleneniePenaznyDennik
    Public Property KratenieStlpecDPHbezZakladu As tPohybCleneniePenaznyDennik
        Get
            Return _KratenieStlpecDPHbezZakladu
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KratenieStlpecDPHbezZakladu), _KratenieStlpecDPHbezZakladu, value)
        End Set
    End Property

    ''' <summary>
    ''' KoeficientPohybDPH, KoeficientPohybPrijem and KoeficientPohybVydaj reference the movement
    ''' classifications used for the coefficient, split by VAT, income and expense.
    ''' </summary>
    Private _koeficientPohybDPH As tPohybCleneniePenaznyDennik
    Public Property KoeficientPohybDPH As tPohybCleneniePenaznyDennik
        Get
            Return _koeficientPohybDPH
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KoeficientPohybDPH), _koeficientPohybDPH, value)
        End Set
    End Property

    Private _koeficientPohybPrijem As tPohybCleneniePenaznyDennik
    Public Property KoeficientPohybPrijem As tPohybCleneniePenaznyDennik
        Get
            Return _koeficientPohybPrijem
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KoeficientPohybPrijem), _koeficientPohybPrijem, value)
        End Set
    End Property

    Private _koeficientPohybVydaj As tPohybCleneniePenaznyDennik
    Public Property KoeficientPohybVydaj As tPohybCleneniePenaznyDennik
        Get
            Return _koeficientPohybVydaj
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KoeficientPohybVydaj), _koeficientPohybVydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' The only reference here to a tAgendaPenaznyDennik rather than a movement classification.
    ''' </summary>
    Private _koeficientAgenda As tAgendaPenaznyDennik
    Public Property KoeficientAgenda As tAgendaPenaznyDennik
        Get
            Return _koeficientAgenda
        End Get
        Set(value As tAgendaPenaznyDennik)
            SetPropertyValue(NameOf(KoeficientAgenda), _koeficientAgenda, value)
        End Set
    End Property

    ''' <summary>
    ''' KrateniePohybZaklad, KrateniePohybDPH and KratenieBezZakladuPohyb are movement references
    ''' that mirror the three Kratenie column settings above.
    ''' </summary>
    Private _krateniePohybZaklad As tPohybCleneniePenaznyDennik
    Public Property KrateniePohybZaklad As tPohybCleneniePenaznyDennik
        Get
            Return _krateniePohybZaklad
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KrateniePohybZaklad), _krateniePohybZaklad, value)
        End Set
    End Property

    Private _krateniePohybDPH As tPohybCleneniePenaznyDennik
    Public Property KrateniePohybDPH As tPohybCleneniePenaznyDennik
        Get
            Return _krateniePohybDPH
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KrateniePohybDPH), _krateniePohybDPH, value)
        End Set
    End Property

    Private _kratenieBezZakladuPohyb As tPohybCleneniePenaznyDennik
    Public Property KratenieBezZakladuPohyb As tPohybCleneniePenaznyDennik
        Get
            Return _kratenieBezZakladuPohyb
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(KratenieBezZakladuPohyb), _kratenieBezZakladuPohyb, value)
        End Set
    End Property

#End Region



    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returning an empty string means log entries carry no identifying text for this
            ' settings record.
            Return String.Empty
        End Get
    End Property
End Class
