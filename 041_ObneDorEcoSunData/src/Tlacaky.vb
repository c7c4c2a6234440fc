' Holds data for printed reports in plain objects: a task calendar split into weeks and task rows,
' a case with its numbered priced lines, and a delivery run with its item lines. Each class is
' marked NonPersistent, so XPO maps it to no table. Callers build the objects in a
' UnitOfWorkEcoSun, fill the properties and hand the parent, whose lists carry the children, to
' the report. Every LogString override returns an empty string.
Imports ObneDor.Fw.Data

''' <summary>
''' Calendar report root: a filter caption plus two lists, one of week rows and one of task rows,
''' each filled by the caller.
''' </summary>
<DevExpress.Xpo.NonPersistent, VisibleForReport>
Public Class tTlacakKalendarPoZodpovednych

    Inherits ObneDor.Fw.Data.XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' The backing store is a private auto-property, not a field, and the public wrapper only
    ''' passes the value through, so nothing is validated or signalled on set.
    ''' </summary>
    Private Property _filterTextDatumOddDo As String
    ''' <summary>
    ''' DXDisplayName looks up the caption under key FilterTextDatumOdDo in the EcoSunDataRes
    ''' resources and falls back to the Slovak text given last when none is found.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych), "EcoSunDataRes", "FilterTextDatumOdDo", "Filter dátum od-do")>
    Public Property FilterTextDatumOdDo As String
        Get
            Return _filterTextDatumOddDo
        End Get
        Set(value As String)
            _filterTextDatumOddDo = value
        End Set
    End Property

    ''' <summary>
    ''' No constructor creates this list, so it is Nothing until the caller assigns one, and readers
    ''' must check before iterating.
    ''' </summary>
    Private Property _ulohyZaTyzden As List(Of tUlohyZaTyzden)
    <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych), "EcoSunDataRes", "UlohyZaTyzden", "Úlohy za týždeň")>
    Public Property UlohyZaTyzden As List(Of tUlohyZaTyzden)
        Get
            Return _ulohyZaTyzden
        End Get
        Set(value As List(Of tUlohyZaTyzden))
            _ulohyZaTyzden = value
        End Set
    End Property

    ''' <summary>
    ''' Task rows sit in a flat list beside the week list, and nothing in these classes links a task
    ''' row to a week row.
    ''' </summary>
    Private Property _ulohy As List(Of tUlohaKalendarDetail)
    <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public Property Ulohy As List(Of tUlohaKalendarDetail)
        Get
            Return _ulohy
        End Get
        Set(value As List(Of tUlohaKalendarDetail))
            _ulohy = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so the object adds no text wherever the base class reads LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty

        End Get
    End Property

    <DevExpress.Xpo.NonPersistent, VisibleForReport>
    Public Class tUlohyZaTyzden

        Inherits ObneDor.Fw.Data.XPObjectObneDor

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)

        End Sub

        ''' <summary>
        ''' Holds the week's date range as display text, not as dates, so any ordering by date has
        ''' to happen on the source values, because this text would sort as a string.
        ''' </summary>
        Private Property _tyzdenTextDatumOddDo As String
        <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych.tUlohyZaTyzden), "EcoSunDataRes", "TyzdenTextDatumOddDo", "Týždeň dátum od-do")>
        Public Property TyzdenTextDatumOddDo As String
            Get
                Return _tyzdenTextDatumOddDo
            End Get
            Set(value As String)
                _tyzdenTextDatumOddDo = value
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty

            End Get
        End Property

    End Class

    <DevExpress.Xpo.NonPersistent, VisibleForReport>
    Public Class tUlohaKalendarDetail

        Inherits ObneDor.Fw.Data.XPObjectObneDor

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)

        End Sub

        ''' <summary>
        ''' Termin is a Date value type, so a row whose deadline is never set reports Date.MinValue
        ''' (1 January of year 1) rather than Nothing.
        ''' </summary>
        Private Property _termin As Date
        <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail), "EcoSunDataRes", "Termin", "Termín")>
        Public Property Termin As Date
            Get
                Return _termin
            End Get
            Set(value As Date)
                _termin = value
            End Set
        End Property

        Private Property _zadanie As String
        <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail), "EcoSunDataRes", "Zadanie", "Zadanie")>
        Public Property Zadanie As String
            Get
                Return _zadanie
            End Get
            Set(value As String)
                _zadanie = value
            End Set
        End Property

        ''' <summary>
        ''' Holds a user object in memory only, and because this class is not persisted, no
        ''' association is stored for it.
        ''' </summary>
        Private Property _zodpovedny As ObneDor.Fw.Data.tUzivatel
        <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail), "EcoSunDataRes", "Termin", "Zodpovedný")>
        Public Property Zodpovedny As ObneDor.Fw.Data.tUzivatel
            Get
                Return _zodpovedny
            End Get
            Set(value As ObneDor.Fw.Data.tUzivatel)
                _zodpovedny = value
            End Set
        End Property

        ''' <summary>
        ''' Keeps the deadline's week as text, separate from Termin, and setting Termin does not
        ''' update it.
        ''' </summary>
        Private Property _tyzdenTerminu As String
        <System.ComponentModel.DXDisplayName(GetType(tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail), "EcoSunDataRes", "Zadanie", "Týždeň termínu")>
        Public Property TyzdenTerminu As String
            Get
                Return _tyzdenTerminu
            End Get
            Set(value As String)
                _tyzdenTerminu = value
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty

            End Get
        End Property
    End Class

End Class

''' <summary>
''' Derives from XpoEcoSun rather than XPObjectObneDor and has no VisibleForReport attribute,
''' unlike the calendar holders.
''' </summary>
<DevExpress.Xpo.NonPersistent>
Public Class tTlacakPripadVE
    Inherits XpoEcoSun

    ''' <summary>
    ''' These auto-properties have no initial value, so Pripad and Polozky stay Nothing until set,
    ''' and the report must not assume a list exists.
    ''' </summary>
    Public Property Pripad As tPripad
    Public Property RokVE As String

    Public Property Polozky As List(Of tTlacakPolPripadVE)

    ''' <summary>
    ''' Accepts any Session but casts it with CType to UnitOfWorkEcoSun, so a session of another
    ''' type throws InvalidCastException at run time, while Nothing passes through as Nothing.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class

