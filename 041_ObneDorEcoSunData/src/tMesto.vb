' Persists a tMesto record with an iPoradie order value, an internal decimal code, a name and a
' tStat reference, and defines tMestoValidator for it. The constructor passes a new
' tMestoValidator to ValidatorGlobal.PridajValidator and hands the result to InitValidator, so
' rules added in tMestoValidator.Init apply to the record. For a new record, NovyZaznam looks up a
' tStat by name and preselects it in MestoStat. ValidaciaMesto rejects an empty name, and also a
' name already used by another tMesto, in which case it switches its message to the duplicate
' text.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.XPObjectObneDor

<Aplikacia(eAplikaciaTyp.iEcosunPrievoz), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Mesto", "Mestá")>
Public Class tMesto
    Inherits XpoEcoSun
    Implements iPoradie

#Region "Edit,Grid form Type definitions"
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <NonPersistent()>
    Public Shared GridForm As System.Type
#End Region

#Region "Public Members"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Runs on every construction, after the base constructor has attached the session.
        InitValidator(ValidatorGlobal.PridajValidator(New tMestoValidator()))
    End Sub

#End Region
#Region "Persistent Properties"
    'Poradove kriterium
    <IndexedAttribute>
    <System.ComponentModel.DXDisplayName(GetType(tMesto), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            ' Reads the explicit backing field; the property is Indexed, so ordering and filtering
            ' by it can use a database index.
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Private _PoradieRiadku As Decimal

    <ShowInGridAttribute(InGrid.Neuvedene),
    System.ComponentModel.DXDisplayName(GetType(tMesto), "EcoSunDataRes", "MestoKod", "Inter. kód mesta")>
    Public Property MestoKod As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(MestoKod))
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MestoKod), value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tMesto), "EcoSunDataRes", "MestoNazov", "Názov mesta")>
    Public Property MestoNazov As String
        Get
            Return GetPropertyValue(Of String)(NameOf(MestoNazov))
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(MestoNazov), value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tMesto), "EcoSunDataRes", "MestoStat", "Štát")>
    Public Property MestoStat As tStat
        Get
            Return GetPropertyValue(Of tStat)(NameOf(MestoStat))
        End Get
        Set(value As tStat)
            SetPropertyValue(Of tStat)(NameOf(MestoStat), value)
        End Set
    End Property

#End Region

#Region "Properties"
    <System.ComponentModel.DXDisplayName(GetType(tMesto), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return MestoNazov
        End Get
    End Property

#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const MestoKodFieldName As String = NameOf(MestoKod)
        Public ReadOnly Property MestoKod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MestoKodFieldName))
            End Get
        End Property

        Public Const MestoNazovFieldName As String = NameOf(MestoNazov)
        Public ReadOnly Property MestoNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MestoNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property MestoStat() As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName(NameOf(MestoStat)))
            End Get
        End Property

        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
#End Region


End Class

Public Class tMestoValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' Called after the base Init, registering ValidaciaMesto with this validator passed as its
        ' owner.
        PridajPravidlo(New ValidaciaMesto(), Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        ' DirectCast of Nothing yields Nothing, so a null argument passes the cast; an object of
        ' any other type throws InvalidCastException.
        Dim mesto As tMesto = DirectCast(BussinessObjekt, tMesto)
        If BussinessObjekt IsNot Nothing Then
            ' FindObject returns the first tStat whose Stat equals the given name; if none exists,
            ' stat is Nothing and MestoStat stays empty.
            Dim stat As tStat = mesto.Uow.FindObject(Of tStat)(CriteriaOperator.Parse("[Stat] = ?", "Slovensko"))
            mesto.MestoStat = stat
        End If
        ' The base logic still runs after the default is set, and its result is returned
        ' unchanged.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaMesto
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Names the property that this rule's error is attached to.
            PropertyName = "MESTONAZOV"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Mesto_nesmie_byť_prázdne
            ' Critical is the highest ErrorType level of DXErrorProvider.
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Intentionally empty: this rule sets no default value.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' Resets Sprava on every call because the duplicate branch below overwrites it;
            ' without the reset, a later empty-name failure would still show the duplicate
            ' message.
            NastavDefaultChybu()
            Dim mesto As tMesto = DirectCast(BussinessObjekt, tMesto)
            ' Excluding the record's own Oid stops a saved tMesto from matching itself on
            ' revalidation; e.g. editing Oid 7 named Nitra fails only if a different Oid also
            ' holds Nitra.
            Dim existMesto = mesto.Session.FindObject(Of tMesto)(CriteriaOperator.Parse("MestoNazov=? and Oid<>?", mesto.MestoNazov, mesto.Oid))
            If existMesto IsNot Nothing Then
                Sprava = My.Resources.Duplicitný_názov_mesta
                Return False
            End If

            ' Checked after the duplicate search, so an empty name fails with the default message
            ' unless that search has already matched another record.
            If String.IsNullOrEmpty(mesto.MestoNazov) Then
                Return False
            End If
            Return True
        End Function
    End Class
End Class
