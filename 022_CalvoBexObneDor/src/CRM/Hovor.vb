' Records one telephone call as a persistent XPO object. The call data are line, direction, port,
' number, park, date, ring and talk durations, call type and a free note, and the call links to an
' organization, branch and person. Before each save it derives the stored Organizacia and
' Prevadzka from the explicitly chosen links Kontakt, APrevadzka and Osoba, so those two columns
' hold computed values for filtering and grouping. The nested FieldsClass, reached through the
' shared Fields property, gives typed property paths for building criteria over calls and their
' linked objects.
Imports DevExpress.Xpo

Namespace CRM
Public Class Hovor
    Inherits XPObjectObneDor

    Public Sub New()

    End Sub


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Private _Oid As Guid
    ''' <summary>
    ''' The key value is generated by XPO rather than assigned by callers.
    ''' </summary>
    <Key(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Oid", _Oid, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other classes here, a call contributes an empty log text whatever its fields
    ''' hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    Private _line As String
    ''' <summary>
    ''' Size(4) limits the stored column to four characters; Way and SooPort have the same limit,
    ''' SooLine allows 32 and Park 5.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Visible), Size(4), DisplayName("Linka")>
    Public Property Line As String
        Get
            Return _line
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Line", _line, value)
        End Set
    End Property

    Private _way As String
    <Size(4), DisplayName("Smer"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Way As String
        Get
            Return _way
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Way", _way, value)
        End Set
    End Property

    Private _id As Integer
    ''' <summary>
    ''' The index is not declared unique, so the database does not reject two calls with the same
    ''' Id.
    ''' </summary>
    <Indexed(), ShowInGrid(GlobalData.InGrid.Visible)> _
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Id", _id, value)
        End Set
    End Property

    Private _sooPort As String
    <Size(4), DisplayName("Port"), Indexed(), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property SooPort As String
        Get
            Return _sooPort
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SooPort", _sooPort, value)
        End Set
    End Property

    Private _sooLine As String
    ''' <summary>
    ''' The indexes on SooLine and SooPort let lookups by number or port use an index.
    ''' </summary>
    <Size(32), DisplayName("Číslo"), Indexed()>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property SooLine As String
        Get
            Return _sooLine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SooLine", _sooLine, value)
        End Set
    End Property

    Private _park As String
    <DisplayName("Park"), Size(5)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Park As String
        Get
            Return _park
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Park", _park, value)
        End Set
    End Property

    Private _datum As Date
    <DisplayName("Dátum")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' RingTime and CallTime are durations stored as TimeSpan, separate from the point in time held
    ''' in Datum.
    ''' </summary>
    Private _ringTime As TimeSpan
    <DisplayName("Zvonenie")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property RingTime As TimeSpan
        Get
            Return _ringTime
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue("RingTime", _ringTime, value)
        End Set
    End Property

    Private _callTime As TimeSpan
    <DisplayName("Dĺžka hovoru")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property CallTime As TimeSpan
        Get
            Return _callTime
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue("CallTime", _callTime, value)
        End Set
    End Property

    Private _typ As eTypHovoru
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Typ As eTypHovoru
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypHovoru)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    Private _Organizacia As Organizacia
    ''' <summary>
    ''' Do not edit directly: OnSaving overwrites it with GetOrganizacia, so change Kontakt,
    ''' APrevadzka or Osoba instead.
    ''' </summary>
    Public Property Organizacia As Organizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

    Private _Prevadzka As Prevadzka
    ''' <summary>
    ''' Overwritten with GetPrevadzka on every save, like Organizacia above.
    ''' </summary>
    Public Property Prevadzka As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As Prevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property


    Private _Osoba As Osoba
    Public Property Osoba As Osoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As Osoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    Private _Kontakt As Organizacia
    ''' <summary>
    ''' The user's explicit organization choice, never shown in the grid; GetOrganizacia prefers it
    ''' over every other source.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Never)>
    Public Property Kontakt As Organizacia
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue("Kontakt", _Kontakt, value)
        End Set
    End Property


    Private _aPrevadzka As Prevadzka
    ''' <summary>
    ''' Explicitly chosen branch. GetPrevadzka prefers it over the person's branch, and
    ''' GetOrganizacia prefers its Kontakt over the person's organization.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Never)>
    Public Property APrevadzka As Prevadzka
        Get
            Return _aPrevadzka
        End Get
        Set(ByVal value As Prevadzka)
            SetPropertyValue("APrevadzka", _aPrevadzka, value)
        End Set
    End Property


    Private _Poznamka As String
    <DisplayName("Poznámka")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(-1)>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property

    Protected Overrides Sub OnSaving()
        ' The derived fields are set before the base OnSaving runs, so any base saving logic
        ' already sees the updated Prevadzka and Organizacia.
        SetCalculatedFields()
        MyBase.OnSaving()
    End Sub
    Private Sub SetCalculatedFields()
        ' The two lookups are independent (GetOrganizacia does not read Prevadzka), so their order
        ' does not change the result.
        Prevadzka = GetPrevadzka()
        Organizacia = GetOrganizacia()
    End Sub

    ''' <summary>
    ''' Chooses APrevadzka if set, otherwise the person's branch, otherwise Nothing. Example:
    ''' APrevadzka Nothing and Osoba whose Prevadzka is B gives B; if APrevadzka is A, A wins even
    ''' when Osoba belongs to another branch.
    ''' </summary>
    Public Function GetPrevadzka() As Prevadzka
        Dim ret As Object = Nothing
        If APrevadzka IsNot Nothing Then
            ret = APrevadzka
        Else
            If Osoba IsNot Nothing Then
                ret = Osoba.Prevadzka
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Checks Kontakt, then APrevadzka.Kontakt, then Osoba.Organizacia, and once a higher source is
    ''' set the lower ones are not consulted. Example: Kontakt Nothing and APrevadzka set with
    ''' Kontakt Nothing gives Nothing, even if Osoba has an organization.
    ''' </summary>
    Public Function GetOrganizacia() As Organizacia
        Dim ret As Object = Nothing
        If Kontakt IsNot Nothing Then
            ret = Kontakt
        Else
            If APrevadzka IsNot Nothing Then
                ret = APrevadzka.Kontakt
            Else
                If Osoba IsNot Nothing Then
                    ret = Osoba.Organizacia
                End If
            End If
        End If
        Return ret
    End Function

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the base Fields, so Hovor.Fields returns this class's FieldsClass; the instance is
    ''' created on first access and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new OperandProperty, or a nested FieldsClass, named through
    ''' GetNestedName, so criteria over Hovor can be written without string literals for property
    ''' names.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the property name to the base FieldsClass, where GetNestedName uses it to build
        ''' nested paths when this class is reached from another class's fields.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

        Public ReadOnly Property Line As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Line"))
            End Get
        End Property

        Public ReadOnly Property Way As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Way"))
            End Get
        End Property

        Public ReadOnly Property Id As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Id"))
            End Get
        End Property

        Public ReadOnly Property SooPort As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SooPort"))
            End Get
        End Property

        Public ReadOnly Property SooLine As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SooLine"))
            End Get
        End Property

        Public ReadOnly Property Park As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Park"))
            End Get
        End Property

        Public ReadOnly Property Datum As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Datum"))
            End Get
        End Property

        Public ReadOnly Property RingTime As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RingTime"))
            End Get
        End Property

        Public ReadOnly Property CallTime As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CallTime"))
            End Get
        End Property

        Public ReadOnly Property Typ As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Typ"))
            End Get
        End Property

        ''' <summary>
        ''' Typed as Organizacia.FieldsClass so criteria can go on into organization properties.
        ''' Prevadzka, Osoba and APrevadzka below use the base XPObjectObneDor.FieldsClass, so only
        ''' base members are reachable through them.
        ''' </summary>
        Public ReadOnly Property Organizacia As Organizacia.FieldsClass
            Get
                Return New Organizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property

        Public ReadOnly Property Prevadzka As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property

        Public ReadOnly Property Osoba As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Osoba"))
            End Get
        End Property

        Public ReadOnly Property Kontakt As Organizacia.FieldsClass
            Get
                Return New Organizacia.FieldsClass(GetNestedName("Kontakt"))
            End Get
        End Property

        Public ReadOnly Property APrevadzka As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("APrevadzka"))
            End Get
        End Property

        Public ReadOnly Property Poznamka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Poznamka"))
            End Get
        End Property
    End Class

End Class
End Namespace