<DevExpress.Xpo.NonPersistent>
Public Class tTlacakPolPripadVE
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Uses the same cast as the case class, so a case and its lines can be built from one session
    ''' passed as a plain Session.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' Poradie holds the order number the caller sets, and the position in the list is never
    ''' checked against it.
    ''' </summary>
    Public Property Poradie As Integer
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property Mnozstvo As Decimal
    Public Property MJ As String
    Public Property sadzbaDPH As String
    ''' <summary>
    ''' The unit price and the line total are stored separately, and nothing here derives
    ''' celkomBezDPH from Mnozstvo and cenaBezDPH, so the caller keeps them consistent.
    ''' </summary>
    Public Property cenaBezDPH As Decimal
    Public Property celkomBezDPH As Decimal

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class


''' <summary>
''' Header of a delivery run with text fields for the delivery notes, origin, destination and
''' vehicle plate, a date, and its item lines.
''' </summary>
<DevExpress.Xpo.NonPersistent>
Public Class tTlacakRozvozValbevik
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    Public Property DodacieListy As String
    Public Property Odkial As String
    Public Property Kam As String
    Public Property VozidloSPZ As String
    Public Property Datum As Date
    ''' <summary>
    ''' Polozky is a public field rather than a property and starts as an empty list, so it is never
    ''' Nothing unless reassigned.
    ''' </summary>
    Public Polozky As List(Of tTlacakRozvozValbevikPol)

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Creating the list here lets callers Add lines straight after construction.
        Polozky = New List(Of tTlacakRozvozValbevikPol)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
<DevExpress.Xpo.NonPersistent>
Public Class tTlacakRozvozValbevikPol
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    Public Property CisloKarty As String
    Public Property NazovKarty As String
    Public Property Mj As String
    Public Property Mnozstvo As Decimal
    ''' <summary>
    ''' Mnozstvo and Hmotnost are separate values on each line, and no total weight is summed in
    ''' these classes.
    ''' </summary>
    Public Property Hmotnost As Decimal

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
