' Stores one phone call as an XPO record: line, direction, call identifiers, port and number,
' date, ring and call durations, call type, links to an organization, site and person, a note and
' a read flag. Every setter goes through SetPropertyValue, so XPO sees each change. On save,
' unless application logic is switched off, the Prevadzka and Organizacia links are recomputed
' from the Kontakt, APrevadzka and Osoba links, so those two behave as derived values. The nested
' FieldsClass, reached through the shared Fields instance, gives typed operand paths for building
' criteria over these properties, including dotted paths into the linked objects.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<TypTabulkyAttribute(0), Aplikacia(eAplikaciaTyp.advokat),
 NazovTabulky("Hovor", "Hovory")>
Public Class tHovor
    Inherits XpoEcoSun

#Region " Shared "

    ''' <summary>
    ''' Held once per type, not per record, and marked NonPersistent so XPO creates no column for
    ''' it; the same applies to GridForm below.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

    ''' <summary>
    ''' The session must be the application's UnitOfWorkEcoSun, so a record can only be created
    ''' inside that unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region " Kompozit "

#Region " Property "

    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Calls have no log text: the override always yields an empty string, whatever the
            ' property values are.
            Return String.Empty
        End Get
    End Property
#End Region

#End Region

#Region " Property "

    Private _line As String
    ''' <summary>
    ''' Size(4) limits the column to four characters and Indexed adds a database index, so filtering
    ''' by line does not scan the table.
    ''' </summary>
    <Size(4), Indexed, ShowInGrid(InGrid.Standard), DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Line", "Linka")>
    Public Property Line As String
        Get
            Return _line
        End Get
        Set(value As String)
            ' SetPropertyValue assigns the backing field and raises XPO's change notification,
            ' which marks the record as modified for the next save; writing _line directly would
            ' skip that tracking.
            SetPropertyValue("Line", _line, value)
        End Set
    End Property

    Private _way As String
    <Size(4)>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Way", "Smer")>
    Public Property Way As String
        Get
            Return _way
        End Get
        Set(value As String)
            SetPropertyValue("Way", _way, value)
        End Set
    End Property

    Private _id As Integer
    <Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Id", "ID")>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            SetPropertyValue("Id", _id, value)
        End Set
    End Property

    Private _recordNumber As Long
    <Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "RecordNumber", "RecordNumber")>
    Public Property RecordNumber As Long
        Get
            Return _recordNumber
        End Get
        Set(value As Long)
            SetPropertyValue("RecordNumber", _recordNumber, value)
        End Set
    End Property

    Private _yeastarCallId As String
    ''' <summary>
    ''' The external call identifier is stored as text of up to 64 characters and indexed, so a call
    ''' can be found by it quickly.
    ''' </summary>
    <Size(64), Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "YeastarCallId", "Yeastar ID hovoru")>
    Public Property YeastarCallId As String
        Get
            Return _yeastarCallId
        End Get
        Set(value As String)
            SetPropertyValue("YeastarCallId", _yeastarCallId, value)
        End Set
    End Property

    Private _sooPort As String
    <Size(4), Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "SooPort", "Port")>
    Public Property SooPort As String
        Get
            Return _sooPort
        End Get
        Set(value As String)
            SetPropertyValue("SooPort", _sooPort, value)
        End Set
    End Property

    Private _sooLine As String
    <Size(32), Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "SooLine", "Číslo")>
    Public Property SooLine As String
        Get
            Return _sooLine
        End Get
        Set(value As String)
            SetPropertyValue("SooLine", _sooLine, value)
        End Set
    End Property

    Private _park As String
    <Size(5)>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Park", "Park")>
    Public Property Park As String
        Get
            Return _park
        End Get
        Set(value As String)
            SetPropertyValue("Park", _park, value)
        End Set
    End Property

    Private _datum As Date
    <Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Durations are stored as TimeSpan values, separately for ringing and for the connected part
    ''' held in CallTime.
    ''' </summary>
    Private _ringTime As TimeSpan
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Pro_tHovor_RingTime_Zvonenie_Caption", "Zvonenie")>
    Public Property RingTime As TimeSpan
        Get
            Return _ringTime
        End Get
        Set(value As TimeSpan)
            SetPropertyValue("RingTime", _ringTime, value)
        End Set
    End Property

    Private _callTime As TimeSpan
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "CallTime", "Dĺžka hovoru")>
    Public Property CallTime As TimeSpan
        Get
            Return _callTime
        End Get
        Set(value As TimeSpan)
            SetPropertyValue("CallTime", _callTime, value)
        End Set
    End Property

    Private _typ As eTypHovoru
    <Indexed>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypHovoru
        Get
            Return _typ
        End Get
        Set(value As eTypHovoru)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Although it is writable, OnSaving overwrites this link with GetOrganizacia's result whenever
    ''' application logic is on, so a value set directly does not survive a save in that mode.
    ''' </summary>
    Private _Organizacia As tOrganizacia
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Like Organizacia, this is overwritten on save with GetPrevadzka's result when application
    ''' logic is on.
    ''' </summary>
    Private _Prevadzka As tPrevadzka
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As tOsoba
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    Private _Kontakt As tOrganizacia
    ''' <summary>
    ''' Kontakt is the explicitly chosen organization and takes precedence over Osoba when
    ''' Organizacia is derived on save.
    ''' </summary>
    <ShowInGrid(CType(-2, InGrid))>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Kontakt", "Kontakt")>
    Public Property Kontakt As tOrganizacia
        Get
            Return _Kontakt
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Kontakt", _Kontakt, value)
        End Set
    End Property

    Private _aPrevadzka As tPrevadzka
    ''' <summary>
    ''' APrevadzka is the explicitly chosen site; it takes precedence over the person's site and,
    ''' while set, makes the derived Organizacia come out as Nothing unless Kontakt is set.
    ''' </summary>
    <ShowInGrid(CType(-2, InGrid))>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "APrevadzka", "APrevadzka")>
    Public Property APrevadzka As tPrevadzka
        Get
            Return _aPrevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue("APrevadzka", _aPrevadzka, value)
        End Set
    End Property

    Private _Poznamka As String
    ''' <summary>
    ''' Unlimited size maps the note to a large text column, so no length check applies here.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' New calls start unread; the flag is indexed so lists of unread calls can be filtered
    ''' efficiently.
    ''' </summary>
    Private _Precitane As Boolean = False
    <Indexed>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tHovor), "EcoSunDataRes", "Precitane", "Prečítané")>
    Public Property Precitane As Boolean
        Get
            Return _Precitane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Precitane", _Precitane, value)
        End Set
    End Property
