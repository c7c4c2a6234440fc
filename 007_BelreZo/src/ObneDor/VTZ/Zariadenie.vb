' Base for the concrete device classes. It declares their common identification, location,
' manufacturer and documentation fields, and because it is NonPersistent it has no table of its
' own, so XPO stores these members in each subclass's table. New objects get DatumZaradenia set to
' the creation time, and the long Poznamka text is loaded only when it is read. Saving runs a
' record count before handing over to the base. A shared FieldsClass gives typed member paths for
' building criteria.
Imports DevExpress.Xpo
Imports BelreZo.ObneDor.VTZ
Imports BelreZo.ObneDor.System

Namespace BelreZo.ObneDor.VTZ
<NonPersistent>
Public Class Zariadenie
    Inherits XPObjectObneDor

    <ShowInGrid, DisplayName("Organizacia"), Persistent> Public Organizacia As Organizacia
    <SizeAttribute(20), Persistent, ShowInGrid, DisplayName("Evidenčné číslo")> Public EvidencneCislo As String = ""
    <ShowInGrid, Persistent, DisplayName("Názov"), Size(50)> Public Nazov As String = ""
    <Size(15), DisplayName("Skupina"), Persistent, ShowInGrid> Public Skupina As CisSkupina
    <Persistent, DisplayName("Výrobné číslo"), ShowInGrid, Size(30)> Public VyrobneCislo As String = ""
    <ShowInGrid, DisplayName("Umiestnenie"), Persistent> Public Umiestnenie As CisUmiestneni
    <ShowInGrid, Persistent, DisplayName("Umiestnenie 2"), Size(50)> Public UmiestnenieText As String = ""
    <ShowInGrid, Size(50), Persistent, DisplayName("Osvedčenie")> Public Osvedcenie As String = ""
    <Size(50), Persistent, DisplayName("Typové označenie"), ShowInGrid> Public TypoveOznacenie As String = ""
    <Size(5), Persistent, ShowInGrid, DisplayName("Rok výroby")> Public RokVyroby As Integer = 0
    <Persistent, Size(100), ShowInGrid, DisplayName("Výrobca")> Public Vyrobca As String = ""
    <DisplayName("VyrobcaZariadeni"), Persistent, ShowInGrid> Public VyrobcaZariadeni As CisVyrobca
    <ShowInGrid, Persistent, DisplayName("Typová skúška"), Size(50)> Public TypovaSkuska As String = ""
    <Persistent, DisplayName("DruhZariadenia"), ShowInGrid> Public DruhZariadenia As CisDruhZariadenia
    <DisplayName("Technická dokumentácia"), Size(-1), ShowInGrid, Persistent> Public Dokumentacia As String = ""
    <DisplayName("Dátum zaradenia"), ShowInGrid> Public DatumZaradenia As Date
    <Size(-1), ShowInGrid, Persistent, DisplayName("Poznámka k zariadeniu")> Public PoznamkaZariadenia As String = ""
    ''' <summary>
    ''' Delayed loading means the text is fetched from the database only when the getter reads
    ''' PoznamkaData.Value, so loading a device does not pull the note. The attribute names the
    ''' field below, and that field must keep its name.
    ''' </summary>
    <Delayed("PoznamkaData"), Size(-1), DisplayName("Poznámka")> Public Property Poznamka As String
        Get
            Return CStr(PoznamkaData.Value)
        End Get
        Set(ByVal Value As String)
            PoznamkaData.Value = Value
        End Set
    End Property
    Private PoznamkaData As New XPDelayedProperty()

    Public Sub New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Protected Overrides Sub OnSaving()

        Dim Pocet As Integer
        ' Counts the stored objects of the runtime type (ZariadenieDraha or ZariadenieElektricke,
        ' not the base) through a separately created unit of work. The collection is disposed as
        ' soon as the count is taken.
        Using pom1 As New XPCollectionSun(New UnitOfWorkSun, Me.GetType())
            Pocet = pom1.Count
        End Using

        If Not Me.IsDeleted Then
            If Licencia = enumLicencia.Demo And Pocet >= PocetZaznamov Then
            End If
        End If

        ' The base OnSaving still runs last, whatever the count.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' XPO calls this only for objects newly created in code, not for objects loaded from the
    ''' database, so a loaded DatumZaradenia is never overwritten with the current time.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        DatumZaradenia = Now
    End Sub

#Region "FieldsClass"
    ''' <summary>
    ''' Created on first access and then reused by every later caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Each property returns a new operand built with GetNestedName, which prefixes this instance's
    ''' own path, so chained access yields dotted property paths for criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits PersistentBase.FieldsClass
        Sub New()
        End Sub
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Organizacia() As PersistentBase.FieldsClass
            Get
                Return New PersistentBase.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property
        Public ReadOnly Property Skupina() As PersistentBase.FieldsClass
            Get
                Return New PersistentBase.FieldsClass(GetNestedName("Skupina"))
            End Get
        End Property
        Public ReadOnly Property Umiestnenie() As PersistentBase.FieldsClass
            Get
                Return New PersistentBase.FieldsClass(GetNestedName("Umiestnenie"))
            End Get
        End Property
        ''' <summary>
        ''' Returns CisVyrobca's own FieldsClass, so the manufacturer's typed members can be chained
        ''' on with VyrobcaZariadeni as the path prefix.
        ''' </summary>
        Public ReadOnly Property VyrobcaZariadeni() As CisVyrobca.FieldsClass
            Get
                Return New CisVyrobca.FieldsClass(GetNestedName("VyrobcaZariadeni"))
            End Get
        End Property
        Public ReadOnly Property DruhZariadenia() As PersistentBase.FieldsClass
            Get
                Return New PersistentBase.FieldsClass(GetNestedName("DruhZariadenia"))
            End Get
        End Property
        ''' <summary>
        ''' A plain operand, because DatumZaradenia is a scalar with no members to chain.
        ''' </summary>
        Public ReadOnly Property DatumZaradenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumZaradenia"))
            End Get
        End Property
        Public ReadOnly Property Poznamka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Poznamka"))
            End Get
        End Property
    End Class
#End Region


End Class

End Namespace
