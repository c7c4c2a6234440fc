' Defines four DevExpress XPO persistent classes. Each is built with a UnitOfWorkEcoSun and writes
' every property through SetPropertyValue, so the session tracks each change. The meal price class
' holds most of the logic. New rows start active and valid from today. It derives the employer
' share as 55 % of the meal price rounded up to the cent, and the employee top-up as what remains
' after that share and the fund contribution. OnSaving checks every rule before the base save
' runs, and a row flagged as used can no longer be changed or deleted. The deduction constants
' class adds a nested Fields helper that builds criteria field paths, and the attendance import
' class exposes a weekday alias computed in the data layer.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Stravovacia cena má dátumy platnosti
''' </summary>
<NazovTabulky("Cena stravy", "Ceny stravy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pouziva)>
<Aplikacia(eAplikaciaTyp.EcoSunAdmin)>
Public Class tPamStravovaciaCena
    Inherits XpoEcoSun

#Region "znama podprava vlastnosti entity"
    ''' <summary>
    ''' Shared Type slots, one per class rather than per row, and not part of the stored row.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
#End Region

    ''' <summary>
    ''' Passing the session to the base constructor binds the object to that unit of work, which
    ''' later saves or deletes it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Many-to-one side of the association named PamStravovaciaJednotka-Ceny. OnSaving refuses to
    ''' save while it is Nothing, and it is one of the values frozen once the row is used.
    ''' </summary>
    Private _jednotka As tPamStravovaciaJednotka
    <Association("PamStravovaciaJednotka-Ceny", GetType(tPamStravovaciaJednotka))>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "Jednotka", "Stravovacia jednotka")>
    Public Property Jednotka() As tPamStravovaciaJednotka
        Get
            Return _jednotka
        End Get
        Set(ByVal value As tPamStravovaciaJednotka)
            ' SetPropertyValue assigns the field and notifies the session of the change. OnSaving
            ' later compares the new value with GetOldValue under this same name.
            SetPropertyValue(NameOf(Jednotka), _jednotka, value)
        End Set
    End Property

    ''' <summary>
    ''' Must be a positive amount in whole cents when saved. It drives both derived amounts and the
    ''' overlap check, which only compares rows with an equal price.
    ''' </summary>
    Private _cenaJedla As Decimal
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "CenaJedla", "Cena jedla / ks")>
    Public Property CenaJedla() As Decimal
        Get
            Return _cenaJedla
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaJedla), _cenaJedla, value)
        End Set
    End Property

    ''' <summary>
    ''' May be zero but not negative, and must be in whole cents. It is subtracted when computing
    ''' DoplatokZamestnanca.
    ''' </summary>
    Private _prispevokSocFond As Decimal
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "PrispevokSocFond", "Príspevok SF / ks")>
    Public Property PrispevokSocFond() As Decimal
        Get
            Return _prispevokSocFond
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PrispevokSocFond), _prispevokSocFond, value)
        End Set
    End Property

    ''' <summary>
    ''' Set to today in AfterConstruction. It is compared by date part only, so any time of day
    ''' stored with it is ignored.
    ''' </summary>
    Private _platiOd As Date
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "PlatiOd", "Platí od")>
    Public Property PlatiOd() As Date
        Get
            Return _platiOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(PlatiOd), _platiOd, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing means the validity has no end. Both PlatiPre and the overlap check treat it as
    ''' open-ended.
    ''' </summary>
    Private _platiDo As Date?
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "PlatiDo", "Platí do")>
    Public Property PlatiDo() As Date?
        Get
            Return _platiDo
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue(NameOf(PlatiDo), _platiDo, value)
        End Set
    End Property

    ''' <summary>
    ''' An inactive row never satisfies PlatiPre and is skipped by the overlap check, both as the
    ''' row being saved and as a candidate.
    ''' </summary>
    Private _aktivna As Boolean
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "Aktivna", "Aktívna")>
    Public Property Aktivna() As Boolean
        Get
            Return _aktivna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Aktivna), _aktivna, value)
        End Set
    End Property

    ''' <summary>
    ''' Once it has been saved as True, it cannot be cleared, the price fields are frozen and
    ''' deletion is refused. It is not shown in the grid.
    ''' </summary>
    Private _pouzita As Boolean
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "Pouzita", "Použitá")>
    Public Property Pouzita() As Boolean
        Get
            Return _pouzita
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Pouzita), _pouzita, value)
        End Set
    End Property

    ''' <summary>
    ''' Výška príspevku zamestnávateľa na stravu / ks v Eurách
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "PrispevokZamestnavatela", "Príspevok zamestnávateľa / ks")>
    Public ReadOnly Property PrispevokZamestnavatela() As Decimal
        Get
            ' Recomputed on every read, not stored. Example: CenaJedla 4.50 gives 4.50 × 0.55 =
            ' 2.475, × 100 = 247.5, ceiling 248, / 100 = 2.48.
            Return VypocitajPrispevokZamestnavatela(CenaJedla)
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPamStravovaciaCena), "EcoSunDataRes", "DoplatokZamestnanca", "Doplatok zamestnanca / ks")>
    Public ReadOnly Property DoplatokZamestnanca() As Decimal
        Get
            ' Example: price 4.50, employer 2.48, fund 0.50 gives 1.52. A fund of 2.10 would give
            ' −0.08, which OnSaving rejects.
            Return CenaJedla - PrispevokZamestnavatela - PrispevokSocFond
        End Get
    End Property

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for rows loaded from the
    ''' database, so these defaults never overwrite stored values.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        Me.Aktivna = True
        Me.PlatiOd = Date.Today
    End Sub

    ''' <summary>
    ''' Shared so it can be used without an instance. Ceiling rounds up to the next cent, so the
    ''' result is never below the exact 55 %. Zero yields zero and a negative price throws.
    ''' </summary>
    Public Shared Function VypocitajPrispevokZamestnavatela(cena As Decimal) As Decimal
        If cena < 0 Then
            Throw New ArgumentOutOfRangeException("cena")

        Else
            ' 55% ceny jedla
            Return Math.Ceiling(cena * 0.55D * 100) / 100
        End If
    End Function

    ''' <summary>
    ''' Vráti príznak, či sadzba platí na daný dátum
    ''' </summary>
    Public Function PlatiPre(ByVal datum As Date) As Boolean
        ' Both ends are inclusive and only date parts are compared. Example: valid 1 March to 31
        ' March gives True on 31 March and False on 1 April; with PlatiDo Nothing, every date from
        ' 1 March on gives True.
        Return Me.Aktivna AndAlso
            Me.PlatiOd.Date <= datum.Date AndAlso
            (Not Me.PlatiDo.HasValue OrElse Me.PlatiDo.Value.Date >= datum.Date)
    End Function

    ''' <summary>
    ''' The checks run in order and the first failing one throws ExceptionValidaciaCommit, so
    ''' MyBase.OnSaving is reached only when every check passes.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' The ElseIf chain below reports only the first broken rule, even if several are broken.
        If Jednotka Is Nothing Then
            Throw New ExceptionValidaciaCommit("Cena musí patriť stravovacej jednote.")

        ElseIf CenaJedla <= 0 OrElse CDec(Math.Round(CenaJedla, 2)) <> CenaJedla Then
            ' Raised for a zero or negative price, or when rounding to two decimals changes the
            ' value. For example, 4.505 rounds to a different amount and fails.
            Throw New ExceptionValidaciaCommit("Cena jedla musí byť kladná suma v eurocentoch.")

        ElseIf PrispevokSocFond < 0 OrElse CDec(Math.Round(PrispevokSocFond, 2)) <> PrispevokSocFond Then
            ' Same whole-cent test as for the price, except that zero is accepted here.
            Throw New ExceptionValidaciaCommit("Príspevok SF musí byť nezáporná suma v eurocentoch.")

        ElseIf DoplatokZamestnanca < 0 Then
            ' Example: price 2.00 gives an employer share of 1.10, so any fund contribution above
            ' 0.90 makes the top-up negative and is refused.
            Throw New ExceptionValidaciaCommit("Doplatok zamestnanca nesmie byť záporný.")

        ElseIf PlatiOd = Nothing Then
            ' Nothing for a Date is the default of 1 January 0001 at midnight, so a start date
            ' that was never assigned counts as missing.
            Throw New ExceptionValidaciaCommit("Začiatok platnosti ceny je povinný.")

        ElseIf PlatiDo.HasValue AndAlso PlatiDo.Value.Date < PlatiOd.Date Then
            ' Equal start and end dates pass, which allows a validity of a single day.
            Throw New ExceptionValidaciaCommit("Koniec platnosti ceny je pred začiatkom.")
        End If

        ' A new object never counts as used, even if Pouzita is already True, so a row may be
        ' created with the flag set and saved normally. The old value falls back to False when
        ' GetOldValue has none.
        Dim myUsed As Boolean = (Not Session.IsNewObject(Me) AndAlso CBool(GetOldValue(NameOf(Pouzita), False)))

        If myUsed AndAlso Not Pouzita Then
            ' The used flag is one-way: after a save with True, it can never be set back to False.
            Throw New ExceptionValidaciaCommit("Príznak použitia sadzby nemožno zrušiť.")

        ElseIf myUsed AndAlso Not (
            (
                Equals(GetOldValue(NameOf(Jednotka), Nothing), Jednotka) AndAlso
                Equals(GetOldValue(NameOf(CenaJedla), Nothing), CenaJedla) AndAlso
                Equals(GetOldValue(NameOf(PrispevokSocFond), Nothing), PrispevokSocFond) AndAlso
                Equals(GetOldValue(NameOf(PlatiOd), Nothing), PlatiOd)
                ) AndAlso Equals(GetOldValue(NameOf(PlatiDo), Nothing), PlatiDo)
        ) Then
            ' For a used row, any change to the unit, price, fund contribution or either validity
            ' date is refused. Aktivna stays editable, so a used price can still be deactivated.
            Throw New ExceptionValidaciaCommit("Použitú sadzbu nemožno meniť; založte novú verziu.")

        ElseIf Aktivna Then
            ' Looks for other active rows with the same unit and the same meal price. The
            ' parameters fill the question marks in order, and Oid<>? excludes this row.
            Dim myCriteria As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(Jednotka)}=? And {NameOf(CenaJedla)}=? And {NameOf(Aktivna)}=? And {NameOf(Oid)}<>?", Jednotka, CenaJedla, True, Oid)

            ' Each matching row is loaded into a collection and tested for date overlap in memory.
            For Each myCena As tPamStravovaciaCena In New XPCollectionSun(Of tPamStravovaciaCena)(Uow, myCriteria)
                ' Two ranges overlap when each starts no later than the other ends, with a missing
                ' end treated as unbounded. Example: an existing range of 1 Jan–31 Mar conflicts
                ' with a new start of 31 Mar, but not with 1 Apr.
                If (Not myCena.PlatiDo.HasValue OrElse myCena.PlatiDo.Value.Date >= PlatiOd.Date) AndAlso (Not PlatiDo.HasValue OrElse myCena.PlatiOd.Date <= PlatiDo.Value.Date) Then
                    Throw New ExceptionValidaciaCommit("Aktívne platnosti rovnakej ceny a dodávateľa sa prekrývajú.")
                End If
            Next myCena
        End If

        ' Runs only after every check above has passed without throwing.
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' A used row cannot be deleted. Setting Aktivna to False remains possible, because
        ' OnSaving does not guard that property.
        If Pouzita Then Throw New ExceptionValidaciaCommit("Použitú sadzbu možno iba deaktivovať.")

        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The price formatted with two decimals, using the current culture's decimal
            ' separator.
            Return CenaJedla.ToString("0.00")
        End Get
    End Property
End Class


''' <summary>
''' Zrážky-konštanty
''' </summary>
<NazovTabulky("Zrážka-konštanta", "Zrážky-konštanty")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pouziva)>
<Aplikacia(eAplikaciaTyp.EcoSunAdmin)>
Public Class tPamZrazkyKonstanty
    Inherits XpoEcoSunPlatnyOd