#End Region

#Region " Ukladanie "

    ''' <summary>
    ''' Computes the derived links before calling the base OnSaving, so the recomputed values are
    ''' part of the data being saved; with application logic switched off, the stored links are
    ''' saved as they are.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            SetCalculatedFields()

            MyBase.OnSaving()
        End If
    End Sub

#End Region

#Region " Command "

    ''' <summary>
    ''' Recomputes both links on every save, and a Nothing result clears the stored link. The two
    ''' calls do not depend on each other, because GetOrganizacia does not read Prevadzka.
    ''' </summary>
    Private Sub SetCalculatedFields()
        Prevadzka = GetPrevadzka()
        Organizacia = GetOrganizacia()
    End Sub

#End Region

#Region " Function "
    ''' <summary>
    ''' Picks the site in priority order: APrevadzka if set, otherwise the person's site, otherwise
    ''' Nothing. For example, with APrevadzka empty and Osoba set, the result is Osoba.Prevadzka.
    ''' </summary>
    Public Function GetPrevadzka() As tPrevadzka
        Dim aret As Object = Nothing

        If APrevadzka IsNot Nothing Then
            aret = APrevadzka
        ElseIf Osoba IsNot Nothing Then
            aret = Osoba.Prevadzka
        End If
        Return aret
    End Function

    ''' <summary>
    ''' Picks the organization in priority order. Kontakt wins if set. If Kontakt is empty and
    ''' APrevadzka is set, the empty branch leaves the result Nothing, even when Osoba is set. Only
    ''' when both are empty is Osoba.Organizacia used, and with no links at all the result is
    ''' Nothing.
    ''' </summary>
    Public Function GetOrganizacia() As tOrganizacia
        Dim aret As Object = Nothing

        If Kontakt IsNot Nothing Then
            aret = Kontakt
        ElseIf APrevadzka IsNot Nothing Then
        ElseIf Osoba IsNot Nothing Then
            aret = Osoba.Organizacia
        End If
        Return aret
    End Function
#End Region

    ''' <summary>
    ''' Created on first access and reused afterwards, so every caller shares one root FieldsClass
    ''' with no path prefix.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Each property returns a fresh operand for the matching persistent property. For reference
    ''' properties it returns the related type's FieldsClass built with this name, so GetNestedName
    ''' prefixes later names. For example, Fields.Osoba followed by one of tOsoba's fields gives a
    ''' path beginning with "Osoba.".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The property name passed here becomes the prefix that GetNestedName adds to every
        ''' operand this instance produces.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
        Public ReadOnly Property Line() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Line"))
            End Get
        End Property
        Public ReadOnly Property Way() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Way"))
            End Get
        End Property
        Public ReadOnly Property Id() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Id"))
            End Get
        End Property
        Public ReadOnly Property RecordNumber() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RecordNumber"))
            End Get
        End Property
        Public ReadOnly Property SooPort() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SooPort"))
            End Get
        End Property
        Public ReadOnly Property SooLine() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SooLine"))
            End Get
        End Property
        Public ReadOnly Property Park() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Park"))
            End Get
        End Property
        Public ReadOnly Property Datum() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        Public ReadOnly Property RingTime() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RingTime"))
            End Get
        End Property
        Public ReadOnly Property CallTime() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CallTime"))
            End Get
        End Property
        Public ReadOnly Property Typ() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Typ"))
            End Get
        End Property
        ''' <summary>
        ''' Both Organizacia and Kontakt return tOrganizacia.FieldsClass; only the prefix differs,
        ''' so criteria can target either link.
        ''' </summary>
        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property
        Public ReadOnly Property Prevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property
        Public ReadOnly Property Osoba() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("Osoba"))
            End Get
        End Property
        Public ReadOnly Property Kontakt() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Kontakt"))
            End Get
        End Property
        Public ReadOnly Property APrevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("APrevadzka"))
            End Get
        End Property
        Public ReadOnly Property Poznamka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Poznamka"))
            End Get
        End Property
        Public ReadOnly Property Precitane() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Precitane"))
            End Get
        End Property
    End Class

End Class
