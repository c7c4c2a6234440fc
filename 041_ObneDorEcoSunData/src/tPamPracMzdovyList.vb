' Stores one row of an employee's payroll sheet for one employment relationship, year and pay
' item, with twelve monthly columns and a total kept as ready-to-display text rather than numbers.
' The row is an XPO persistent object saved through a UnitOfWorkEcoSun. Every setter goes through
' SetPropertyValue, so each change is tracked. TypPisma carries a font style for rendering the
' row. Poradie, which is indexed, gives the row's position when the rows are listed.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("MzdovyList", "MzdovyList")> <Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSunPlatObm)>
Public Class tPamPracMzdovyList       'Tabuľka s vytvorenými mzdovými listami
    Inherits XpoEcoSun

    ''' <summary>
    ''' The session passed in owns the object, so rows created with it are committed or discarded
    ''' together with that unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    '####################################################################
    '############### VLASTNÉ ############################################
    '####################################################################


    '***********************************************************************************
    '******************* Stĺpce Tabuľky ************************************************
    '***********************************************************************************

    Private _pracovnyPomer As tPamPracovnyPomer
    ''' <summary>
    ''' Číslo prac. pomeru
    ''' </summary>
    ''' <returns></returns>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            ' SetPropertyValue stores the new reference in the backing field and raises the change
            ' notification XPO uses to mark the object as modified; assigning directly to
            ' _pracovnyPomer would skip that.
            SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    Private _rok As Integer
    ''' <summary>
    ''' Rok
    ''' </summary>
    ''' <returns></returns>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' Rok is a plain integer with no range check here, so a zero year is stored as given.
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    Private _mzdovaPolozka As String
    ''' <summary>
    ''' Mzdová položka
    ''' </summary>
    ''' <returns></returns>
    Public Property MzdovaPolozka As String
        Get
            Return _mzdovaPolozka
        End Get
        Set(value As String)
            ' The pay item is kept as a free string, not as a reference, so this class does not
            ' check it against any list.
            SetPropertyValue(Of String)("MzdovaPolozka", _mzdovaPolozka, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' Popis mzdovej položky
    ''' </summary>
    ''' <returns></returns>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Each monthly column is display text, so any number formatting must be done before the value
    ''' is set; nothing here parses or sums these values.
    ''' </summary>
    Private _mes01s As String
    ''' <summary>
    ''' Mesiac 01 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes01s As String
        Get
            Return _mes01s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes01s", _mes01s, value)
        End Set
    End Property

    Private _mes02s As String
    ''' <summary>
    ''' Mesiac 02 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes02s As String
        Get
            Return _mes02s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes02s", _mes02s, value)
        End Set
    End Property

    Private _mes03s As String
    ''' <summary>
    ''' Mesiac 03 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes03s As String
        Get
            Return _mes03s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes03s", _mes03s, value)
        End Set
    End Property

    ''' <summary>
    ''' Mes04s through Mes12s follow the same pattern: one string per month, with the month given by
    ''' the two digits in the name.
    ''' </summary>
    Private _mes04s As String
    ''' <summary>
    ''' Mesiac 04 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes04s As String
        Get
            Return _mes04s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes04s", _mes04s, value)
        End Set
    End Property

    Private _mes05s As String
    ''' <summary>
    ''' Mesiac 05 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes05s As String
        Get
            Return _mes05s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes05s", _mes05s, value)
        End Set
    End Property

    Private _mes06s As String
    ''' <summary>
    ''' Mesiac 06 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes06s As String
        Get
            Return _mes06s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes06s", _mes06s, value)
        End Set
    End Property

    Private _mes07s As String
    ''' <summary>
    ''' Mesiac 07 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes07s As String
        Get
            Return _mes07s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes07s", _mes07s, value)
        End Set
    End Property

    Private _mes08s As String
    ''' <summary>
    ''' Mesiac 08 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes08s As String
        Get
            Return _mes08s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes08s", _mes08s, value)
        End Set
    End Property

    Private _mes09s As String
    ''' <summary>
    ''' Mesiac 09 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes09s As String
        Get
            Return _mes09s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes09s", _mes09s, value)
        End Set
    End Property

    Private _mes10s As String
    ''' <summary>
    ''' Mesiac 10 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes10s As String
        Get
            Return _mes10s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes10s", _mes10s, value)
        End Set
    End Property

    Private _mes11s As String
    ''' <summary>
    ''' Mesiac 11 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes11s As String
        Get
            Return _mes11s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes11s", _mes11s, value)
        End Set
    End Property

    Private _mes12s As String
    ''' <summary>
    ''' Mesiac 12 - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property Mes12s As String
        Get
            Return _mes12s
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mes12s", _mes12s, value)
        End Set
    End Property

    ''' <summary>
    ''' This class does not derive SpoluS from Mes01s to Mes12s, so the code that fills the row must
    ''' keep the total consistent with the months.
    ''' </summary>
    Private _spoluS As String
    ''' <summary>
    ''' Spolu - zobrazenie
    ''' </summary>
    ''' <returns></returns>
    Public Property SpoluS As String
        Get
            Return _spoluS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SpoluS", _spoluS, value)
        End Set
    End Property

    ''' <summary>
    ''' Until a value is assigned, the enum field holds the underlying value 0.
    ''' </summary>
    Private _typPisma As enumTypPisma
    ''' <summary>
    ''' Typ písma
    ''' </summary>
    ''' <returns></returns>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "TypPisma", "Typ písma")>
    Public Property TypPisma() As enumTypPisma
        Get
            Return _typPisma
        End Get
        Set(value As enumTypPisma)
            SetPropertyValue(Of enumTypPisma)("TypPisma", _typPisma, value)
        End Set
    End Property

    Private _poradie As Decimal
    ''' <summary>
    ''' Indexed asks XPO to create a database index on the column, which supports ordering and
    ''' lookups by Poradie. As a Decimal it allows fractional positions, for example 1.5 between
    ''' rows 1 and 2.
    ''' </summary>
    <Indexed>
    Public Property Poradie As Decimal
        Get
            Return _poradie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Poradie", _poradie, value)
        End Set
    End Property

#Region "LogString"
    ''' <summary>
    ''' The row supplies no identifying text for logging, unlike the code-list table that reports
    ''' its name.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property
#End Region

End Class
