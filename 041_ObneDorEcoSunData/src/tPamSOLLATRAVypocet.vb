' Exposes the month and year through the iObdobie members, so code written against that interface
' can read and set them. Change notifications and criteria use the names Mesiac and Rok for these
' values. The link to tPamMzdyVypocet is an XPO association, while PamSOLLATRA is a one-way
' reference. The nested FieldsClass returns nested field sets for the references, so one criteria
' path can reach members of the linked object. Nothing is computed here; every value is set from
' outside and stored as given.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' One month's contribution to a tPamSOLLATRA contract, also tied to a tPamMzdyVypocet; implements
''' iObdobie through iMesiac and iRok.
''' </summary>
<NazovTabulkyAttribute("Príspevok do SOLLATRA", "Príspevky do SOLLATRA")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.LimitovaneInsertUpdateDellete)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSunDataMzdy)>
Public Class tPamSOLLATRAVypocet : Inherits XpoEcoSun : Implements iObdobie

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
    ''' Both month and year carry Indexed, so XPO creates a database index for each.
    ''' </summary>
    <IndexedAttribute()><ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the value and raises the change notification XPO uses to
            ' know the object needs saving.
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    <IndexedAttribute()><ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' The three amounts are stored as given; no relation between VymeriavaciZaklad and the two
    ''' contributions is enforced here.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "VymeriavaciZaklad", "Vymeriavací základ")> Public Property VymeriavaciZaklad As Decimal
        Get
            Return _vymeriavaciZaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VymeriavaciZaklad", _vymeriavaciZaklad, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "CiastkaZamestnanec", "Čiastka zamestnanec")> Public Property CiastkaZamestnanec As Decimal
        Get
            Return _ciastkaZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CiastkaZamestnanec", _ciastkaZamestnanec, value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "CiastkaZamestnavatel", "Čiastka zamestnávateľ")> Public Property CiastkaZamestnavatel As Decimal
        Get
            Return _ciastkaZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CiastkaZamestnavatel", _ciastkaZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' No Association attribute, so tPamSOLLATRA holds no collection of these rows; finding them
    ''' for a contract takes a query on this property.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamSOLLATRAVypocet), "EcoSunDataRes", "PamSOLLATRA", "PAM SOLLATRA")> Public Property PamSOLLATRA As tPamSOLLATRA
        Get
            Return _PamSOLLATRA
        End Get
        Set(ByVal value As tPamSOLLATRA)
            SetPropertyValue("PamSOLLATRA", _PamSOLLATRA, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text; it stays Nothing until it is set.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Show), DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "VynimkaPrispevku", "Výnimka príspevku")> Public Property VynimkaPrispevku As String
        Get
            Return _vynimkaPrispevku
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VynimkaPrispevku", _vynimkaPrispevku, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The association name must match the tPamMzdyVypocet side; the reference is stored in a
    ''' column named PamMzdyVypocet.
    ''' </summary>
    <Association("PamMzdyVypocet-PamSOLLATRAVypocet", GetType(tPamMzdyVypocet))>
    <Persistent("PamMzdyVypocet")>
    <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "PamMzdyVypocet", "PAM mzdy výpočet")>
    Public Property PamMzdyVypocet As tPamMzdyVypocet
        Get
            Return _pamMzdyVypocet
        End Get
        Set(ByVal value As tPamMzdyVypocet)
            SetPropertyValue("PamMzdyVypocet", _pamMzdyVypocet, value)
        End Set
    End Property

    ''' <summary>
    ''' A class-level Dim makes these backing fields private; the Integers start at 0, so a month or
    ''' year that was never set reads as 0.
    ''' </summary>
    Dim _
    _mesiac As Integer,
    _rok As Integer,
    _vymeriavaciZaklad As Decimal,
    _ciastkaZamestnanec As Decimal,
    _ciastkaZamestnavatel As Decimal,
    _PamSOLLATRA As tPamSOLLATRA,
    _vynimkaPrispevku As String,
    _pamMzdyVypocet As tPamMzdyVypocet

    ''' <summary>
    ''' Built on first read with no property name and reused after that, so its paths start at this
    ''' class.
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
    ''' Extends XPObjectBase.FieldsClass, unlike tPamSOLLATRA, whose set extends
    ''' XpoEcoSunPlatnyOdDo.FieldsClass.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Mesiac and Rok use the names given to SetPropertyValue rather than the iMesiac and iRok
        ''' property names. Keep these constants and those calls in step.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public ReadOnly Property Mesiac As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MesiacFieldName))
            End Get
        End Property

        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property

        Public Const VymeriavaciZakladFieldName As String = "VymeriavaciZaklad"
        Public ReadOnly Property VymeriavaciZaklad As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VymeriavaciZakladFieldName))
            End Get
        End Property

        Public Const CiastkaZamestnanecFieldName As String = "CiastkaZamestnanec"
        Public ReadOnly Property CiastkaZamestnanec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CiastkaZamestnanecFieldName))
            End Get
        End Property

        Public Const CiastkaZamestnavatelFieldName As String = "CiastkaZamestnavatel"
        Public ReadOnly Property CiastkaZamestnavatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CiastkaZamestnavatelFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns a nested field set, so Fields.PamMzdyVypocet followed by a member gives a path
        ''' through PamMzdyVypocet to that member of tPamMzdyVypocet.
        ''' </summary>
        Public Const PamMzdyVypocetFieldName As String = "PamMzdyVypocet"
        Public ReadOnly Property PamMzdyVypocet As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PamMzdyVypocetFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Same for the contract: Fields.PamSOLLATRA.CisloZmluvy gives a path through PamSOLLATRA to
        ''' CisloZmluvy.
        ''' </summary>
        Public Const PamSOLLATRAFieldName As String = "PamSOLLATRA"
        Public ReadOnly Property PamSOLLATRA As tPamSOLLATRA.FieldsClass
            Get
                Return New tPamSOLLATRA.FieldsClass(GetNestedName(PamSOLLATRAFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Built in the same way as PamMzdyVypocet above: a nested field set whose paths start at
        ''' VynimkaPrispevku.
        ''' </summary>
        Public Const VynimkaPrispevkuFieldName As String = "VynimkaPrispevku"
        Public ReadOnly Property VynimkaPrispevku As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(VynimkaPrispevkuFieldName))
            End Get
        End Property
    End Class

End Class
