' Persists a device-group lookup record. It holds a kind, a code of up to 20 characters, a name of
' up to 500, revision intervals as free text of up to 50, an electrical type enum, a link to a
' report-category record and unlimited text for web protocol templates. Through a named
' association it owns an aggregated collection of inspection-definition records, so XPO saves and
' deletes those children together with the group. The shared FieldsClass instance provides
' constant field names and OperandProperty paths for filtering groups by these members.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<NazovTabulky("Skupina Vtz", "Skupiny Vtz")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.HlavnaTabulka)>
Public Class tSkupinaVtz
    Inherits XpoEcoSun

#Region "Statické premenné"

    ''' <summary>
    ''' The form types are per-class values that XPO does not map as columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

#Region "Private property"

    Private _druhVtz As EnumDruhVTZ
    Private _skupinaKod As String
    Private _skupinaNazov As String
    ''' <summary>
    ''' Revision intervals are kept as free text of up to 50 characters; nothing in this class
    ''' parses or checks them.
    ''' </summary>
    Private _revizneLehoty As String
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _kategReviznejSpravy As tCisKategoriaReviznejSpravy
    Private _SablonyWebProtokolov As String

#End Region

#Region "Konštruktory"

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; a new group is saved only when that unit commits.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Public properties"

    <Persistent>
    <ShowInGrid(InGrid.Enabled)>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    <Size(20)>
    <ShowInGrid>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "SkupinaKod", "Kód skupiny")>
    Public Property SkupinaKod As String
        Get
            Return _skupinaKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SkupinaKod", _skupinaKod, value)
        End Set
    End Property

    <Size(500)>
    <ShowInGrid>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "SkupinaNazov", "Názov skupiny")>
    Public Property SkupinaNazov As String
        Get
            Return _skupinaNazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SkupinaNazov", _skupinaNazov, value)
        End Set
    End Property

    <Size(50)>
    <ShowInGrid>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "RevizneLehoty", "Revízne lehoty")>
    Public Property RevizneLehoty As String
        Get
            Return _revizneLehoty
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RevizneLehoty", _revizneLehoty, value)
        End Set
    End Property

    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "KategReviznejSpravy", "Kategória revíznej správy")>
    Public Property KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Get
            Return _kategReviznejSpravy
        End Get
        Set(value As tCisKategoriaReviznejSpravy)
            SetPropertyValue(Of tCisKategoriaReviznejSpravy)("KategReviznejSpravy", _kategReviznejSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' A size of -1 is XPO's unlimited size. The member carries both a DisplayName attribute and a
    ''' DXDisplayName resource keyed to tKategoriaZariadenia.
    ''' </summary>
    <Size(-1)>
    <DevExpress.Xpo.DisplayName("Šablóny web protokolov")>
    <ShowInGrid>
    <DXDisplayName(GetType(tKategoriaZariadenia), "EcoSunDataRes", "SablonyWebProtokolov", "Šablóny web protokolov")>
    Public Property SablonyWebProtokolov As String
        Get
            Return _SablonyWebProtokolov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolov", _SablonyWebProtokolov, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text for a group is always an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

#Region "Agregované zoznamy"

    ''' <summary>
    ''' The association name must match the one on the child side for XPO to pair the two ends.
    ''' Aggregated makes the children part of the group, so deleting the group deletes them as well.
    ''' </summary>
    <Aggregated, Association("SkupinaVtz-CisDefiniciePrehliadky", GetType(tCisDefiniciePrehliadky))>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "CisDefiniciePrehliadky", "Definícia prehliadky")>
    Public ReadOnly Property CisDefiniciePrehliadky As XPCollectionSun
        Get
            ' GetCollection returns the collection kept for this association. The cast requires it
            ' to be an XPCollectionSun, and any other type throws InvalidCastException.
            Return CType(GetCollection("CisDefiniciePrehliadky"), XPCollectionSun)
        End Get
    End Property

#End Region

#Region "Fields"

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' The constants let criteria name columns without repeating literals. No constant exists
        ''' for DruhVtz or TypZariadeniaElektricke, and the DruhVtz path below uses a literal
        ''' instead.
        ''' </summary>
        Public Const SkupinaKodFieldName As String = "SkupinaKod"
        Public Const RevizneLehotyFieldName As String = "RevizneLehoty"
        Public Const SkupinaNazovFieldName As String = "SkupinaNazov"
        Public Const KategReviznejSpravyFieldName As String = "KategReviznejSpravy"
        Public Const SablonyWebProtokolovFieldName As String = "SablonyWebProtokolov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A property name passed here makes every path below nested. For example, a name of
        ''' "Skupina" turns SkupinaKod into "Skupina.SkupinaKod"; the shared instance yields plain
        ''' "SkupinaKod".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ' s11 g035: the kind, as 035's device forms filter the groups (tSkupinaVtz.Fields.DruhVtz)
        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property

        Public ReadOnly Property SkupinaKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkupinaKodFieldName))
            End Get
        End Property

        Public ReadOnly Property RevizneLehoty As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RevizneLehotyFieldName))
            End Get
        End Property

        Public ReadOnly Property SkupinaNazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkupinaNazovFieldName))
            End Get
        End Property

        ''' <summary>
        ''' This is a path to the reference itself. A nested FieldsClass built on it is needed to
        ''' filter by the category record's own members.
        ''' </summary>
        Public ReadOnly Property KategReviznejSpravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KategReviznejSpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SablonyWebProtokolovFieldName))
            End Get
        End Property

        ''' <summary>
        ''' LogString is only a getter here that returns an empty string, so a criteria path on it
        ''' names that property rather than stored text.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

#End Region

End Class