#Region "znama podprava vlastnosti entity"
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
#End Region

    ''' <summary>
    ''' Binds the object to the given unit of work through the base constructor.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Like the other amounts below, it is stored as entered, because this class applies no range
    ''' or rounding checks.
    ''' </summary>
    Private _BeznaNepostihCiastkaPovinny As Decimal
#Region "Property BeznaNepostihCiastkaPovinny"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "BeznaNepostihCiastkaPovinny", "Bežná nepostih.čiastka povinný")>
    Public Property BeznaNepostihCiastkaPovinny() As Decimal
        Get
            Return _BeznaNepostihCiastkaPovinny
        End Get
        Set
            SetPropertyValue(NameOf(BeznaNepostihCiastkaPovinny), _BeznaNepostihCiastkaPovinny, Value)
        End Set
    End Property
#End Region

    Private _BeznaNepostihCiastkaManzelka As Decimal
#Region "Property BeznaNepostihCiastkaManzelka"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "BeznaNepostihCiastkaManzelka", "Bežná nepostih.čiastka manželka")>
    Public Property BeznaNepostihCiastkaManzelka() As Decimal
        Get
            Return _BeznaNepostihCiastkaManzelka
        End Get
        Set
            SetPropertyValue(NameOf(BeznaNepostihCiastkaManzelka), _BeznaNepostihCiastkaManzelka, Value)
        End Set
    End Property
