' Defines a persisted XPO business object for one kind of equipment record, adding classifier
' references, technical parameters and four owned child collections to the Zariadenie base. The
' computed TrebaPrehliadku reads the Prehliadky collection, so whether an inspection is due
' depends only on the inspection rows linked through that association. One unlimited text value is
' kept in a delayed-property holder and fetched only when read. The nested FieldsClass, reached
' through the shared Fields property, turns member names into criteria operands for building
' queries.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
Public Class ZariadeniePHP
    Inherits Zariadenie
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid key, so code creating objects should not assign Oid.
    ''' </summary>
    <Key(True)> Public Oid As Guid

    <DisplayName("DruhHasiva"), Size(50), Persistent, ShowInGrid()> _
    Public DruhHasiva As CisDruhHasiva

    <DisplayName("Typ Zariadenia"), Persistent, ShowInGrid()> Public TypCisZariadenia As CisTypovZariadeniPHP

    <Persistent, Size(50), ShowInGrid(), DisplayName("Schopnost")> Public Schopnost As CisSchopnostiPHP

    <Size(5), Persistent(), ShowInGrid(), DisplayName("Rok tlak.skúšky")> Public RokTlSkusky As Integer = 0

    ''' <summary>
    ''' XPO stores public fields even without the Persistent attribute; Size sets the column length
    ''' for the string fields.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden), DisplayName("Popis zariadenia"), Size(20)> Public PopisZariadenia As String = ""

    <DisplayName("Bezpeč.súčin"), ShowInGrid(InGrid.Hidden), Size(20)> _
    Public BezpecSucin As String = ""

    <ShowInGrid(InGrid.Hidden), DisplayName("Výhrevná plocha (m2)")> _
    Public VyhrevnaPlocha As Decimal = 0

    <DisplayName("Výkon (MW)"), ShowInGrid(InGrid.Hidden)> _
    Public Vykon As Decimal = 0

    <ShowInGrid(InGrid.Hidden), DisplayName("Tepl. napl. vody")> _
    Public TeplNaplVody As Decimal = 0

    <DisplayName("Výstupná teplota"), ShowInGrid(InGrid.Hidden)> _
    Public VystupnaTeplota As Decimal = 0

    <DisplayName("Druh paliva"), ShowInGrid(InGrid.Hidden), Size(30)> _
    Public DruhPaliva As String = ""

    <ShowInGrid(InGrid.Hidden), DisplayName("Vnútorný Objem(l)")> _
    Public PlastObjem As Decimal = 0

    <DisplayName("Najv.prac.tlak (Mpa)"), ShowInGrid(InGrid.Hidden)> _
    Public PlastNajvPracTlak As Decimal = 0

    <ShowInGrid(InGrid.Hidden), DisplayName("Skúš.tlak (Mpa)")> _
    Public PlastSkusobnyTlak As Decimal = 0

    <ShowInGrid(InGrid.Hidden), DisplayName("Najnižšia prac.teplota")> _
    Public PlastPracTeplotaNajnizsia As Decimal = 0

    <Size(30), DisplayName("Najvyšia prac.teplota"), ShowInGrid(InGrid.Hidden)> Public PlastPracTeplotaNajvyssia As Decimal = 0

    <DisplayName("Najnižšši prac.pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> _
    Public PotSysNajnPracPretlak As Decimal = 0

    <ShowInGrid(InGrid.Hidden), DisplayName("Najvyššia prac.teplota (C)")> Public PotSysNajvPracTeplota As Decimal = 0

    <DisplayName("Skúšobný pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PotSysSkusPretlak As Decimal = 0

    <DisplayName("Výpočtový pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PotSysVypocPretlak As Decimal = 0

    <ShowInGrid(InGrid.Hidden), DisplayName("Menovitá svetlosť DN")> Public PotSysMenovitaSvetlost As Decimal = 0

    <DisplayName("Výkon čerpadla"), ShowInGrid(InGrid.Hidden), Size(20)> Public PotSysVykonCerpadla As String = ""

    <DisplayName("Pracovná látka"), ShowInGrid(InGrid.Hidden), Size(20)> Public PotSysPracovnaLatka As String = ""

    <DisplayName("Dĺžka potreubia (m)"), ShowInGrid(InGrid.Hidden)> Public PotSysDlzkaPotrubia As Decimal = 0

    <DisplayName("Stavebná skúška"), ShowInGrid(InGrid.Hidden), Size(20)> Public StavebnaSkuska As String = ""

    <DisplayName("Bezpečnostné prislušenstvo"), ShowInGrid(InGrid.Hidden), Size(50)> Public BezpecnostnePrislusenstvo As String = ""
    ''' <summary>
    ''' Holds the value of BezPrislusenstvo, and XPO finds it by the name given in the Delayed
    ''' attribute below, so renaming either one means renaming both.
    ''' </summary>
    Private DataBezPrislusenstvo As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' Delayed keeps this text out of the normal row load until Value is first read, and Size
    ''' Unlimited maps it to a large text column instead of a fixed-length one.
    ''' </summary>
    <DisplayName("Bezp.príslušenstvo"), Size(SizeAttribute.Unlimited), Delayed("DataBezPrislusenstvo")> _
    Public Property BezPrislusenstvo() As String
        Get
            ' An unset value comes back as Nothing, not as the empty string the other string
            ' fields start with.
            Return CType(DataBezPrislusenstvo.Value, String)
        End Get
        Set(ByVal Value As String)
            DataBezPrislusenstvo.Value = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' XPO uses this constructor when it loads objects from the database or creates them inside a
    ''' given session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' True as soon as one linked inspection is overdue, meaning its planned date is before the
    ''' current local time and it has no actual date. An inspection planned yesterday and not done
    ''' gives True, while one planned tomorrow or one from last month that was done gives False. No
    ''' inspections also gives False. Each read walks the Prehliadky collection and may load it.
    ''' </summary>
    <DisplayName("Nutná prehliadka"), ShowInGrid()> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim vyst As Boolean = False
            For Each pr As Prehliadka In Prehliadky
                ' And, unlike AndAlso, evaluates both comparisons for every row. The loop stops at
                ' the first match.
                If pr.DatumPlan < Now And pr.DatumSkut = Nothing Then
                    vyst = True
                    Exit For
                End If
            Next
            Return vyst
        End Get

    End Property

    ''' <summary>
    ''' Aggregated makes the inspection rows owned by this object, so XPO deletes them along with
    ''' it. The association name must be repeated exactly on the Prehliadka side.
    ''' </summary>
    <Aggregated(), Association("ZariadeniePHP-Prehliadka", GetType(Prehliadka))> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property
    <Aggregated(), Association("ZariadeniePHP-Obrazky", GetType(Obrazok))> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return GetCollection("Obrazky")
        End Get
    End Property

    <Aggregated(), Association("ZariadeniePHP-Prilohy", GetType(Priloha))> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' The association string says Periodicita rather than the property name, and that string is
    ''' what the DefiniciaPrehliadky side must match.
    ''' </summary>
    <Association("ZariadeniePHP-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated()> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property

#Region "Fields Class"
    ''' <summary>
    ''' A single instance shared by all objects of this class, created on the first read of Fields.
    ''' </summary>
    Private Shared _Fields As ZariadeniePHP.FieldsClass

    ''' <summary>
    ''' Represents the fields used to construct the criteria.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Represents the fields used to construct the criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits Zariadenie.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' propertyName becomes the path prefix, so GetNestedName yields dotted paths when this
        ''' class is reached from another object's fields.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Oid() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName("Oid"))
            End Get
        End Property
        ''' <summary>
        ''' Returns the classifier's own FieldsClass with DruhHasiva as prefix, so criteria can
        ''' reach members of the referenced object.
        ''' </summary>
        Public ReadOnly Property DruhHasiva() As CisDruhHasiva.FieldsClass
            Get
                Return New CisDruhHasiva.FieldsClass(Me.GetNestedName("DruhHasiva"))
            End Get
        End Property
        ''' <summary>
        ''' Because it is typed as the generic PersistentBase.FieldsClass, only members declared
        ''' there can be reached through Schopnost.
        ''' </summary>
        Public ReadOnly Property Schopnost() As DevExpress.Xpo.PersistentBase.FieldsClass
            Get
                Return New DevExpress.Xpo.PersistentBase.FieldsClass(Me.GetNestedName("Schopnost"))
            End Get
        End Property

        Public ReadOnly Property BezPrislusenstvo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName(BezPrislusenstvoFieldName))
            End Get
        End Property

        Public ReadOnly Property TrebaPrehliadku() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public Const BezPrislusenstvoFieldName As String = "BezPrislusenstvo"

        Public Const PrehliadkyFieldName As String = "Prehliadky"

        Public ReadOnly Property Prehliadky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName(PrehliadkyFieldName))
            End Get
        End Property

        Public Const ObrazkyFieldName As String = "Obrazky"

        Public ReadOnly Property Obrazky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public Const PrilohyFieldName As String = "Prilohy"

        Public ReadOnly Property Prilohy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

        Public ReadOnly Property DefiniciePrehliadok() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(Me.GetNestedName(DefiniciePrehliadokFieldName))
            End Get
        End Property

    End Class
#End Region
End Class
End Namespace
