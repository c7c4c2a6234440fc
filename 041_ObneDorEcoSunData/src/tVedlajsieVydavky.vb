' Records one side expense of a tPrikazSC: date, description, amount, the Dph, BezDph and
' SadzbaDph figures, and currency. The expense is linked to its parent through the
' "prikaz-vydavky" association. Setters route through SetPropertyValue for tracking in the owning
' UnitOfWorkEcoSun. Assigning a parent outside of loading also asks that parent to run
' AktualizujPrikaz. The shared Fields object supplies criteria operands, with nested field classes
' for the currency and parent references.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Vedľajší výdavok", "Vedľajšie výdavky"),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVedlajsieVydavky
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, non-persisted form type; nothing in this file assigns it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Date is a value type, so an unassigned expense holds Date.MinValue rather than Nothing.
    ''' </summary>
    Private _vydavokDatum As Date

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokDatum), "Dátum")
    >
    Public Property VydavokDatum As Date
        Get
            Return _vydavokDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(VydavokDatum), _vydavokDatum, value)
        End Set
    End Property

    Private _vydavokPopis As String

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokPopis), "Popis výdavku")>
    Public Property VydavokPopis As String
        Get
            Return _vydavokPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VydavokPopis), _vydavokPopis, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no sign or range check, so a negative or zero amount is accepted.
    ''' </summary>
    Private _vydavokVyska As Decimal

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokVyska), "Čiastka výdavku")>
    Public Property VydavokVyska As Decimal
        Get
            Return _vydavokVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VydavokVyska), _vydavokVyska, value)
        End Set
    End Property

    ''' <summary>
    ''' VydavokDph, VydavokBezDph and VydavokSadzbaDph are stored independently. Nothing in this
    ''' class derives them from VydavokVyska or keeps them consistent with each other.
    ''' </summary>
    Private _vydavokDph As Decimal

    <ShowInGrid(InGrid.NewAndHidden),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokDph), "VydavokDph")>
    Public Property VydavokDph As Decimal
        Get
            Return _vydavokDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VydavokDph), _vydavokDph, value)
        End Set
    End Property

    Private _vydavokBezDph As Decimal

    <ShowInGrid(InGrid.NewAndHidden),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokBezDph), "VydavokBezDph")>
    Public Property VydavokBezDph As Decimal
        Get
            Return _vydavokBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VydavokBezDph), _vydavokBezDph, value)
        End Set
    End Property

    Private _vydavokSadzbaDph As Decimal

    <ShowInGrid(InGrid.NewAndHidden),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokSadzbaDph), "VydavokSadzbaDph")>
    Public Property VydavokSadzbaDph As Decimal
        Get
            Return _vydavokSadzbaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VydavokSadzbaDph), _vydavokSadzbaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' The currency reference is exposed in FieldsClass only through the base
    ''' XPObjectBase.FieldsClass.
    ''' </summary>
    Private _vydavokMena As tMena

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(VydavokMena), "Mena")
    >
    Public Property VydavokMena As tMena
        Get
            Return _vydavokMena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(NameOf(VydavokMena), _vydavokMena, value)
        End Set
    End Property

    Private _prikazVydavky As tPrikazSC

    ''' <summary>
    ''' XPO matches this reference with the tPrikazSC collection declared under the same association
    ''' name, so both names must stay identical.
    ''' </summary>
    <Association("prikaz-vydavky"),
     DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(PrikazVydavky), "PrikazVydavky")>
    Public Property PrikazVydavky As tPrikazSC
        Get
            Return _prikazVydavky
        End Get
        Set(ByVal value As tPrikazSC)
            ' The assignment happens before the refresh call, so AktualizujPrikaz runs with this
            ' expense already pointing at the new parent.
            SetPropertyValue(NameOf(PrikazVydavky), _prikazVydavky, value)
            ' IsLoading is true while XPO fills the object from the database, so loading does not
            ' trigger the refresh, and a Nothing value skips it too. Only the newly assigned
            ' parent receives the call; the previous parent gets none from this setter.
            If Not IsLoading And Not value Is Nothing Then
                value.AktualizujPrikaz()
            End If
        End Set
    End Property

    <DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the description alone, which is Nothing when none is set.
            Return VydavokPopis
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Each constant must equal its property name, because the operand getters build paths from
        ''' these strings.
        ''' </summary>
        Public Const VydavokDatumFieldName = "VydavokDatum"

        Public Const VydavokPopisFieldName = "VydavokPopis"

        Public Const VydavokVyskaFieldName = "VydavokVyska"

        Public Const VydavokDphFieldName = "VydavokDph"
        Public Const VydavokBezDphFieldName = "VydavokBezDph"
        Public Const VydavokSadzbaDphFieldName = "VydavokSadzbaDph"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property VydavokDatum() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokDatumFieldName))
            End Get
        End Property

        Public ReadOnly Property VydavokPopis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokPopisFieldName))
            End Get
        End Property

        Public ReadOnly Property VydavokVyska() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokVyskaFieldName))
            End Get
        End Property

        Public ReadOnly Property VydavokDph() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokDphFieldName))
            End Get
        End Property
        Public ReadOnly Property VydavokBezDph() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokBezDphFieldName))
            End Get
        End Property
        Public ReadOnly Property VydavokSadzbaDph() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(VydavokSadzbaDphFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The currency and parent getters pass literal names to GetNestedName instead of
        ''' constants, so renaming a property must also update these strings.
        ''' </summary>
        Public ReadOnly Property VydavokMena() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("VydavokMena"))
            End Get
        End Property

        Public ReadOnly Property PrikazVydavky() As tPrikazSC.FieldsClass
            Get
                ' Returns tPrikazSC.FieldsClass, so criteria can reach the parent's own fields
                ' below PrikazVydavky.
                Return New tPrikazSC.FieldsClass(GetNestedName("PrikazVydavky"))
            End Get
        End Property


        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
