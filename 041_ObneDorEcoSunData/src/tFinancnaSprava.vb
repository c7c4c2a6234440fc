' Extends the tOrganizacia record with a payer number and three payment symbols, all stored as
' short strings. Inherited members such as Nazov come from the base class and are used here for
' logging. Each setter reports changes to XPO through SetPropertyValue. The nested FieldsClass
' derives from tOrganizacia.FieldsClass, so one lazily created shared Fields instance gives
' criteria paths for both the base members and these added ones. Unlike the lookup records, its
' path properties return Filtering.OperandProperty values that go straight into XPO criteria.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Finančná správa", "Finančné správy"),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 Aplikacia(eAplikaciaTyp.XXMzdy)>
Public Class tFinancnaSprava
    Inherits tOrganizacia

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' The unit of work goes to tOrganizacia, which in turn passes it down to the XPO base.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' These are shared across all instances and marked NonPersistent, so they hold a form type but
    ''' never reach the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Private _cisloPlatitela As String
    Private _variabilnySymbol As String
    Private _konstantnySymbol As String
    Private _specifickySymbol As String

    ''' <summary>
    ''' Size(10) fixes the stored column at ten characters; the same limit applies to the variable
    ''' symbol and the last symbol property.
    ''' </summary>
    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tFinancnaSprava), "EcoSunDataRes", "CisloPlatitela", "Číslo platiteľa")>
    Public Property CisloPlatitela As String
        Get
            Return _cisloPlatitela
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloPlatitela", _cisloPlatitela, value)
        End Set
    End Property

    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tFinancnaSprava), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As String
        Get
            Return _variabilnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VariabilnySymbol", _variabilnySymbol, value)
        End Set
    End Property

    ''' <summary>
    ''' This symbol is stored with a four-character limit, shorter than the other payment fields.
    ''' </summary>
    <Size(4),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tFinancnaSprava), "EcoSunDataRes", "KonstantnySymbol", "Konš. symbol")>
    Public Property KonstantnySymbol As String
        Get
            Return _konstantnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tFinancnaSprava), "EcoSunDataRes", "SpecifickySymbol", "Špec. symbol")>
    Public Property ZpSpecifickySymbol As String
        Get
            Return _specifickySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property


#Region "XPO Helper Functions"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nazov is inherited from tOrganizacia, so the log text is the organisation name and
            ' is Nothing while unset.
            Return Nazov
        End Get
    End Property

#End Region

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is built on the first read and the same one is then handed to every
            ' caller.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Deriving from tOrganizacia.FieldsClass keeps the base record's field paths reachable next to
    ''' the four added here.
    ''' </summary>
    Public Class FieldsClass
        Inherits tOrganizacia.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns an OperandProperty built from GetNestedName. The result can be compared directly
        ''' in a criteria expression, but it cannot be nested further as a FieldsClass could.
        ''' </summary>
        Public ReadOnly Property CisloPlatitela() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(CisloPlatitelaFieldName))
            End Get
        End Property
        ''' <summary>
        ''' This constant names the stored property and must match the string passed to
        ''' SetPropertyValue in CisloPlatitela.
        ''' </summary>
        Public Const CisloPlatitelaFieldName As String = "CisloPlatitela"

        Public ReadOnly Property VariabilnySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"

        Public ReadOnly Property KonstantnySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"

        Public ReadOnly Property SpecifickySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"

    End Class
    Private Shared _Fields As FieldsClass

#End Region

End Class