#End Region

    Private _BeznaNepostihCiastkaDeti As Decimal
#Region "Property BeznaNepostihCiastkaDeti"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "BeznaNepostihCiastkaDeti", "Bežná nepostih.čiastka deti")>
    Public Property BeznaNepostihCiastkaDeti() As Decimal
        Get
            Return _BeznaNepostihCiastkaDeti
        End Get
        Set
            SetPropertyValue(NameOf(BeznaNepostihCiastkaDeti), _BeznaNepostihCiastkaDeti, Value)
        End Set
    End Property
#End Region

    Private _VyzivneNepostihCiastkaPovinny As Decimal
#Region "Property VyzivneNepostihCiastkaPovinny"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "VyzivneNepostihCiastkaPovinny", "Výživné nepostih.čiastka povinný")>
    Public Property VyzivneNepostihCiastkaPovinny() As Decimal
        Get
            Return _VyzivneNepostihCiastkaPovinny
        End Get
        Set
            SetPropertyValue(NameOf(VyzivneNepostihCiastkaPovinny), _VyzivneNepostihCiastkaPovinny, Value)
        End Set
    End Property
#End Region

    Private _VyzivneNepostihCiastkaManzelka As Decimal
#Region "Property VyzivneNepostihCiastkaManzelka"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "VyzivneNepostihCiastkaManzelka", "Výživné nepostih.čiastka manželka")>
    Public Property VyzivneNepostihCiastkaManzelka() As Decimal
        Get
            Return _VyzivneNepostihCiastkaManzelka
        End Get
        Set
            SetPropertyValue(NameOf(VyzivneNepostihCiastkaManzelka), _VyzivneNepostihCiastkaManzelka, Value)
        End Set
    End Property
