' Defines the persistent accounting-year record for EcoSun. It holds a short name, a description,
' start and end dates, per-area flags and initialization modes, and references to the preceding
' and following year. The constructor attaches a validator, and AfterConstruction gives new
' records their default modes. On each save with application logic enabled, OnSaving orders all
' years by start date and rewrites every Predosly and Nasledujuci link into one chain. It then
' sets the earliest year's modes to Ziadna.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.EcoSun),
    TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik),
    NazovTabulky("Účtovný rok", "Účtovné roky")>
Public Class tUctovnyRok
    Inherits Data.XpoEcoSun

#Region "user code"

    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The value returned by PridajValidator is passed on to InitValidator; this runs for
        ' loaded and new objects alike.
        Dim tmp = PridajValidator(New tUctovnyRokValidator)
        InitValidator(tmp)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not when loading them, so these
    ''' defaults never overwrite stored values.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.InicializaciaFENREVEL = eInicializaciaRoka.Aktualny
        Me.InicializaciaPU = eInicializaciaRoka.Aktualny
        Me.InicializaciaJU = eInicializaciaRoka.Aktualny
        ' UrobitZmenu is non-persistent and starts as False, so loaded objects begin with False
        ' and new ones with True.
        Me.UrobitZmenu = True

    End Sub

    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "VerziaDat", "Verzia dát")>
    Public Property VerziaDat As Integer

    Public Property BolaZmenaUzivatelov As Boolean
    Public Property ResetFENREVEL As Boolean
    Public Property ResetPU As Boolean
    Public Property UzavretyFENREVEL As Boolean
    Public Property UzavretyPU As Boolean
    Public Property UzavretyJU As Boolean
    Public Property BezDatFENREVEL As Boolean
    Public Property InicializaciaFENREVEL As eInicializaciaRoka
    Public Property InicializaciaPU As eInicializaciaRoka
    Public Property InicializaciaJU As eInicializaciaRoka
    ''' <summary>
    ''' Size(60) caps each of the three month strings at 60 characters.
    ''' </summary>
    <Size(60)>
    Public Property MesiaceFENREVEL As String
    <Size(60)>
    Public Property MesiacePU As String
    <Size(60)>
    Public Property MesiaceJU As String

    ''' <summary>
    ''' Size(6) caps the name at six characters.
    ''' </summary>
    <Size(6)>
    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Nazov", "Nazov")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String

    ''' <summary>
    ''' OnSaving recomputes both Predosly and Nasledujuci, so values assigned directly are replaced
    ''' on the next save with application logic enabled.
    ''' </summary>
    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Predosly", "Predosly")>
    Public Property Predosly As tUctovnyRok

    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Nasledujuci", "Nasledujuci")>
    Public Property Nasledujuci As tUctovnyRok

    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Zaciatok", "Zaciatok")>
    Public Property Zaciatok As Date
    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "Koniec", "Koniec")>
    Public Property Koniec As Date

    <NonPersistent>
    Public UrobitZmenu As Boolean = False

    <DXDisplayName(GetType(tUctovnyRok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' LogString is always empty for this type.
            Return String.Empty
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tUctovnyRok.Nazov)))
            End Get
        End Property

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tUctovnyRok.Popis)))
            End Get
        End Property

        Public ReadOnly Property Zaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tUctovnyRok.Zaciatok)))
            End Get
        End Property

        Public ReadOnly Property Koniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tUctovnyRok.Koniec)))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tUctovnyRok.LogString)))
            End Get
        End Property

    End Class
    ''' <summary>
    ''' pri zapise sa inicializuje Predosly a Nasledujuci polia 
    ''' </summary>
    Protected Overrides Sub OnSaving()

        ' With application logic switched off, the chain is left unchanged and only the base save
        ' runs.
        If Me.AplikacnaLogikaVypnuta = True Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Loads the years through this unit of work; a new record is added explicitly so that it
        ' takes part in the chaining.
        Dim xpc As New XPCollectionSun(Me.Uow, GetType(tUctovnyRok))
        If Me.NovyZaznam Then
            xpc.Add(Me)
        End If
        ' Ascending Zaciatok defines the chain, and years with equal start dates have no defined
        ' order among themselves.
        Dim s As New SortingCollection
        s.Add(New SortProperty(tUctovnyRok.Fields.Zaciatok.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpc.Sorting = s
        Dim predosly As tUctovnyRok = Nothing
        Dim rok As tUctovnyRok = Nothing
        ' Forward pass: clears both links on each year, then points it at the year before. For
        ' years A, B and C sorted by start, this gives A.Predosly = Nothing, B.Predosly = A and
        ' C.Predosly = B.
        For i = 0 To xpc.Count - 1
            rok = xpc(i)
            rok.Predosly = Nothing
            rok.Nasledujuci = Nothing
            If predosly Is Nothing Then
                rok.Predosly = Nothing
            Else
                rok.Predosly = predosly
            End If
            rok.Save()
            predosly = rok
        Next
        predosly = Nothing
        rok = Nothing
        xpc.Sorting = s
        ' Backward pass from the last year: C.Nasledujuci = Nothing, B.Nasledujuci = C,
        ' A.Nasledujuci = B.
        For i = xpc.Count - 1 To 0 Step -1
            rok = xpc(i)
            If predosly Is Nothing Then
                rok.Nasledujuci = Nothing
            Else
                rok.Nasledujuci = predosly
            End If
            rok.Save()
            predosly = rok
        Next
        ' After chaining, a year without a predecessor is the earliest one, so its three
        ' initialization modes change from the Aktualny defaults to Ziadna.
        If Me.Predosly Is Nothing Then
            Me.InicializaciaFENREVEL = eInicializaciaRoka.Ziadna
            Me.InicializaciaPU = eInicializaciaRoka.Ziadna
            Me.InicializaciaJU = eInicializaciaRoka.Ziadna

        End If

        ' The base save runs only after all links and modes have been set.
        MyBase.OnSaving()

    End Sub

#End Region

End Class
