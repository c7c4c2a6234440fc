' Defines a persistent XPO entity holding a name, a code and a row-order value that fulfils the
' iPoradie contract. Its FieldsClass builds criteria operands for Nazov and LogString and is
' reached through the shared Fields instance. LogString returns the name.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Des)>
<NazovTabulkyAttribute("Stav zariadenia","Stavy zariadenia")>
Partial Public Class tStavZariadenia
    Inherits XpoEcoSun
    Implements iPoradie

    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed so that the database keeps an index on the row order. The DXDisplayName attribute
    ''' reads the caption from the EcoSunDataRes key PoradieRiadku, with Poradie riadku as the
    ''' fallback.
    ''' </summary>
    <Indexed>
    <GroupField("Systémové polia")>
    <System.ComponentModel.DXDisplayName(GetType(tStavZariadenia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements ObneDor.Fw.Data.iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Initialized to vbNullString, so a new row holds Nothing rather than an empty string until a
    ''' name is assigned; Kod below behaves the same way.
    ''' </summary>
    <ShowInGridAttribute(InGrid.defaultne)>
    <System.ComponentModel.DXDisplayName(GetType(tStavZariadenia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String = vbNullString

    <ShowInGridAttribute(InGrid.defaultne)>
    <System.ComponentModel.DXDisplayName(GetType(tStavZariadenia), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String = vbNullString


    Partial Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        Public Const NazovFieldName As String = "Nazov"

        ''' <summary>
        ''' Each access builds a new OperandProperty from the name GetNestedName returns, for use in
        ''' criteria written against this class.
        ''' </summary>
        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
    End Class

    ''' <summary>
    ''' Created on the first read and reused afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Returns Nazov, so it is Nothing until a name is set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property


End Class
