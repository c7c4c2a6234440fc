' Stores one contract of an employment with a provider held as a tSOLLATRA reference. The record
' holds a contract number, a calculation method and a value for the employee and again for the
' employer, and a category. It derives from XpoEcoSunPlatnyOdDo, so it also carries that base's
' members, and its FieldsClass extends the base field set to match. Every setter goes through
' SetPropertyValue with the property's own name. tPamSOLLATRAVypocet reuses this FieldsClass
' through its string constructor to build paths that start at its PamSOLLATRA reference.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pension savings contract of one employment, linked through PamPracovnyPomer; monthly
''' tPamSOLLATRAVypocet rows point back here through PamSOLLATRA.
''' </summary>
<NazovTabulkyAttribute("SOLLATRA zamestnanca", "DDS zamestnancov")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.LimitovaneInsertUpdateDellete)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSunDataMzdy)>
Public Class tPamSOLLATRA : Inherits XpoEcoSunPlatnyOdDo

    ''' <summary>
    ''' Shared per class and hiding the base members of the same name; NonPersistent keeps them out
    ''' of the mapping.
    ''' </summary>
    <NonPersistent()> Public Shared Shadows EditForm As Type
    <NonPersistent()> Public Shared Shadows GridForm As Type

    ''' <summary>
    ''' XPO creates and loads instances through this session constructor.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A one-way reference with no Association attribute, so XPO adds no collection of these
    ''' records on the tSOLLATRA side.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "PoistovnaSOLLATRA", "SOLLATRA poisťovňa")> Public Property PoistovnaSOLLATRA As tSOLLATRA
        Get
            Return _poistovnaSOLLATRA
        End Get
        Set(ByVal value As tSOLLATRA)
            SetPropertyValue("PoistovnaSOLLATRA", _poistovnaSOLLATRA, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; the class checks neither for an unset value nor for a contract number used
    ''' twice.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "CisloZmluvy", "Číslo zmluvy")> Public Property CisloZmluvy As String
        Get
            Return _cisloZmluvy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloZmluvy", _cisloZmluvy, value)
        End Set
    End Property

    ''' <summary>
    ''' Method and value come in pairs, one pair for the employee and one for the employer. This
    ''' class only stores each pair and applies neither.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "SposobVypoctuZamestnanec", "Spôsob výpočtu zamestnanec")> Public Property SposobVypoctuZamestnanec As enumSposobVypoctuDDS
        Get
            Return _sposobVypoctuZamestnanec
        End Get
        Set(ByVal value As enumSposobVypoctuDDS)
            SetPropertyValue("SposobVypoctuZamestnanec", _sposobVypoctuZamestnanec, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "HodnotaZamestnanec", "Hodnota zamestnanec")> Public Property HodnotaZamestnanec As Decimal
        Get
            Return _hodnotaZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("HodnotaZamestnanec", _hodnotaZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Set on its own, apart from the employee pair above; a change to one side never changes the
    ''' other.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "SposobVypoctuZamestnavatel", "Spôsob výpočtu zamestnávateľ")> Public Property SposobVypoctuZamestnavatel As enumSposobVypoctuDDS
        Get
            Return _sposobVypoctuZamestnavatel
        End Get
        Set(ByVal value As enumSposobVypoctuDDS)
            SetPropertyValue("SposobVypoctuZamestnavatel", _sposobVypoctuZamestnavatel, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "HodnotaZamestnavatel", "Hodnota zamestnávateľ")> Public Property HodnotaZamestnavatel As Decimal
        Get
            Return _hodnotaZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("HodnotaZamestnavatel", _hodnotaZamestnavatel, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "Kategoria", "Kategória")> Public Property Kategoria As enumKategoriaDDS
        Get
            Return _kategoria
        End Get
        Set(ByVal value As enumKategoriaDDS)
            SetPropertyValue("Kategoria", _kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so instances supply no log text of their own.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' The association name must match the tPamPracovnyPomer side for XPO to link that collection
    ''' to this reference. The column is named PracovnyPomer.
    ''' </summary>
    <Association("PracPomer-PamSOLLATRA", GetType(tPamPracovnyPomer))> <Persistent("PracovnyPomer")> Public Property PamPracovnyPomer As tPamPracovnyPomer
        Get
            Return _pamPracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue("PamPracovnyPomer", _pamPracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' A class-level Dim makes these backing fields private; _cisloZmluvy and both references start
    ''' as Nothing until they are set.
    ''' </summary>
    Dim _
    _poistovnaSOLLATRA As tSOLLATRA,
    _cisloZmluvy As String,
    _sposobVypoctuZamestnanec As enumSposobVypoctuDDS,
    _hodnotaZamestnanec As Decimal,
    _sposobVypoctuZamestnavatel As enumSposobVypoctuDDS,
    _hodnotaZamestnavatel As Decimal,
    _kategoria As enumKategoriaDDS,
    _pamPracovnyPomer As tPamPracovnyPomer

    ''' <summary>
    ''' Built on first read with no property name, so its operands are unprefixed, and then reused.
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
    ''' Extends the XpoEcoSunPlatnyOdDo field set, so operands for members declared there come from
    ''' the same object as the ones below.
    ''' </summary>
    Public Class FieldsClass : Inherits XpoEcoSunPlatnyOdDo.FieldsClass


        ''' <summary>
        ''' Used only for the shared top-level Fields instance.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Used when this type is reached through a reference: tPamSOLLATRAVypocet.Fields.PamSOLLATRA passes
        ''' its own nested name, so every operand below is prefixed with PamSOLLATRA.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' The accessor is spelled PoistovnaDDS but yields the path of property PoistovnaSOLLATRA, which
        ''' is what the constant holds.
        ''' </summary>
        Public Const PoistovnaDDSFieldName As String = "PoistovnaSOLLATRA"
        Public ReadOnly Property PoistovnaDDS As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoistovnaDDSFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Each constant holds the property name, and each operand passes it through GetNestedName
        ''' so that any prefix is applied.
        ''' </summary>
        Public Const CisloZmluvyFieldName As String = "CisloZmluvy"
        Public ReadOnly Property CisloZmluvy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloZmluvyFieldName))
            End Get
        End Property

        Public Const SposobVypoctuZamestnanecFieldName As String = "SposobVypoctuZamestnanec"
        Public ReadOnly Property SposobVypoctuZamestnanec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SposobVypoctuZamestnanecFieldName))
            End Get
        End Property

        Public Const HodnotaZamestnanecFieldName As String = "HodnotaZamestnanec"
        Public ReadOnly Property HodnotaZamestnanec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodnotaZamestnanecFieldName))
            End Get
        End Property

        Public Const SposobVypoctuZamestnavatelFieldName As String = "SposobVypoctuZamestnavatel"
        Public ReadOnly Property SposobVypoctuZamestnavatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SposobVypoctuZamestnavatelFieldName))
            End Get
        End Property

        Public Const HodnotaZamestnavatelFieldName As String = "HodnotaZamestnavatel"
        Public ReadOnly Property HodnotaZamestnavatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodnotaZamestnavatelFieldName))
            End Get
        End Property

        Public Const KategoriaFieldName As String = "Kategoria"
        Public ReadOnly Property Kategoria As OperandProperty
            Get
                ' Each read returns a new OperandProperty, so no two criteria share an operand
                ' instance.
                Return New OperandProperty(GetNestedName(KategoriaFieldName))
            End Get
        End Property
    End Class


End Class
