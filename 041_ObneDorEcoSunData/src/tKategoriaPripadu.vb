' Defines a persistent XPO code-list record for case categories, with a row-order value, a number,
' a short code and a name of up to 250 characters. The category owns its tPodKategoriaPripadu
' records through the aggregated PodKategoria collection. Before each save, unless application
' logic is switched off, OnSaving recomputes the PodKategorie text from PodKategorieOid through
' DataSpolFun.VytvorTextyzOid. The shared Fields object supplies typed property operands for
' building XPO filter criteria against this class.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSunAdmin), NazovTabulky("Kategória prípadu", "")>
Public Class tKategoriaPripadu
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Shared by all instances and excluded from persistence, so it holds a form type for the whole
    ''' class rather than data of any record.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type

    ''' <summary>
    ''' The index supports sorting and lookups by row order, and implementing iPoradie lets code
    ''' written against that interface read and set the value.
    ''' </summary>
    <Indexed> <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypPripadu

    <Persistent()> <ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer

    <Size(20), ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String = String.Empty

    <Size(250), ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    ''' <summary>
    ''' Unlimited size lets this text grow without truncation; it is the source property that
    ''' OnSaving passes by name to VytvorTextyzOid.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PodKategorieOid As String

    ''' <summary>
    ''' While application logic is on, this value is overwritten on every save, so a value set
    ''' directly does not survive the next save.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Pro_tKategoriaPripadu_PodKategorie", "Podkategórie (multipole)")>
    Public Property PodKategorie As String

    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes XPO delete the subcategories together with the category, and the
    ''' association name must match the one on tPodKategoriaPripadu.Kategoria for the two ends to
    ''' pair.
    ''' </summary>
    <DevExpress.Xpo.Aggregated,
     DevExpress.Xpo.Association("KategoriaProjektu-PodKategoriaProjektu", GetType(tPodKategoriaPripadu))>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "PodKategoria", "PodKategoria")>
    Public ReadOnly Property PodKategoria As XPCollectionSun
        Get
            Return CType(GetCollection("PodKategoria"), XPCollectionSun)
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the base save runs without recomputing
        ' PodKategorie, so the stored text keeps its previous value.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Runs before MyBase.OnSaving so the rebuilt text is written in the same save, using the
        ' subcategory type and its Nazov property as the text source.
        PodKategorie = DataSpolFun.VytvorTextyzOid(Me, "PodKategorieOid", GetType(tPodKategoriaPripadu), "Nazov")

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Created lazily on first access and then reused by every later caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' A non-empty property name makes GetNestedName prefix each operand, so with "Kategoria"
        ''' the Nazov operand refers to "Kategoria.Nazov".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each getter builds a new operand, so, for example, Fields.Cislo = 5 yields the criterion
        ''' [Cislo] = 5.
        ''' </summary>
        Public ReadOnly Property Cislo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Cislo"))
            End Get
        End Property
        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kod"))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property PodKategoria As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PodKategoria"))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

End Class
