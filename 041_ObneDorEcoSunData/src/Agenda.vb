' Defines EcoSun data objects and the rules that check them: a non-persistent row of per-card
' stock balances for a grid, a stored worker-performance record, a code list of production faults,
' and workstations. Every property setter goes through XPO's SetPropertyValue, so the framework is
' notified of each change. tBjChyba and tBjPracovisko each create their validator in the
' constructor and pass it to InitValidator. The validator's Init then registers one rule per
' checked property. Each rule first sets its default severity, returns False with a message when
' its check fails, and resets the severity to None before returning True.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports Newtonsoft.Json
Imports System.ComponentModel

''' <summary>
''' NonPersistent means XPO maps no table to this class. Instances live only in memory, and their
''' values are never loaded from or saved to a table of their own.
''' </summary>
<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.NazovTabulky("Medzisklad výroby - zrenie", "Medzisklad výroby - zrenia")>
<NonPersistent>
Public Class tAgendaZrenia

    Inherits XpoEcoSun

    ''' <summary>
    ''' Only passes the session to the base class. Unlike tBjChyba and tBjPracovisko, no validator
    ''' is attached, so these rows are never checked by rules.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)

        MyBase.New(session)

    End Sub

    Private _sklad As String
    ''' <summary>
    ''' In DXDisplayName the fourth argument is the caption DevExpress falls back to when the named
    ''' resource entry cannot be found. ShowInGrid marks the property for grid display.
    ''' </summary>
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Sklad", "Číslo skladu")>
    Public Property Sklad() As String
        Get
            Return _sklad
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue assigns the field through the ByRef argument and raises the change
            ' notification only when the new value differs from the stored one.
            SetPropertyValue(Of String)("Sklad", _sklad, value)
        End Set
    End Property

    Private _cislo As String
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Cislo", "Číslo karty")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property

    Private _nazov As String
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Nazov", "Názov karty")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _mj As String
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "MJ", "Kód MJ")>
    Public Property MJ() As String
        Get
            Return _mj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("MJ", _mj, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav holds its own value. The six columns after it, headed "16 a viac" down to "10 a menej",
    ''' are set independently. Nothing in this class keeps them summing to Stav.
    ''' </summary>
    Private _stav As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav() As Decimal
        Get
            Return _stav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav", _stav, value)
        End Set
    End Property

    Private _stav16aviac As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav16aViac", "16 a viac")>
    Public Property Stav16aViac() As Decimal
        Get
            Return _stav16aviac
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav16aViac", _stav16aviac, value)
        End Set
    End Property

    Private _stav15 As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav15", "15")>
    Public Property Stav15() As Decimal
        Get
            Return _stav15
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav15", _stav15, value)
        End Set
    End Property

    Private _stav14 As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav14", "14")>
    Public Property Stav14() As Decimal
        Get
            Return _stav14
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav14", _stav14, value)
        End Set
    End Property

    Private _stav13 As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav13", "13")>
    Public Property Stav13() As Decimal
        Get
            Return _stav13
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav13", _stav13, value)
        End Set
    End Property

    Private _stav12 As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav12", "12")>
    Public Property Stav12() As Decimal
        Get
            Return _stav12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav12", _stav12, value)
        End Set
    End Property

    Private _stav11 As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav11", "11")>
    Public Property Stav11() As Decimal
        Get
            Return _stav11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav11", _stav11, value)
        End Set
    End Property

    Private _stav10amenej As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Stav10aMenej", "10 a menej")>
    Public Property Stav10aMenej() As Decimal
        Get
            Return _stav10amenej
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav10aMenej", _stav10amenej, value)
        End Set
    End Property

    ''' <summary>
    ''' Prijmy and Vydaje are plain stored values. No code here derives them from, or reconciles
    ''' them with, Stav.
    ''' </summary>
    Private _prijmy As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Prijmy", "Príjmy")>
    Public Property Prijmy() As Decimal
        Get
            Return _prijmy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Prijmy", _prijmy, value)
        End Set
    End Property

    Private _vydaje As Decimal
    <Fw.Data.ShowInGrid>
    <DXDisplayName(GetType(tAgendaZrenia), "EcoSunDataRes", "Vydaje", "Výdaje")>
    Public Property Vydaje() As Decimal
        Get
            Return _vydaje
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Vydaje", _vydaje, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so any log text built from LogString carries nothing that
    ''' identifies one of these rows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' With DeferredDeletion(False), deleting a record removes its row from the table at once. XPO does
''' not mark it with a GCRecord value and keep it.
''' </summary>
<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.NazovTabulky("Výkon pracovníka", "Výkon pracovníkov")>
<DeferredDeletion(False)>
Public Class tAstVykonPracovnika

    Inherits XpoEcoSunRocna

    Sub New(ByVal session As UnitOfWorkEcoSun)

        MyBase.New(session)

    End Sub