#End Region

    Private _VyzivneNepostihCiastkaDeti As Decimal
#Region "Property VyzivneNepostihCiastkaDeti"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "VyzivneNepostihCiastkaDeti", "Výživné nepostih.čiastka deti")>
    Public Property VyzivneNepostihCiastkaDeti() As Decimal
        Get
            Return _VyzivneNepostihCiastkaDeti
        End Get
        Set
            SetPropertyValue(NameOf(VyzivneNepostihCiastkaDeti), _VyzivneNepostihCiastkaDeti, Value)
        End Set
    End Property
#End Region

    Private _DochodcaNepostihCiastkaPovinny As Decimal
#Region "Property DochodcaNepostihCiastkaPovinny"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "DochodcaNepostihCiastkaPovinny", "Dôchodca nepostih.čiastka povinný")>
    Public Property DochodcaNepostihCiastkaPovinny() As Decimal
        Get
            Return _DochodcaNepostihCiastkaPovinny
        End Get
        Set
            SetPropertyValue(NameOf(DochodcaNepostihCiastkaPovinny), _DochodcaNepostihCiastkaPovinny, Value)
        End Set
    End Property
#End Region

    Private _DochodcaNepostihCiastkaManzelka As Decimal
#Region "Property DochodcaNepostihCiastkaManzelka"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "DochodcaNepostihCiastkaManzelka", "Dôchodca nepostih.čiastka manželka")>
    Public Property DochodcaNepostihCiastkaManzelka() As Decimal
        Get
            Return _DochodcaNepostihCiastkaManzelka
        End Get
        Set
            SetPropertyValue(NameOf(DochodcaNepostihCiastkaManzelka), _DochodcaNepostihCiastkaManzelka, Value)
        End Set
    End Property
