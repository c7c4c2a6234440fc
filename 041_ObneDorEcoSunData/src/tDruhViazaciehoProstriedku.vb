' Written from its callers (tVtzZariadenieZdvihacie.DruhViazaciehoProstriedku, DatoveFunkcieVtz.3
' NaplnDruhyViazacichProstriedkov, the lifting-device edit forms that list the kinds of one binding type):
' a code list of binding-gear kinds (steel rope, textile belt, chain ...), each named and tied to one
' EnumTypViazaciehoProstriedku.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Registers the class as a code list with its singular and plural table captions for the ObneDor
''' application.
''' </summary>
<Aplikacia(eAplikaciaTyp.ObneDor), NazovTabulky("Druh viazacieho prostriedku", "Druhy viazacích prostriedkov"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhViazaciehoProstriedku
    Inherits XpoEcoSun

    ''' <summary>
    ''' Form types kept outside the table; Nothing until assigned.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Written only through SetPropertyValue, so XPO tracks every change.
    ''' </summary>
    Private _nazov As String
    Private _typViazaciehoProstriedku As EnumTypViazaciehoProstriedku
    ''' <summary>
    ''' Holds the shared Fields instance once it is first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The new record lives in the given unit of work and is committed with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The name is limited to 100 characters by Size(100).
    ''' </summary>
    <Size(100), ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhViazaciehoProstriedku), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the enum's value; shown in the grid under its translated caption.
    ''' </summary>
    <ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhViazaciehoProstriedku), "EcoSunDataRes", "TypViazaciehoProstriedku", "Typ viazacieho prostriedku")>
    Public Property TypViazaciehoProstriedku As EnumTypViazaciehoProstriedku
        Get
            Return _typViazaciehoProstriedku
        End Get
        Set(value As EnumTypViazaciehoProstriedku)
            SetPropertyValue(Of EnumTypViazaciehoProstriedku)(NameOf(TypViazaciehoProstriedku), _typViazaciehoProstriedku, value)
        End Set
    End Property

    ''' <summary>
    ''' Logs identify the record by Nazov, which may be Nothing before a name is entered.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Created lazily on the first read and reused for every later read.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' The propertyName constructor lets GetNestedName build paths like a reference's name followed
    ''' by the field, so criteria can reach these fields from another class.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Every read builds a fresh OperandProperty from the (possibly nested) name.
        ''' </summary>
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property TypViazaciehoProstriedku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypViazaciehoProstriedku"))
            End Get
        End Property
    End Class
End Class
