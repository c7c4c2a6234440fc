' Stores one fuel price as a persisted XPO object: a reference to a tPalivo fuel kind, the date
' from which the price applies, the amount, a free-text currency-per-unit label and a flag for
' whether the record came from statistics. Every setter goes through SetPropertyValue, so the
' owning unit of work tracks each change. LogString joins the date and the amount for log output.
' A shared FieldsClass, created lazily, gives typed criteria operands, so queries can name these
' properties, and paths through the fuel kind, without string literals.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Ties the class to the BC_Statistika application type and supplies the singular and plural table
''' captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.BC_Statistika), NazovTabulky("Cena paliva", "Ceny palív")>
Public Class tCenaPaliva
    Inherits XpoEcoSun

    ''' <summary>
    ''' These are shared by all instances, and NonPersistent keeps XPO from mapping them to columns.
    ''' Nothing in this class assigns them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The object can only be created inside a UnitOfWorkEcoSun, which is the session that tracks
    ''' and commits it.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _palivoDruh As tPalivo
    <ShowInGrid(InGrid.Taha)>
    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(PalivoDruh), "Druh paliva")>
    Public Property PalivoDruh() As tPalivo
        Get
            Return _palivoDruh
        End Get
        Set(ByVal value As tPalivo)
            ' SetPropertyValue writes the backing field and raises XPO change notification.
            ' Assigning _palivoDruh directly would leave the change unsaved on commit.
            SetPropertyValue(NameOf(PalivoDruh), _palivoDruh, value)
        End Set
    End Property

    Private _palivoCenaPlatiOd As Date
    <ShowInGrid(InGrid.Taha)>
    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(PalivoCenaPlatiOd), "Cena platí OD")>
    Public Property PalivoCenaPlatiOd() As Date
        Get
            Return _palivoCenaPlatiOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(PalivoCenaPlatiOd), _palivoCenaPlatiOd, value)
        End Set
    End Property

    Private _palivoCenaVyska As Decimal
    <ShowInGrid(InGrid.Taha)>
    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(PalivoCenaVyska), "Cena paliva")>
    Public Property PalivoCenaVyska() As Decimal
        Get
            Return _palivoCenaVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PalivoCenaVyska), _palivoCenaVyska, value)
        End Set
    End Property

    Private _menaZaMJ As String

    ''' <summary>
    ''' Size(100) caps the stored column at 100 characters. A longer label cannot be persisted in
    ''' full.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(MenaZaMJ), "Mena/MJ"), Size(100),
     ShowInGrid(InGrid.Taha)>
    Public Property MenaZaMJ() As String
        Get
            Return _menaZaMJ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MenaZaMJ), _menaZaMJ, value)
        End Set
    End Property

    Private _importStatistika As Boolean
    <ShowInGrid>
    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(ImportStatistika), "Zo štatistiky")>
    Public Property ImportStatistika() As Boolean
        Get
            Return _importStatistika
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ImportStatistika), _importStatistika, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tCenaPaliva), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both values are formatted with the current culture's default ToString and separated
            ' by one space, so the text varies by locale.
            Return PalivoCenaPlatiOd.ToString & " " & PalivoCenaVyska.ToString
        End Get
    End Property

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on first access and reused after that. It has no prefix, so
            ' its operands resolve to root-level property names.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The prefix passed here is what GetNestedName prepends. An instance built with
        ''' "PalivoDruh" therefore yields paths such as "PalivoDruh.SomeField".
        ''' </summary>
        Public Sub New(ppropertyName As String)
            MyBase.New(ppropertyName)
        End Sub

        ''' <summary>
        ''' Returns tPalivo's own FieldsClass prefixed with this property's path, so criteria can
        ''' reach into the referenced fuel kind.
        ''' </summary>
        Public ReadOnly Property PalivoDruh() As tPalivo.FieldsClass
            Get
                Return New tPalivo.FieldsClass(GetNestedName(NameOf(PalivoDruh)))
            End Get
        End Property


        ''' <summary>
        ''' A new OperandProperty is built on each read. Nothing is cached per property.
        ''' </summary>
        Public ReadOnly Property PalivoCenaPlatiOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PalivoCenaPlatiOd)))
            End Get
        End Property

        Public ReadOnly Property PalivoCenaVyska() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PalivoCenaVyska)))
            End Get
        End Property

        ''' <summary>
        ''' The name is kept as a public constant so callers can reuse the exact string that the
        ''' operand below is built from.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