#End Region

    Private _DochodcaNepostihCiastkaDeti As Decimal
#Region "Property DochodcaNepostihCiastkaDeti"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "DochodcaNepostihCiastkaDeti", "Dôchodca nepostih.čiastka deti")>
    Public Property DochodcaNepostihCiastkaDeti() As Decimal
        Get
            Return _DochodcaNepostihCiastkaDeti
        End Get
        Set
            SetPropertyValue(NameOf(DochodcaNepostihCiastkaDeti), _DochodcaNepostihCiastkaDeti, Value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' A plain persisted multiplier, with no checks in this class.
    ''' </summary>
    Private _NasobokZivotnehoMinima As Decimal
#Region "Property NasobokZivotnehoMinima"
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "NasobokZivotnehoMinima", "Násobok životného minima")>
    Public Property NasobokZivotnehoMinima() As Decimal
        Get
            Return _NasobokZivotnehoMinima
        End Get
        Set
            SetPropertyValue(NameOf(NasobokZivotnehoMinima), _NasobokZivotnehoMinima, Value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' This value and the two string properties after it are persisted without checks. The period
    ''' is a free-form string.
    ''' </summary>
    Private _MzdyZamokDatum As Date
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "MzdyZamokDatum", "Mzdy zámok dátum")>
    Public Property MzdyZamokDatum() As Date
        Get
            Return _MzdyZamokDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(MzdyZamokDatum), _MzdyZamokDatum, value)
        End Set
    End Property

    Private _MzdyZamokObdobie As String
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "MzdyZamokObdobie", "Mzdy zámok obdobie")>
    Public Property MzdyZamokObdobie() As String
        Get
            Return _MzdyZamokObdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MzdyZamokObdobie), _MzdyZamokObdobie, value)
        End Set
    End Property

    Private _MzdyZamokUser As String
    <DXDisplayName(GetType(tPamZrazkyKonstanty), "EcoSunDataRes", "MzdyZamokUser", "Mzdy zámok user")>
    Public Property MzdyZamokUser() As String
        Get
            Return _MzdyZamokUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MzdyZamokUser), _MzdyZamokUser, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so log text carries no identifying value for these rows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "Fields"
    ''' <summary>
    ''' Created on first read and reused for every later read.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Each property returns a new FieldsClass, or an OperandProperty, named by GetNestedName. That
    ''' method joins the constant to the path of the instance, so chained access builds dotted
    ''' property paths for criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass


        ''' <summary>
        ''' Root instance with no path prefix, as used by the shared Fields property.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Carries the path of a nested property, so that names built from it get this prefix.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' PlatnostOd is not declared in this class; the helper only builds a path from this name.
        ''' </summary>
        Public Const PlatnostOdFieldName As String = "PlatnostOd"
        Public ReadOnly Property PlatnostOd As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.PlatnostOdFieldName))
            End Get
        End Property
        Public Const BeznaNepostihCiastkaPovinnyFieldName As String = "BeznaNepostihCiastkaPovinny"
        Public ReadOnly Property BeznaNepostihCiastkaPovinny As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.BeznaNepostihCiastkaPovinnyFieldName))
            End Get
        End Property
        Public Const BeznaNepostihCiastkaManzelkaFieldName As String = "BeznaNepostihCiastkaManzelka"
        ''' <summary>
        ''' Exposed under the name BeznaNepostihCiastkaManzelkaPovinny, but built from the Manzelka
        ''' constant, so it addresses BeznaNepostihCiastkaManzelka.
        ''' </summary>
        Public ReadOnly Property BeznaNepostihCiastkaManzelkaPovinny As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.BeznaNepostihCiastkaManzelkaFieldName))
            End Get
        End Property
        Public Const BeznaNepostihCiastkaDetiFieldName As String = "BeznaNepostihCiastkaDeti"
        Public ReadOnly Property BeznaNepostihCiastkaDeti As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.BeznaNepostihCiastkaDetiFieldName))
            End Get
        End Property
        Public Const VyzivneNepostihCiastkaPovinnyFieldName As String = "VyzivneNepostihCiastkaPovinny"
        Public ReadOnly Property VyzivneNepostihCiastkaPovinny As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.VyzivneNepostihCiastkaPovinnyFieldName))
            End Get
        End Property
        Public Const VyzivneNepostihCiastkaManzelkaFieldName As String = "VyzivneNepostihCiastkaManzelka"
        Public ReadOnly Property VyzivneNepostihCiastkaManzelka As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.VyzivneNepostihCiastkaManzelkaFieldName))
            End Get
        End Property
        Public Const VyzivneNepostihCiastkaDetiFieldName As String = "VyzivneNepostihCiastkaDeti"
        Public ReadOnly Property VyzivneNepostihCiastkaDeti As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.VyzivneNepostihCiastkaDetiFieldName))
            End Get
        End Property
        Public Const DochodcaNepostihCiastkaPovinnyFieldName As String = "DochodcaNepostihCiastkaPovinny"
        Public ReadOnly Property DochodcaNepostihCiastkaPovinny As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.DochodcaNepostihCiastkaPovinnyFieldName))
            End Get
        End Property
        Public Const DochodcaNepostihCiastkaManzelkaFieldName As String = "DochodcaNepostihCiastkaManzelka"
        Public ReadOnly Property DochodcaNepostihCiastkaManzelka As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.DochodcaNepostihCiastkaManzelkaFieldName))
            End Get
        End Property
        Public Const DochodcaNepostihCiastkaDetiFieldName As String = "DochodcaNepostihCiastkaDeti"
        Public ReadOnly Property DochodcaNepostihCiastkaDeti As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.DochodcaNepostihCiastkaDetiFieldName))
            End Get
        End Property
        Public Const NasobokZivotnehoMinimaFieldName As String = "NasobokZivotnehoMinima"
        Public ReadOnly Property NasobokZivotnehoMinima As FieldsClass
            Get
                ' Uses a literal string equal to NasobokZivotnehoMinimaFieldName instead of the
                ' constant.
                Return New FieldsClass(GetNestedName("NasobokZivotnehoMinima"))
            End Get
        End Property
        Public Const MzdyZamokDatumFieldName As String = "MzdyZamokDatum"
        Public ReadOnly Property MzdyZamokDatum As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.MzdyZamokDatumFieldName))
            End Get
        End Property
        Public Const MzdyZamokUserFieldName As String = "MzdyZamokUser"
        Public ReadOnly Property MzdyZamokUser As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(FieldsClass.MzdyZamokUserFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Returns an OperandProperty instead of a FieldsClass. It can be placed directly in a
        ''' criteria operator but cannot be chained further.
        ''' </summary>
        Public Const MzdyZamoObdobieFieldName As String = "MzdyZamokObdobie"
        Public ReadOnly Property MzdyZamoObdobie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FieldsClass.MzdyZamoObdobieFieldName))
            End Get
        End Property
    End Class
