' Persists one ELDP record of an employment with XPO: a year, a ZnakPoistenia value, an insured
' period PoistOd to PoistDo, amounts and day counts, a send date and three flags. Every stored
' property writes its private backing field through SetPropertyValue, so XPO sees each change.
' PocetDni and PocetListov are worked out on each read and have no setter. PocetListov queries
' every tPamELDP row of the same PamPracovnyPomer. The shared Fields object gives typed criteria
' operands named after the properties, so queries can be built without string literals.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Evidenčný list DP", "Evidenčné listy DP")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.LimitovaneInsertUpdateDellete)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSunDataMzdy)>
Public Class tPamELDP : Inherits XpoEcoSun

    ''' <summary>
    ''' Shared per class and hiding the base members of the same name, so each class keeps its own
    ''' form types; NonPersistent keeps XPO from mapping them to columns.
    ''' </summary>
    <NonPersistent()> Public Shared Shadows EditForm As Type
    <NonPersistent()> Public Shared Shadows GridForm As Type

    ''' <summary>
    ''' XPO creates and loads instances of this class through this session constructor.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed makes XPO create a database index on the Rok column.
    ''' </summary>
    <IndexedAttribute()>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "Rok", "Kalendárny rok")> Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' The name passed to SetPropertyValue must match the property name, because XPO uses
            ' it for change notification and tracking; every setter below follows the same
            ' pattern.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "ZnakPoistenia", "Znak poistenia")> Public Property ZnakPoistenia As enumZnakPoistenia
        Get
            Return _znakPoistenia
        End Get
        Set(ByVal value As enumZnakPoistenia)
            SetPropertyValue("ZnakPoistenia", _znakPoistenia, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "PoistOd", "Od")> Public Property PoistOd As Date
        Get
            Return _poistOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PoistOd", _poistOd, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "PoistDo", "Do")> Public Property PoistDo As Date
        Get
            Return _poistDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PoistDo", _poistDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Counts calendar days with both ends included: PoistOd and PoistDo on the same day give 0 + 1
    ''' = 1, and the 1st to the 30th of a month gives 29 + 1 = 30.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "PocetDni", "Počet dní")> Public ReadOnly Property PocetDni As Integer
        Get
            ' Comparing a Date with Nothing compares it with the default Date value, which an
            ' unset backing field holds, so a period with either end unset yields 0. If PoistDo is
            ' three days before PoistOd, the result is -3 + 1 = -2.
            If PoistOd <> Nothing AndAlso PoistDo <> Nothing Then
                Return CInt(DateDiff(DateInterval.Day, PoistOd, PoistDo) + 1)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' VZ, VZvylucDoba and DniVylucDoba are stored as given; nothing in this class derives them or
    ''' checks them against PocetDni.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "VZ", "Vymeriavací základ")> Public Property VZ As Decimal
        Get
            Return _VZ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZ", _VZ, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "VZvylucDoba", "VZ počas vylúč.dôb")> Public Property VZvylucDoba As Decimal
        Get
            Return _VZvylucDoba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZvylucDoba", _VZvylucDoba, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "DniVylucDoba", "Kal.dni počas vylúč.dôb")> Public Property DniVylucDoba As Integer
        Get
            Return _DniVylucDoba
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("DniVylucDoba", _DniVylucDoba, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Hide), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "DniVDNariadVolno", "Dni VD nar. voľno")> Public Property DniVDNariadVolno As Integer
        Get
            Return _dniVDNariadVolno
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("DniVDNariadVolno", _dniVDNariadVolno, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "DatOdoslania", "Dátum odoslania")> Public Property DatOdoslania As Date
        Get
            Return _datOdoslania
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatOdoslania", _datOdoslania, value)
        End Set
    End Property

    ''' <summary>
    ''' The three flags are independent Booleans; nothing here keeps them consistent with each other
    ''' or with DatOdoslania.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "Opravny", "Opravný ELDP")> Public Property Opravny As Boolean
        Get
            Return _Opravny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Opravny", _Opravny, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "Odoslany", "Odoslaný do SP")> Public Property Odoslany As Boolean
        Get
            Return _Odoslany
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Odoslany", _Odoslany, value)
        End Set
    End Property
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "Importovany", "Importovaný")> Public Property Importovany As Boolean
        Get
            Return _Importovany
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Importovany", _Importovany, value)
        End Set
    End Property

    ''' <summary>
    ''' Counts sheets for the whole employment rather than for this record: the rows that share this
    ''' PamPracovnyPomer are counted and divided by 13, rounding up. So 13 rows give 1, 14 give
    ''' ceil(1.08) = 2, and 27 give ceil(2.08) = 3.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "PocetListov", "Počet listov")> Public ReadOnly Property PocetListov As Integer
        Get
            ' Without an employment there is no Oid to filter by, so 0 is returned and no query
            ' runs.
            If PamPracovnyPomer Is Nothing Then Return 0
            ' Sum(1) adds one per matching row, which gives a row count, and the Oid goes in as
            ' the ? parameter. CDbl converts the Object result before the division. Every read
            ' evaluates the aggregate again.
            Return CInt(Math.Ceiling(CDbl(Uow.Evaluate(Of tPamELDP)(CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("PamPracovnyPomer.Oid=?", Me.PamPracovnyPomer.Oid))) / 13))
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base member with an empty string, so instances supply no log text of their
    ''' own.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs the two ends only if the tPamPracovnyPomer side uses the same association name.
    ''' Persistent stores the reference in a column named PracovnyPomer.
    ''' </summary>
    <Association("PracPomer-PamELDP", GetType(tPamPracovnyPomer))>
    <Persistent("PracovnyPomer")>
    <DXDisplayName(GetType(tPamELDP), "EcoSunDataRes", "PamPracovnyPomer", "PAM pracovný pomer")>
    Public Property PamPracovnyPomer As tPamPracovnyPomer
        Get
            Return _pamPracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue("PamPracovnyPomer", _pamPracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' A class-level Dim makes these backing fields private; the Date fields start at the default
    ''' Date value that PocetDni treats as unset.
    ''' </summary>
    Dim _
    _rok As Integer,
    _znakPoistenia As enumZnakPoistenia,
    _poistOd As Date,
    _poistDo As Date,
    _VZ As Decimal,
    _VZvylucDoba As Decimal,
    _DniVylucDoba As Integer,
    _dniVDNariadVolno As Integer,
    _datOdoslania As Date,
    _Opravny As Boolean,
    _Odoslany As Boolean,
    _Importovany As Boolean,
    _pamPracovnyPomer As tPamPracovnyPomer

    ''' <summary>
    ''' Created on first read and reused after that. It is built with no property name, so its
    ''' operands are top-level paths.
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
    ''' Pairs a name constant with an OperandProperty for each field. Every operand passes through
    ''' GetNestedName, so an instance made with a property name yields paths under that property.
    ''' </summary>
    Public Class FieldsClass : Inherits XpoEcoSunPlatnyOdDo.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each constant must equal the property name it stands for; renaming a property without
        ''' its constant leaves criteria naming a member that no longer exists.
        ''' </summary>
        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property

        Public Const ZnakPoisteniaFieldName As String = "ZnakPoistenia"
        Public ReadOnly Property ZnakPoistenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZnakPoisteniaFieldName))
            End Get
        End Property

        Public Const PoistOdFieldName As String = "PoistOd"
        Public ReadOnly Property PoistOd As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoistOdFieldName))
            End Get
        End Property
        Public Const PoistDoFieldName As String = "PoistDo"
        Public ReadOnly Property PoistDo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoistDoFieldName))
            End Get
        End Property

        Public Const VZFieldName As String = "VZ"
        Public ReadOnly Property VZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VZFieldName))
            End Get
        End Property

        Public Const VZvylucDobaFieldName As String = "VZvylucDoba"
        Public ReadOnly Property VZvylucDoba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VZvylucDobaFieldName))
            End Get
        End Property

        Public Const DniVylucDobaFieldName As String = "DniVylucDoba"
        Public ReadOnly Property DniVylucDoba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniVylucDobaFieldName))
            End Get
        End Property

        Public Const DatOdoslaniaFieldName As String = "DatOdoslania"
        Public ReadOnly Property DatOdoslania As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatOdoslaniaFieldName))
            End Get
        End Property

        Public Const ImportovanyFieldName As String = "Importovany"
        Public ReadOnly Property Importovany As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportovanyFieldName))
            End Get
        End Property

        Public Const OpravnyFieldName As String = "Opravny"
        Public ReadOnly Property Opravny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OpravnyFieldName))
            End Get
        End Property

        Public Const OdoslanyFieldName As String = "Odoslany"
        Public ReadOnly Property Odoslany As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdoslanyFieldName))
            End Get
        End Property

        ''' <summary>
        ''' PocetListov has only a getter that runs a query, so this operand names a computed value
        ''' and not a stored field.
        ''' </summary>
        Public Const PocetListovFieldName As String = "PocetListov"
        Public ReadOnly Property PocetListov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PocetListovFieldName))
            End Get
        End Property
    End Class


End Class
