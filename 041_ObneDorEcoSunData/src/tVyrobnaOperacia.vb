' Defines a persisted production operation and a child record type that lists the operations it
' depends on, together with a validator for each. Each constructor registers its validator through
' ValidatorGlobal.PridajValidator and binds the returned instance with InitValidator. OnChanged
' keeps derived amounts current: VfpNk follows VfpNm and the class rate when the Rallevik flag is
' set, and NormoEura follows VfpNm and Koeficient when the Velvorix flag is set. These
' recalculations are skipped when application logic is switched off. The condition validator walks
' the condition collections recursively to reject missing links, self-links, duplicates and
' dependency cycles.
Imports DevExpress.Xpo
Imports System.ComponentModel

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' Persisted operation record whose VfpNk and NormoEura are kept in step with VfpNm inside
''' OnChanged rather than through their own setters.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoZam)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Výrobná operácia", "Výrobné operácie")>
Public Class tVyrobnaOperacia
    Inherits XpoEcoSunRocna

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase
        ' Registration happens on every construction, and InitValidator receives whatever
        ' PridajValidator returns.
        validator = ValidatorGlobal.PridajValidator(New tVyrobnaOperaciaValidator)
        InitValidator(validator)
    End Sub

    Dim _kod As String
    ''' <summary>
    ''' Kod is stored in a column limited to 20 characters.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property

    Dim _nazov As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is evaluated by XPO as a criteria expression, so it can also be used in queries
    ''' and grids. For example, Kod "A1" and Nazov "Rez" give "A1 - Rez".
    ''' </summary>
    <PersistentAlias("Kod+' - '+Nazov")>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KodNazov", "Kód+Názov")>
    Public ReadOnly Property KodNazov() As String
        Get
            Return EvaluateAlias("KodNazov")
        End Get
    End Property

    Dim _popis As String
    ''' <summary>
    ''' Unlimited size maps Popis to a large text column instead of a length-limited one.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Dim _trieda As tPracaTrieda
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Trieda", "Trieda")>
    Public Property Trieda As tPracaTrieda
        Get
            Return _trieda
        End Get
        Set(value As tPracaTrieda)
            SetPropertyValue(NameOf(Trieda), _trieda, value)
        End Set
    End Property

    Dim _zadavatRezy As Boolean
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "ZadavatRezy", "Zadávať rezy")>
    Public Property ZadavatRezy As Boolean
        Get
            Return _zadavatRezy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZadavatRezy), _zadavatRezy, value)
        End Set
    End Property

    ''' <summary>
    ''' The value is read by member name through GetMemberValue, not through a typed property, and a
    ''' missing value (Nothing or DBNull) counts as False.
    ''' </summary>
    Public Function DajRallevik_NahravatSerioveCislo() As Boolean
        Dim hodnota = GetMemberValue("NahravatSerioveCislo")
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return False
        Return CBool(hodnota)
    End Function

    ''' <summary>
    ''' The stored count is read by name and clamped so it is never negative. For example, -3 gives
    ''' 0, 5 gives 5, and Nothing or DBNull gives 0.
    ''' </summary>
    Public Function DajRallevik_MaxPocetPouzitiCislaBoxu() As Integer
        Dim hodnota = GetMemberValue("PytatCisloBoxuMaxXKrat")
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return 0
        Return Math.Max(0, CInt(hodnota))
    End Function

    ''' <summary>
    ''' Same pattern as the serial-number flag: Nothing or DBNull yields False.
    ''' </summary>
    Public Function DajRallevik_NahravatCisloPanelu() As Boolean
        Dim hodnota = GetMemberValue("NahravatCisloPanelu")
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return False
        Return CBool(hodnota)
    End Function

    ''' <summary>
    ''' Clamped the same way as the box count, so callers can rely on a result of 0 or more.
    ''' </summary>
    Public Function DajRallevik_MaxPocetPouzitiCislaPanelu() As Integer
        Dim hodnota = GetMemberValue("PytatCisloPaneluMaxXKrat")
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return 0
        Return Math.Max(0, CInt(hodnota))
    End Function

    ''' <summary>
    ''' Nothing or DBNull yields False, otherwise the stored value is converted with CBool.
    ''' </summary>
    Public Function DajRallevik_JeSkenovaniePoznamka() As Boolean
        Dim hodnota = GetMemberValue("SkenovaniePoznamka")
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return False
        Return CBool(hodnota)
    End Function

    ''' <summary>
    ''' Base value for both derived amounts: VfpNk under Rallevik and NormoEura under Velvorix.
    ''' </summary>
    Dim _vfpNm As Decimal
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "VfpNm", "Normo eurá")>
    Public Property VfpNm() As Decimal
        Get
            Return _vfpNm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VfpNm), _vfpNm, value)
        End Set
    End Property

    ''' <summary>
    ''' Under Rallevik this is overwritten whenever Trieda or VfpNm changes, so direct edits do not
    ''' survive the next such change.
    ''' </summary>
    Dim _vfpNk As Decimal
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "VfpNk", "Normo eurá")>
    Public Property VfpNk() As Decimal
        Get
            Return _vfpNk
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VfpNk), _vfpNk, value)
        End Set
    End Property

    Dim _skupinaNP As tKatalog
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "SkupinaNP", "Skupina NP")>
    Public Property SkupinaNP As tKatalog
        Get
            Return _skupinaNP
        End Get
        Set(value As tKatalog)
            SetPropertyValue(NameOf(SkupinaNP), _skupinaNP, value)
        End Set
    End Property

    Dim _skladNP As tSklad
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "SkladNP", "Sklad NP")>
    Public Property SkladNP As tSklad
        Get
            Return _skladNP
        End Get
        Set(value As tSklad)
            SetPropertyValue(NameOf(SkladNP), _skladNP, value)
        End Set
    End Property

    ''' <summary>
    ''' Under Velvorix, changing this value recomputes NormoEura.
    ''' </summary>
    Dim _koeficient As Decimal
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Koeficient", "Koeficient")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property Koeficient() As Decimal
        Get
            Return _koeficient
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Koeficient), _koeficient, value)
        End Set
    End Property
    ''' <summary>
    ''' Derived under Velvorix as VfpNm * Koeficient. For example, 40 * 1.5 gives 60.
    ''' </summary>
    Dim _normoEura As Decimal
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "NormoEura", "Normo eurá")>
    Public Property NormoEura() As Decimal
        Get
            Return _normoEura
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NormoEura), _normoEura, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "PodmieneneOperacie", "Podmienené operácie")>
    <Aggregated, Association("VyrobnaOperacia-PodmieneneOperacie", GetType(tVyrobnaOperaciaPodmienka))>
    Public ReadOnly Property PodmieneneOperacie() As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(PodmieneneOperacie)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' LISTAGG joins the Kod of every referenced operation with ", ". For example, conditions
    ''' pointing at A1 and B2 give "A1, B2".
    ''' </summary>
    <PersistentAlias("[PodmieneneOperacie].LISTAGG(PodmienenaOperacia.Kod, ', ')")>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "PodmieneneOperacieKody", "Podmienené operácie")>
    Public ReadOnly Property PodmieneneOperacieKody() As String
        Get
            Return EvaluateAlias(NameOf(PodmieneneOperacieKody))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' A derived assignment re-enters OnChanged with the name VfpNk or NormoEura. Neither name
    ''' matches a branch, so the recalculation does not loop.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic off, only the base handler runs and no derived value is touched.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then
            If propertyName = NameOf(Trieda) Then
                ' For example, VfpNm 30 and Sadzba 12 give 30 * 12 / 60 = 6. Without a Trieda,
                ' VfpNk keeps its old value, but EndEdit is still called.
                If Trieda IsNot Nothing Then VfpNk = VfpNm * Trieda.Sadzba / 60
                EndEdit()
            End If
            If propertyName = NameOf(VfpNm) Then
                ' Same formula as for a Trieda change, so VfpNk reflects whichever of the two
                ' inputs changed last.
                If Trieda IsNot Nothing Then VfpNk = VfpNm * Trieda.Sadzba / 60
                EndEdit()
            End If
        End If
        ' This block is independent of the Rallevik one, so both recalculations can run on the
        ' same change when both flags are set.
        If AplikaciaDataEcoSun.SpolocneAppData.Velvorix Then
            If propertyName = NameOf(Koeficient) OrElse propertyName = NameOf(VfpNm) Then
                NormoEura = VfpNm * Koeficient
            End If
        End If
        ' The base handler runs last, after the derived values have already been assigned.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