#End Region

End Class

''' <summary>
''' Parametre importu dochádzky
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunAdmin)>
<NazovTabulky("Parametre importu docházky", "Parametre importu dochádzky")>
Public Class tParImportDochadzka
    Inherits XpoEcoSun

#Region "znama podprava vlastnosti entity"
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
#End Region

    ''' <summary>
    ''' Binds the object to the given unit of work through the base constructor.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Reference to a tDefiniciaMzdovaPolozka row, set through SetPropertyValue like the other
    ''' properties.
    ''' </summary>
    Private _odchylka As tDefiniciaMzdovaPolozka
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tParImportDochadzka), "EcoSunDataRes", "Odchýlka", "Odchylka")>
    Public Property Odchylka() As tDefiniciaMzdovaPolozka
        Get
            Return _odchylka
        End Get
        Set(ByVal value As tDefiniciaMzdovaPolozka)
            SetPropertyValue(NameOf(Odchylka), _odchylka, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain persisted decimal, with no checks in this class.
    ''' </summary>
    Private _hodnota As Decimal
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tParImportDochadzka), "EcoSunDataRes", "Hodnota", "Hodnota")>
    Public Property Hodnota() As Decimal
        Get
            Return _hodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Hodnota), _hodnota, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the enum value. DenTyzdna below derives an integer from it.
    ''' </summary>
    Private _platiPreDen As enumDniVTyzdni
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tParImportDochadzka), "EcoSunDataRes", "PlatiPreDen", "Platí pre deň")>
    Public Property PlatiPreDen() As enumDniVTyzdni
        Get
            Return _platiPreDen
        End Get
        Set(ByVal value As enumDniVTyzdni)
            SetPropertyValue(NameOf(PlatiPreDen), _platiPreDen, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' PersistentAlias defines the value as the expression PlatiPreDen-10, so XPO can compute it in
    ''' criteria and sorting. Example: a stored enum number of 11 yields 1.
    ''' </summary>
    <PersistentAlias("PlatiPreDen-10")>
    <DXDisplayName(GetType(tParImportDochadzka), "EcoSunDataRes", "DenTyzdna", "DenTyzdna")>
    <ShowInGrid(InGrid.None Or InGrid.Grid Or InGrid.Export)>
    Public ReadOnly Property DenTyzdna() As Integer
        Get
            ' EvaluateAlias computes the alias expression on this object, and CInt converts the
            ' result to Integer.
            Return CInt(EvaluateAlias(NameOf(DenTyzdna)))
        End Get
    End Property
End Class

''' <summary>
''' A persisted pair of branch code and branch name. LogString returns the name, which is Nothing
''' until it is assigned.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunAdmin)>
<NazovTabulky("Pobočka VšZP", "Pobočky VšZP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pouziva)>
Public Class tPobockaVszp
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Free text with no format or uniqueness check in this class.
    ''' </summary>
    Private _pobockaKod As String
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPobockaVszp), "EcoSunDataRes", "PobockaKod", "Kód pobočky")>
    Public Property PobockaKod() As String
        Get
            Return _pobockaKod
        End Get
        Set
            SetPropertyValue(NameOf(PobockaKod), _pobockaKod, Value)
        End Set
    End Property

    Private _pobockaNazov As String
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tPobockaVszp), "EcoSunDataRes", "PobockaNazov", "Pobočka")>
    Public Property PobockaNazov() As String
        Get
            Return _pobockaNazov
        End Get
        Set
            SetPropertyValue(NameOf(PobockaNazov), _pobockaNazov, Value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns the branch name as the log text.
            Return PobockaNazov
        End Get
    End Property
End Class
