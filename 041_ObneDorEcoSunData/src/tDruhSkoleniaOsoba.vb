' Records one training type completed by a person: last and next training dates, the organisation
' at training time, and whether the expiry mail was sent. Each record belongs to a
' tOsvedcenieOsoba through an association. OnDeleting removes the matching tSkupinaOpakovane-style
' repeat record, a tSkolenieOpakovane found by the same certificate and training type, unless
' application logic is switched off. The nested FieldsClass, reached through the shared Fields
' property, builds typed criteria operands so queries can name these properties without raw
' strings.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Trieda predstavuje záznamy druhov školení zamestnancov
''' </summary>
<Aplikacia(eAplikaciaTyp.Prevadzka)>
<NazovTabulky("Druh školenia osoby", "Druhy školenia osoby")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tDruhSkoleniaOsoba
    Inherits XpoEcoSun


    ''' <summary>
    ''' Stored as a reference to the tDruhSkolenia row; OnDeleting also uses it to find the linked
    ''' repeat record.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDruhSkoleniaOsoba), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")>
    Public Property DruhSkolenia As tDruhSkolenia
        Get
            Return _druhSkolenia
        End Get
        Set(ByVal Value As tDruhSkolenia)
            SetPropertyValue(Of tDruhSkolenia)("DruhSkolenia", _druhSkolenia, Value)
        End Set
    End Property

    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDruhSkoleniaOsoba), "EcoSunDataRes", "DatumPoslednehoSkolenia", "Dátum posledného školenia")>
    Public Property DatumPoslednehoSkolenia As Date
        Get
            Return _datumPoslednehoSkolenia
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumPoslednehoSkolenia", _datumPoslednehoSkolenia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Set independently of DatumPoslednehoSkolenia; no code here computes it from the last date.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDruhSkoleniaOsoba), "EcoSunDataRes", "DatumNasledujucehoSkolenia", "Dátum nasledujúceho školenia")>
    Public Property DatumNasledujucehoSkolenia As Date
        Get
            Return _datumNasledujucehoSkolenia
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumNasledujucehoSkolenia", _datumNasledujucehoSkolenia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours it has no ShowInGrid, so it is not flagged for grid display.
    ''' </summary>
    <DXDisplayName(GetType(tDruhSkoleniaOsoba), "EcoSunDataRes", "OrganizaciaVCaseSkolenia", "Organizácia v čase školenia")>
    Public Property OrganizaciaVCaseSkolenia As tOrganizacia
        Get
            Return _organizaciaVCaseSkolenia
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("OrganizaciaVCaseSkolenia", _organizaciaVCaseSkolenia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Both display strings are the raw identifier. Nothing in this class sets the flag, so it
    ''' changes only when other code assigns it.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDruhSkoleniaOsoba), "EcoSunDataRes", "OdoslanyMailKoniecPlatnosti", "OdoslanyMailKoniecPlatnosti")>
    Public Property OdoslanyMailKoniecPlatnosti As Boolean
        Get
            Return _odoslanyMailKoniecPlatnosti
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("OdoslanyMailKoniecPlatnosti", _odoslanyMailKoniecPlatnosti, Value)
        End Set
    End Property


    Private _odoslanyMailKoniecPlatnosti As Boolean
    Private _druhSkolenia As tDruhSkolenia
    Private _datumPoslednehoSkolenia As Date
    Private _datumNasledujucehoSkolenia As Date
    Private _organizaciaVCaseSkolenia As tOrganizacia
    Private _osvedcenieOsoba As tOsvedcenieOsoba


    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Osvedčenie 
    ''' </summary>
    <Association("OsvedcenieOsoba-DruhSkoleniaOsoba", GetType(tOsvedcenieOsoba))>
    Public Property OsvedcenieOsoba() As tOsvedcenieOsoba
        Get
            Return _osvedcenieOsoba
        End Get
        Set(ByVal Value As tOsvedcenieOsoba)
            SetPropertyValue(Of tOsvedcenieOsoba)("OsvedcenieOsoba", _osvedcenieOsoba, Value)
        End Set
    End Property

    ''' <summary>
    ''' Created on the first read and then reused, so every caller shares one FieldsClass built with
    ''' the parameterless constructor, meaning no prefix.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Protected Overrides Sub OnDeleting()
        ' With application logic off, the cascade below is skipped and only the base deletion
        ' runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnDeleting()
            Return
        End If

        ' The ? placeholders bind in order: first OsvedcenieOsoba, then DruhSkolenia.
        ' DefDruhuSkolenia.DruhSkolenia walks a reference on the repeat record. FindObject yields
        ' one object, so if several rows match, only one is deleted here.
        Dim skolenieOpakovane As tSkolenieOpakovane = Uow.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("OsvedcenieOsoba=? AND DefDruhuSkolenia.DruhSkolenia=?", OsvedcenieOsoba, DruhSkolenia))
        If skolenieOpakovane IsNot Nothing Then
            ' With no match, the method just continues to the base deletion.
            skolenieOpakovane.Delete()
        End If

        ' Called last, so the dependent repeat record is marked for deletion before this record's
        ' own deletion proceeds.
        MyBase.OnDeleting()

    End Sub

    ''' <summary>
    ''' Typed path builder for criteria. Reference properties return the target's FieldsClass, so
    ''' paths can be chained further. Scalar properties return an OperandProperty leaf.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const OsvedcenieOsobaFieldName As String = "OsvedcenieOsoba"
        Public Const DruhSkoleniaFieldName As String = "DruhSkolenia"
        Public Const DatumPoslednehoSkoleniaFieldName As String = "DatumPoslednehoSkolenia"
        Public Const DatumNasledujucehoSkoleniaFieldName As String = "DatumNasledujucehoSkolenia"
        Public Const OrganizaciaVCaseSkoleniaFieldName As String = "OrganizaciaVCaseSkolenia"
        Public Const OdoslanyMailKoniecPlatnostiFieldName As String = "OdoslanyMailKoniecPlatnosti"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property OsvedcenieOsoba As tOsvedcenieOsoba.FieldsClass
            Get
                ' Every read creates a new object. The name from GetNestedName becomes the prefix
                ' for tOsvedcenieOsoba's own fields, so a criterion can reach through this
                ' reference.
                Return New tOsvedcenieOsoba.FieldsClass(MyBase.GetNestedName(OsvedcenieOsobaFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhSkolenia As tDruhSkolenia.FieldsClass
            Get
                Return New tDruhSkolenia.FieldsClass(MyBase.GetNestedName(DruhSkoleniaFieldName))
            End Get
        End Property


        Public ReadOnly Property DatumPoslednehoSkolenia As DevExpress.Data.Filtering.OperandProperty
            Get
                ' A leaf operand, usable in comparisons such as Fields.DatumPoslednehoSkolenia
                ' compared against a date value.
                Return New DevExpress.Data.Filtering.OperandProperty(MyBase.GetNestedName(DatumPoslednehoSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumNasledujucehoSkolenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(MyBase.GetNestedName(DatumNasledujucehoSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property OrganizaciaVCaseSkolenia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(MyBase.GetNestedName(OrganizaciaVCaseSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property OdoslanyMailKoniecPlatnosti As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(MyBase.GetNestedName(OdoslanyMailKoniecPlatnostiFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Backing store for Fields. It stays Nothing until the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

End Class