End Class

''' <summary>
''' Link row under a parent operation (VyrobnaOperacia) that names another operation
''' (PodmienenaOperacia). The validator treats this link as a dependency edge.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoZam)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.TabulkovePodriadena)>
<NazovTabulky("Podmienená výrobná operácia", "Podmienené výrobné operácie")>
Public Class tVyrobnaOperaciaPodmienka
    Inherits XpoEcoSunRocna

    <NonPersistent> Public Shared EditForm As Type
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase
        validator = ValidatorGlobal.PridajValidator(New tVyrobnaOperaciaPodmienkaValidator)
        InitValidator(validator)
    End Sub

    Dim _vyrobnaOperacia As tVyrobnaOperacia
    ''' <summary>
    ''' This back-reference fills the parent's PodmieneneOperacie, since both sides use the same
    ''' association name.
    ''' </summary>
    <Association("VyrobnaOperacia-PodmieneneOperacie", GetType(tVyrobnaOperacia))>
    <DXDisplayName(GetType(tVyrobnaOperaciaPodmienka), "EcoSunDataRes", "VyrobnaOperacia", "Výrobná operácia")>
    Public Property VyrobnaOperacia() As tVyrobnaOperacia
        Get
            Return _vyrobnaOperacia
        End Get
        Set(ByVal value As tVyrobnaOperacia)
            SetPropertyValue(NameOf(VyrobnaOperacia), _vyrobnaOperacia, value)
        End Set
    End Property

    Dim _podmienenaOperacia As tVyrobnaOperacia
    ''' <summary>
    ''' This is a plain reference outside any association, so setting it adds the row to no
    ''' collection of the referenced operation.
    ''' </summary>
    <DXDisplayName(GetType(tVyrobnaOperaciaPodmienka), "EcoSunDataRes", "PodmienenaOperacia", "Podmienená operácia")>
    Public Property PodmienenaOperacia() As tVyrobnaOperacia
        Get
            Return _podmienenaOperacia
        End Get
        Set(value As tVyrobnaOperacia)
            SetPropertyValue(NameOf(PodmienenaOperacia), _podmienenaOperacia, value)
        End Set
    End Property

    <PersistentAlias("PodmienenaOperacia.Kod")>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobnaOperaciaPodmienka), "EcoSunDataRes", "PodmienenaOperaciaKod", "Kód")>
    Public ReadOnly Property PodmienenaOperaciaKod() As String
        Get
            Return EvaluateAlias(NameOf(PodmienenaOperaciaKod))
        End Get
    End Property

    <PersistentAlias("PodmienenaOperacia.Nazov")>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobnaOperaciaPodmienka), "EcoSunDataRes", "PodmienenaOperaciaNazov", "Názov")>
    Public ReadOnly Property PodmienenaOperaciaNazov() As String
        Get
            Return EvaluateAlias(NameOf(PodmienenaOperaciaNazov))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string instead of failing while no operation has been chosen yet.
            If PodmienenaOperacia Is Nothing Then Return String.Empty
            Return PodmienenaOperacia.KodNazov
        End Get
    End Property

End Class

Public Class tVyrobnaOperaciaPodmienkaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPodmienenejOperacie, Me)
    End Sub

    Private Class ValidaciaPodmienenejOperacie
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PodmienenaOperacia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Podmienená operácia musí byť vybraná"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Checks run in a fixed order: missing parent, missing target, self-reference, duplicate
        ''' among siblings, then a cycle. Only the first failure is reported.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the message and severity on every call, so a message from a previous failed
            ' run does not carry over.
            NastavDefaultChybu()
            Dim podmienka = CType(BussinessObjekt, tVyrobnaOperaciaPodmienka)

            If podmienka.VyrobnaOperacia Is Nothing Then
                Sprava = "Výrobná operácia musí byť vybraná"
                Return False
            End If

            If podmienka.PodmienenaOperacia Is Nothing Then
                ' Keeps the default message set by NastavDefaultChybu.
                Return False
            End If

            If JeRovnakaOperacia(podmienka.VyrobnaOperacia, podmienka.PodmienenaOperacia) Then
                Sprava = "Výrobná operácia nemôže byť podmienkou samej seba"
                Return False
            End If
            ' Compares against the siblings under the same parent and skips this row by reference,
            ' so a row being edited is not reported as its own duplicate.
            For Each existujucaPodmienka As tVyrobnaOperaciaPodmienka In podmienka.VyrobnaOperacia.PodmieneneOperacie
                If existujucaPodmienka Is podmienka Then Continue For
                If JeRovnakaOperacia(existujucaPodmienka.PodmienenaOperacia, podmienka.PodmienenaOperacia) Then
                    Sprava = "Podmienená operácia je už pridaná"
                    Return False
                End If
            Next
            ' Looks for a path from the new target back to the parent. For example, if B already
            ' has condition A, adding B to A calls ZavisiOd(B, A), which reaches A and rejects the
            ' row.
            If ZavisiOd(podmienka.PodmienenaOperacia, podmienka.VyrobnaOperacia, New HashSet(Of Guid)) Then
                Sprava = "Podmienené operácie nesmú vytvárať cyklus"
                Return False
            End If
            ' Severity is cleared only when every check has passed.
            TypChyby = ErrorType.None
            Return True
        End Function

        ''' <summary>
        ''' Depth-first search over condition links. The Oid set ensures each operation is expanded
        ''' at most once, which also stops an already stored cycle from recursing forever.
        ''' </summary>
        Private Shared Function ZavisiOd(ByVal operacia As tVyrobnaOperacia, ByVal hladanaOperacia As tVyrobnaOperacia, ByVal navstiveneOperacie As HashSet(Of Guid)) As Boolean
            If operacia Is Nothing Then Return False
            ' The target is tested before the visited check, so it is found even when reached
            ' through an operation seen before.
            If JeRovnakaOperacia(operacia, hladanaOperacia) Then Return True
            ' HashSet.Add returns False for an Oid already present, which ends this branch.
            If Not navstiveneOperacie.Add(operacia.Oid) Then Return False
            For Each podmienka As tVyrobnaOperaciaPodmienka In operacia.PodmieneneOperacie
                If ZavisiOd(podmienka.PodmienenaOperacia, hladanaOperacia, navstiveneOperacie) Then Return True
            Next
            Return False
        End Function

        Private Shared Function JeRovnakaOperacia(ByVal prvaOperacia As tVyrobnaOperacia, ByVal druhaOperacia As tVyrobnaOperacia) As Boolean
            If prvaOperacia Is Nothing OrElse druhaOperacia Is Nothing Then Return False
            ' Equal by reference or by Oid. If either side is Nothing the result is False, so two
            ' empty references never count as the same operation.
            Return prvaOperacia Is druhaOperacia OrElse prvaOperacia.Oid = druhaOperacia.Oid
        End Function

    End Class

End Class

Public Class tVyrobnaOperaciaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKod, Me)
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaTrieda, Me)
    End Sub

    Private Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód operácie musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim operacia = CType(BussinessObjekt, tVyrobnaOperacia)
            If String.IsNullOrEmpty(operacia.Kod) Then Return False
            ' Runs only for a non-empty Kod, and ValidaciaDuplicity supplies its own message for a
            ' repeated code.
            If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód operácie") Then Return False
            Return True
        End Function

    End Class

    Private Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov by nemal byť prázdny"
            ' An empty name is reported as a warning, not a critical error.
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim operacia = CType(BussinessObjekt, tVyrobnaOperacia)
            If String.IsNullOrEmpty(operacia.Nazov) Then Return False
            Return True
        End Function

    End Class

    Private Class ValidaciaTrieda
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Trieda!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Trieda musí byť vybraná"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim operacia = CType(BussinessObjekt, tVyrobnaOperacia)
            If operacia.Trieda Is Nothing Then
            End If
            Return True
        End Function

    End Class

End Class