#Region "DB Definicie"

    Private _agenda As eTpoh
    Public Property Agenda() As eTpoh
        Get
            Return _agenda
        End Get
        Set(ByVal value As eTpoh)
            SetPropertyValue(Of eTpoh)("Agenda", _agenda, value)
        End Set
    End Property

    ''' <summary>
    ''' The document is referenced only by its Guid and, below, its number, both as plain values
    ''' rather than an XPO reference. Nothing here checks that the document exists or loads it with
    ''' this record.
    ''' </summary>
    Private _oidDokladu As System.Guid
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "OidDokladu", "Oid dokladu")>
    Public Property OidDokladu() As System.Guid
        Get
            Return _oidDokladu
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue(Of System.Guid)("OidDokladu", _oidDokladu, value)
        End Set
    End Property

    Private _cisloDokladu As Long
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu() As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Private _datum As Date
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer with no rule attached, so any value is accepted, including 0 or values above
    ''' 12.
    ''' </summary>
    Private _obdobieMesiac As Integer
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "ObdobieMesiac", "Obdobie")>
    Public Property ObdobieMesiac() As Integer
        Get
            Return _obdobieMesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ObdobieMesiac", _obdobieMesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the weight exact, with no binary rounding.
    ''' </summary>
    Private _vahaPracVykonu As Decimal
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "VahaPracVykonu", "Váha prac. výkonu")>
    Public Property VahaPracVykonu() As Decimal
        Get
            Return _vahaPracVykonu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VahaPracVykonu", _vahaPracVykonu, value)
        End Set
    End Property

    Private _pracovnik As String
    <DXDisplayName(GetType(tAstVykonPracovnika), "EcoSunDataRes", "Pracovnik", "Pracovník")>
    Public Property Pracovnik() As String
        Get
            Return _pracovnik
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Pracovnik", _pracovnik, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Example: Pracovnik "Novak" with VahaPracVykonu 12.5 gives "Novak 12.5", or "Novak 12,5"
    ''' under a culture with a decimal comma. A Nothing Pracovnik leaves a leading space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Pracovnik} {VahaPracVykonu}"
        End Get
    End Property

End Class

<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.NazovTabulky("Chyba výroby", "Chyby výroby")>
Public Class tBjChyba

    Inherits XpoEcoSun

    Sub New(ByVal session As UnitOfWorkEcoSun)

        MyBase.New(session)

        Dim v As ValidatorBase

        ' The validator returned by PridajValidator, not the new instance directly, is the one
        ' handed to InitValidator. Keep this pairing when adding rules or validators.
        v = ValidatorGlobal.PridajValidator(New tBjChybaValidator)
        InitValidator(v)

    End Sub

#Region "DB Definicie"

    Private _Kod As String
    <DXDisplayName(GetType(tBjChyba), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    Private _Popis As String
    <DXDisplayName(GetType(tBjChyba), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Only the code identifies the fault in log text. Popis is left out.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Kod}"
        End Get
    End Property

End Class

Public Class tBjChybaValidator

    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs before any rule is added. Rules are then registered in the order written,
    ''' code first, then description.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaKod, Me)
        Me.PridajPravidlo(New ValidaciaPopis, Me)

    End Sub

    Public Class ValidaciaKod

        Inherits ValidacnePravidlo

        Public Sub New()

            Me.PropertyName = "Kod"

        End Sub

        ''' <summary>
        ''' A missing or duplicate code blocks the record as Critical.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjChyba = BussinessObjekt

            ' The severity is reset at the start of every run. Otherwise a failure found below
            ' would still carry None, left over from an earlier successful run of the same rule
            ' instance.
            Me.NastavDefaultChybu()

            ' Emptiness is checked first, so the duplicate check never runs on an empty code and
            ' each failure gets its own message.
            If MaHodnotu(wBo.Kod) = False Then

                Me.Sprava = "Kód musí byť zadaný"

                Return False

            End If

            ' A False result means the Kod value clashes with another record's. The rule then
            ' fails with the duplicate message at Critical severity.
            If wBo.ValidaciaDuplicityStlpca(Me.PropertyName, Nothing, False, Nothing) = False Then

                Me.Sprava = "Duplicitný kód"

                Return False

            End If

            ' Clearing the severity on success keeps a passed rule from reporting the default
            ' Critical.
            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    Public Class ValidaciaPopis

        Inherits ValidacnePravidlo

        Public Sub New()

            Me.PropertyName = "Popis"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            ' A missing description is only a Warning. Popis is not required the way Kod is.
            Me.TypChyby = ErrorType.Warning

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjChyba = BussinessObjekt

            Me.NastavDefaultChybu()

            If MaHodnotu(wBo.Popis) = False Then

                Me.Sprava = "Popis by mal byť zadaný"

                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

