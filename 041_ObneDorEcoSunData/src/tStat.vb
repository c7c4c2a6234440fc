' Defines a persistent DevExpress XPO class for a code list of states: names in two languages, a
' code, two- and three-character abbreviations, validity dates and a row-order value. Each
' property keeps its value in a private field and writes it through SetPropertyValue, so XPO
' tracks the change. The nested FieldsClass turns the same field names into criteria operands. The
' shared lookup functions query through the unit of work they are given and return the first
' matching record or Nothing.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Štát", "Štáty")>
Public Class tStat
    Inherits XpoEcoSun
    Implements iPoradie
    ''' <summary>
    ''' Shared, so one value serves every instance. NonPersistent keeps XPO from mapping either Type
    ''' field to a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

#Region "Constructor"
    Public Sub New(session As Session)
        ' DirectCast throws InvalidCastException unless the session is a UnitOfWorkEcoSun or a
        ' type derived from it, so a plain Session cannot create a tStat.
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
        ' Every construction creates a new tStatValidator, passes it through
        ' ValidatorGlobal.PridajValidator, and hands the result to InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tStatValidator))

    End Sub
#End Region
#Region "Persistent Properties"

    ''' <summary>
    ''' Backs iPoradieRiadku. The name written by the setter is "PoradieRiadku", the same as
    ''' FieldsClass.PoradieRiadkuFieldName, so renaming one means renaming the other.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed has XPO create a database index on this column.
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            ' SetPropertyValue compares the old and new values, stores the new one in the field
            ' and raises change notification under the given name.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property
    Private _Stat As String
    ''' <summary>
    ''' Size(100) caps the database column length for this string.
    ''' </summary>
    <Size(100)>
    <ShowInGrid(InGrid.Both)>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "Stat", "Štát")>
    Public Property Stat() As String
        Get
            Return _Stat
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Stat), _Stat, Value)
        End Set
    End Property
    Private _statKod As String
    ''' <summary>
    ''' The code column holds at most three characters, matching Skratka3's width.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(InGrid.Both)>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "StatKod", "Kód štátu")>
    Public Property StatKod() As String
        Get
            Return _statKod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(StatKod), _statKod, Value)
        End Set
    End Property
    ''' <summary>
    ''' Date is a value type, so an unset validity start reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Private _platiOD As Date
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "PlatiOD", "PlatiOD")>
    Public Property PlatiOD() As Date
        Get
            Return _platiOD
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(NameOf(PlatiOD), _platiOD, Value)
        End Set
    End Property

    ''' <summary>
    ''' Like PlatiOD, an unset end date is Date.MinValue.
    ''' </summary>
    Private _platiDO As Date
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "PlatiDO", "PlatiDO")>
    Public Property PlatiDO() As Date
        Get
            Return _platiDO
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(NameOf(PlatiDO), _platiDO, Value)
        End Set
    End Property
    ''' <summary>
    ''' No Size attribute, so XPO's default string column size applies here, as it does for
    ''' PlnyNazovEn and StatEn.
    ''' </summary>
    Private _plnyNazov As String
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "PlnyNazov", "PlnyNazov")>
    Public Property PlnyNazov() As String
        Get
            Return _plnyNazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(PlnyNazov), _plnyNazov, Value)
        End Set
    End Property

    Private _plnyNazovEn As String
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "PlnyNazovEn", "PlnyNazovEn")>
    Public Property PlnyNazovEn() As String
        Get
            Return _plnyNazovEn
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(PlnyNazovEn), _plnyNazovEn, Value)
        End Set
    End Property
    Private _statEn As String
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "StatEn", "StatEn")>
    Public Property StatEn() As String
        Get
            Return _statEn
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(StatEn), _statEn, Value)
        End Set
    End Property
    Private _skratka3 As String
    <Size(3)>
    <ShowInGrid(InGrid.Both)>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "Skratka3", "Skratka")>
    Public Property Skratka3() As String
        Get
            Return _skratka3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Skratka3), _skratka3, Value)
        End Set
    End Property
    Private _skratka2 As String
    ''' <summary>
    ''' Two-character column, one narrower than Skratka3. NajdiDajStatPodlaSkratky2 searches it.
    ''' </summary>
    <Size(2)>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "Skratka2", "Skratka 2")>
    Public Property Skratka2() As String
        Get
            Return _skratka2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Skratka2), _skratka2, Value)
        End Set
    End Property
#End Region
#Region "NonPersistent properties"
    ''' <summary>
    ''' Returns Stat, so the log text is Nothing while the name is unset.
    ''' </summary>
    <DXDisplayName(GetType(tStat), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Stat
        End Get
    End Property

#End Region
#Region "Field names"

    ''' <summary>
    ''' Each constant and operand here names a persisted property for use in criteria. GetNestedName
    ''' prefixes the path given to the constructor. For example, New FieldsClass("Adresa").StatKod
    ''' yields the operand "Adresa.StatKod", while the shared Fields instance yields plain
    ''' "StatKod".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PoradieRiadkuFieldName As String = "PoradieRiadku"
        Public Const StatFieldName As String = "Stat"
        Public Const StatKodFieldName As String = "StatKod"
        Public Const PlatiODFieldName As String = "PlatiOD"
        Public Const PlatiDOFieldName As String = "PlatiDO"
        Public Const PlnyNazovFieldName As String = "PlnyNazov"
        Public Const PlnyNazovEnFieldName As String = "PlnyNazovEn"
        Public Const StatEnFieldName As String = "StatEn"
        Public Const Skratka3FieldName As String = "Skratka3"
        Public Const Skratka2FieldName As String = "Skratka2"
        Public Const LogStringFieldName As String = "LogString"

        ''' <summary>
        ''' With no prefix, the operands refer to tStat's own properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' propertyName is the reference path from another class, used as the prefix for every
        ''' operand.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each read builds a new OperandProperty, so callers may modify the result freely.
        ''' </summary>
        Public ReadOnly Property PoradieRiadku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoradieRiadkuFieldName))
            End Get
        End Property

        Public ReadOnly Property Stat As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(StatFieldName))
            End Get
        End Property

        Public ReadOnly Property StatKod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(StatKodFieldName))
            End Get
        End Property

        Public ReadOnly Property PlatiOD As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PlatiODFieldName))
            End Get
        End Property

        Public ReadOnly Property PlatiDO As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PlatiDOFieldName))
            End Get
        End Property

        Public ReadOnly Property PlnyNazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PlnyNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property PlnyNazovEn As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PlnyNazovEnFieldName))
            End Get
        End Property

        Public ReadOnly Property StatEn As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(StatEnFieldName))
            End Get
        End Property

        Public ReadOnly Property Skratka3 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(Skratka3FieldName))
            End Get
        End Property

        Public ReadOnly Property Skratka2 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(Skratka2FieldName))
            End Get
        End Property

        ''' <summary>
        ''' LogString is not persisted. A criterion using this operand refers to a property with no
        ''' column.
        ''' </summary>
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Created on the first read and reused afterwards, since the instance has no prefix and
    ''' carries no state.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass
#End Region
    ''' <summary>
    ''' XPQuery turns the lambda into a criterion run against pUow. FirstOrDefault returns Nothing
    ''' when no row matches. No ordering is applied, so when several rows share an abbreviation,
    ''' this code does not fix which one comes back.
    ''' </summary>
    Public Shared Function NajdiDajStatPodlaSkratky2(ByVal pUow As UnitOfWorkEcoSun, ByVal pSkratka2 As String) As tStat
        Return New XPQuery(Of tStat)(pUow).Where(Function(s) s.Skratka2 = pSkratka2).FirstOrDefault()
    End Function
    ''' <summary>
    ''' The input is not trimmed, so "SVK " does not equal a stored "SVK" here, unlike in
    ''' NajdiStatPodlaOznacenia.
    ''' </summary>
    Public Shared Function NajdiStatPodlaSkratky3(ByVal pUow As UnitOfWorkEcoSun, ByVal pSkratka3 As String) As tStat
        Return New XPQuery(Of tStat)(pUow).Where(Function(s) s.Skratka3 = pSkratka3).FirstOrDefault()
    End Function
    ''' <summary>
    ''' Matches the short name exactly. NajdiStatPodlaCelehoNazvu searches the full name instead.
    ''' </summary>
    Public Shared Function NajdiStatPodlaNazvu(ByVal pUow As UnitOfWorkEcoSun, ByVal pNazov As String) As tStat
        Return New XPQuery(Of tStat)(pUow).Where(Function(s) s.Stat = pNazov).FirstOrDefault()
    End Function
    Public Shared Function NajdiStatPodlaCelehoNazvu(ByVal pUow As UnitOfWorkEcoSun, ByVal pNazov As String) As tStat
        Return New XPQuery(Of tStat)(pUow).Where(Function(s) s.PlnyNazov = pNazov).FirstOrDefault()
    End Function
    ''' <summary>
    ''' Null, empty and whitespace-only input returns Nothing without querying.
    ''' </summary>
    Public Shared Function NajdiStatPodlaOznacenia(ByVal pUow As UnitOfWorkEcoSun, ByVal pOznacenie As String) As tStat
        If String.IsNullOrWhiteSpace(pOznacenie) Then Return Nothing
        ' Trimming lets input read from files or forms match. For example, "  SVK " becomes "SVK",
        ' which can then match a row whose Stat, Skratka3 or any other searched column equals
        ' "SVK".
        pOznacenie = pOznacenie.Trim
        ' One query tests all six name and abbreviation columns with OR. The first row the
        ' database returns wins, with no column taking priority, so a value stored in one row's
        ' Stat and another row's Skratka3 may resolve to either row.
        Return New XPQuery(Of tStat)(pUow).Where(Function(s) s.Stat = pOznacenie OrElse s.PlnyNazov = pOznacenie OrElse s.StatEn = pOznacenie OrElse s.PlnyNazovEn = pOznacenie OrElse s.Skratka2 = pOznacenie OrElse s.Skratka3 = pOznacenie).FirstOrDefault()
    End Function
End Class