End Class

Public Class tBjPracoviskoValidator

    Inherits ValidatorBase

    ''' <summary>
    ''' Six rules are registered, one each for code, name, scanner, machine, department and side, in
    ''' that order after the base Init.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaKod, Me)
        Me.PridajPravidlo(New ValidaciaNazov, Me)
        Me.PridajPravidlo(New ValidaciaSkener, Me)
        Me.PridajPravidlo(New ValidaciaStroj, Me)
        Me.PridajPravidlo(New ValidaciaOddelenie, Me)
        Me.PridajPravidlo(New ValidaciaStrana, Me)

    End Sub

    Public Class ValidaciaKod

        Inherits ValidacnePravidlo

        Public Sub New()

            Me.PropertyName = "Kod"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            Me.NastavDefaultChybu()

            If MaHodnotu(wBo.Kod) = False Then

                Me.Sprava = "Kód musí byť zadaný"

                Return False

            End If

            ' Same duplicate-code check as tBjChyba, applied to workstation codes.
            If wBo.ValidaciaDuplicityStlpca(Me.PropertyName, Nothing, False, Nothing) = False Then

                Me.Sprava = "Duplicitný kód"

                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    Public Class ValidaciaNazov

        Inherits ValidacnePravidlo

        Public Sub New()

            Me.PropertyName = "Nazov"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            Me.NastavDefaultChybu()

            If MaHodnotu(wBo.Nazov) = False Then

                Me.Sprava = "Názov musí byť zadaný"

                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    ''' <summary>
    '''   Validátor poľa 'ScannerID'
    ''' </summary>
    Public Class ValidaciaSkener

        Inherits ValidacnePravidlo

        Public Sub New()

            ' This rule does not override NastavDefaultChybu. Every return path below therefore
            ' sets TypChyby itself and does not rely on a default.
            PropertyName = "ScannerID"

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            NastavDefaultChybu()

            If MaHodnotu(wBo.ScannerID) = False Then

                ' When TorteVanVypocet.Zapnuty is True for this object's AplikaciaDataEcoSun, an
                ' empty scanner passes with no message. Otherwise it is only a Warning, never
                ' Critical.
                If TorteVanVypocet.Zapnuty(wBo.AplikaciaDataEcoSun) Then

                    TypChyby = ErrorType.None

                    Return True

                Else

                    Sprava = "Identifikácia skenera by mala byť zadaná"

                    TypChyby = ErrorType.Warning

                    Return False

                End If

            End If

            ' The query looks for another workstation with the same ScannerID. The Oid condition
            ' keeps the object being validated from matching itself. Example: if workstation A
            ' already has "S1" and B is edited to "S1", the query returns A. Values go through the
            ' ? placeholders, not into the text.
            Dim SkenerDuplicita As tBjPracovisko = wBo.Uow.FindObject(Of tBjPracovisko) _
            (CriteriaOperator.Parse($"({NameOf(wBo.ScannerID)} = ?) And ({NameOf(wBo.Oid)} <> ?)", _
             wBo.ScannerID, wBo.Oid))

            If (SkenerDuplicita IsNot Nothing) Then

                ' A duplicate scanner blocks saving as Critical in normal operation. In service
                ' mode it is lowered to a Warning.
                If (Systemove.ServisnyMod = False) Then
                    TypChyby = ErrorType.Critical
                Else
                    TypChyby = ErrorType.Warning
                End If

                ' Example: if the clash is with "Lis" (code P1) on side Lava, the message ends
                ' "Lis (P1) [Ľavá]". The bracket text comes from the eStrana Description
                ' attribute.
                Sprava = $"Duplicitný skener ID, už použitý na pracovisku: {SkenerDuplicita.Nazov} ({SkenerDuplicita.Kod}) [{EnumHelper.GetDescription(SkenerDuplicita.Strana)}]"

                Return False

            End If

            TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    Public Class ValidaciaStroj

        Inherits ValidacnePravidlo

        Public Sub New()

            ' NameOf ties the rule to the Stroj property, so a rename is caught at compile time.
            ' The "!" is appended to that name, unlike ValidaciaStrana, which uses NameOf alone.
            Me.PropertyName = $"{NameOf(tBjPracovisko.Stroj)}!"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            Me.NastavDefaultChybu()

            If MaHodnotu(wBo.Stroj) = False Then

                ' A workstation without a machine fails as Critical, with this message.
                Me.Sprava = "Stroj musí byť zadaný"
                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    Public Class ValidaciaOddelenie

        Inherits ValidacnePravidlo

        Public Sub New()

            ' Built the same way as the machine rule: the reference name plus "!", required at
            ' Critical severity.
            Me.PropertyName = $"{NameOf(tBjPracovisko.Oddelenie)}!"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            Me.NastavDefaultChybu()

            If MaHodnotu(wBo.Oddelenie) = False Then

                Me.Sprava = "Oddelenie musí byť zadané"

                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

    Public Class ValidaciaStrana

        Inherits ValidacnePravidlo

        Public Sub New()

            ' The side is an enum, not a reference, so the plain property name is used without a
            ' suffix.
            Me.PropertyName = NameOf(tBjPracovisko.Strana)

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim wBo As tBjPracovisko = BussinessObjekt

            Me.NastavDefaultChybu()

            ' The side is required only when TorteVanVypocet.Zapnuty is False. Nedefinovana is 0,
            ' the value a new workstation starts with, so a never-set side fails here.
            If wBo.Strana = tBjPracovisko.eStrana.Nedefinovana AndAlso TorteVanVypocet.Zapnuty(wBo.AplikaciaDataEcoSun) = False Then

                Me.Sprava = "Strana musí byť zadaná"

                Return False

            End If

            Me.TypChyby = ErrorType.None

            Return True

        End Function

    End Class

End Class

<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.NazovTabulky("Pracovisko", "Pracoviská")>
Public Class tBjPracovisko

    Inherits XpoEcoSun

    ''' <summary>
    ''' Same construction order as tBjChyba: base constructor, then the validator is created and
    ''' initialised for this object.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)

        MyBase.New(session)

        Dim v As ValidatorBase

        v = ValidatorGlobal.PridajValidator(New tBjPracoviskoValidator)
        InitValidator(v)

    End Sub

#Region "DB Definicie"

    Private _Kod As String
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    Private _Nazov As String
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Stroj and Oddelenie are XPO references to tZariadenie and tStupenPravo objects. The
    ''' validator requires both, at Critical severity.
    ''' </summary>
    Private _Stroj As tZariadenie
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "Stroj", "Stroj")>
    Public Property Stroj() As tZariadenie
        Get
            Return _Stroj
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Stroj", _Stroj, value)
        End Set
    End Property

    Private _Oddelenie As tStupenPravo
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "Oddelenie", "Oddelenie")>
    Public Property Oddelenie() As tStupenPravo
        Get
            Return _Oddelenie
        End Get
        Set(ByVal value As tStupenPravo)
            SetPropertyValue(Of tStupenPravo)("Oddelenie", _Oddelenie, value)
        End Set
    End Property

    Private _Strana As eStrana
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "Strana", "Strana")>
    Public Property Strana() As eStrana
        Get
            Return _Strana
        End Get
        Set(ByVal value As eStrana)
            SetPropertyValue(Of eStrana)("Strana", _Strana, value)
        End Set
    End Property

    Private _ScannerID As String
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "ScannerID", "Scanner ID")>
    <Size(250)>
    Public Property ScannerID() As String
        Get
            Return _ScannerID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ScannerID", _ScannerID, value)
        End Set
    End Property

    ''' <summary>
    ''' Only the length is set here. No validation rule covers TlaciarenID, so it may be empty or
    ''' shared between workstations.
    ''' </summary>
    Private _TlaciarenID As String
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "TlaciarenID", "TlačiarenID ID")>
    <Size(250)>
    Public Property TlaciarenID() As String
        Get
            Return _TlaciarenID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("TlaciarenID", _TlaciarenID, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAlias lets XPO evaluate the expression, both here through EvaluateAlias and inside
    ''' queries. Example: Kod "P1" and Nazov "Lis" give "P1 Lis".
    ''' </summary>
    <PersistentAlias("Kod + ' ' + Nazov")>
    <DXDisplayName(GetType(tBjPracovisko), "EcoSunDataRes", "KodNazov", "Kód + Názov")>
    Public ReadOnly Property KodNazov As String
        Get
            Return EvaluateAlias("KodNazov")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Values are fixed explicitly, so stored numbers keep their meaning if members are reordered.
    ''' The Description texts are what EnumHelper.GetDescription returns for the duplicate-scanner
    ''' message.
    ''' </summary>
    Public Enum eStrana
        <Description("Nedefinovaná")>
        Nedefinovana = 0
        <Description("Ľavá")>
        Lava = 1
        <Description("Pravá")>
        Prava = 2
        ' Named sides of the scanning workplaces (ucBjScanGrid colours the summary row by them).
        <Description("IRF")>
        IRF = 3
        <Description("AUR")>
        AUR = 4
    End Enum

    ''' <summary>
    ''' Log text identifies a workstation by its code only.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Kod}"
        End Get
    End Property

End Class
