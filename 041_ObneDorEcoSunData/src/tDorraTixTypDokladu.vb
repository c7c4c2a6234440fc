' Persistent code-list record that pairs a DorraTix code (Kod) with a local document-type code
' (TypDokladu), together with the validator whose two rules check it. Each instance registers that
' validator in its constructor, and the rules then read Kod and TypDokladu from the object passed
' to them. DokladTyp turns TypDokladu into a tDokladTyp record on first read and keeps it until
' TypDokladu is assigned again. JeSHOP classifies TypDokladu by pattern, and the three Rozsireny
' properties hold extra values only in memory.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Text.RegularExpressions
''' <summary>
''' Maps a code used in DorraTix to a local document type. The validator requires Kod to be filled and
''' unique, and TypDokladu to be filled.
''' </summary>
<Aplikacia(eAplikaciaTyp.EDI)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikEvidencia)>
<NazovTabulky("Typ dokladu pre DorraTix", "Typy dokladov pre DorraTix")>
Public Class tDorraTixTypDokladu : Inherits XpoEcoSun
    ''' <summary>
    ''' Shared across all instances and not stored. Assigning either one changes it for every
    ''' tDorraTixTypDokladu.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type 'pretizena trieda pre Form
    <NonPersistent>
    Public Shared GridForm As Type 'pretizena trieda pre Form
    ''' <summary>
    ''' Every instance builds its own tDorraTixTypDokladuValidator and passes what
    ''' ValidatorGlobal.PridajValidator returns to InitValidator, so the rules are attached before
    ''' any property is set.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
        Dim validator = ValidatorGlobal.PridajValidator(New tDorraTixTypDokladuValidator)
        InitValidator(validator)

    End Sub
    Private _kod As String
    ''' <summary>
    ''' kód v DorraTix
    ''' </summary>
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "Kod", "Kód v DorraTix")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property
    Private _typDokladu As String
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "TypDokladu", "Typ dokladu")>
    Public Property TypDokladu As String
        Get
            Return _typDokladu
        End Get
        Set(value As String)
            ' The cached tDokladTyp is cleared before the new code is stored, so the next read of
            ' DokladTyp queries with the new code instead of returning the record found for the
            ' old one.
            _dokladTyp = Nothing
            SetPropertyValue(NameOf(TypDokladu), _typDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' DL, FA, OBJ and PFA are independent stored flags; nothing here makes them exclusive, so any
    ''' combination, including none, can be saved.
    ''' </summary>
    Private _dL As Boolean
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "DL", "Dodací list")>
    Public Property DL As Boolean
        Get
            Return _dL
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DL), _dL, value)
        End Set
    End Property

    Private _fA As Boolean
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "FA", "Faktúra")>
    Public Property FA As Boolean
        Get
            Return _fA
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(FA), _fA, value)
        End Set
    End Property

    Private _oBJ As Boolean
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "OBJ", "Objednávka")>
    Public Property OBJ As Boolean
        Get
            Return _oBJ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OBJ), _oBJ, value)
        End Set
    End Property

    Private _pFA As Boolean
    <DXDisplayName(GetType(tDorraTixTypDokladu), "EcoSunDataRes", "PFA", "Predfaktúra")>
    Public Property PFA As Boolean
        Get
            Return _pFA
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PFA), _pFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache behind DokladTyp; it is filled on first read and cleared by the TypDokladu setter.
    ''' </summary>
    <NonPersistent>
    Private _dokladTyp As tDokladTyp
    Public ReadOnly Property DokladTyp As tDokladTyp
        Get
            ' An empty TypDokladu gives Nothing without a query and leaves the cache as it is.
            If TypDokladu.IsEmpty Then Return Nothing
            If _dokladTyp Is Nothing Then
                ' Matches tDokladTyp.Kod against TypDokladu through Uow; when nothing matches,
                ' FindObject returns Nothing, the cache stays empty and each later read queries
                ' again.
                _dokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", TypDokladu))
            End If
            Return _dokladTyp
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property JeSHOP As Boolean
        Get
            If TypDokladu.IsEmpty Then Return False
            Dim redSHOP As New Regex("([S][H][O][P][0-1][0-9])")
            Dim rozsirena As Boolean
            ' The length test makes the pattern search a whole-string match: SHOP, then 0 or 1,
            ' then any digit. SHOP07 and SHOP19 give True, SHOP27 fails the pattern, and XSHOP07
            ' or SHOP071 fail the length test even though IsMatch alone would find SHOP07 inside
            ' them.
            If TypDokladu.Length = 6 AndAlso redSHOP.IsMatch(TypDokladu) Then
                rozsirena = True
            End If
            Return rozsirena
        End Get
    End Property

    ''' <summary>
    ''' DokladTypRozsireny, DokladCisloRozsireny and DokladTextRozsireny are not stored, so a
    ''' freshly loaded instance starts with Nothing, 0 and Nothing.
    ''' </summary>
    Private _dokladTypRozsireny As String
    <NonPersistent>
    Public Property DokladTypRozsireny As String
        Get
            Return _dokladTypRozsireny
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DokladTypRozsireny), _dokladTypRozsireny, value)
        End Set
    End Property

    Private _dokladCisloRozsireny As Long
    <NonPersistent>
    Public Property DokladCisloRozsireny As Long
        Get
            Return _dokladCisloRozsireny
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(DokladCisloRozsireny), _dokladCisloRozsireny, value)
        End Set
    End Property

    Private _dokladTextRozsireny As String
    <NonPersistent>
    Public Property DokladTextRozsireny As String
        Get
            Return _dokladTextRozsireny
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DokladTextRozsireny), _dokladTextRozsireny, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log text joins both codes: Kod A1 with TypDokladu SHOP05 gives "A1 - SHOP05".
            Return $"{Kod} - {TypDokladu}"
        End Get
    End Property

End Class

Public Class tDorraTixTypDokladuValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' Base setup runs first, then ValidaciaKod is added before ValidaciaTypDokladu.
        PridajPravidlo(New ValidaciaKod, Me)
        PridajPravidlo(New ValidaciaTypDokladu, Me)
    End Sub

#Region "Class ValidacnePravidla"
    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDorraTixTypDokladu.Kod)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód pre DorraTix musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim dorratixTyp As tDorraTixTypDokladu
            ' Implicit cast: an object that is not a tDorraTixTypDokladu throws InvalidCastException
            ' here.
            dorratixTyp = BussinessObjekt
            ' Restores the default critical message first so that state left by an earlier call
            ' does not carry over; only the success path at the end lowers TypChyby to None.
            NastavDefaultChybu()

            '-- neprazdny filter
            If dorratixTyp.Kod.IsEmpty Then
                Sprava = "Kód pre DorraTix musí byť zadaný"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' The duplicate check runs only once Kod is non-empty, so an empty code is reported as
            ' missing, not as a duplicate.
            If ValidaciaDuplicity(dorratixTyp, "Duplicitný kód pre DorraTix") = False Then Return False

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaTypDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDorraTixTypDokladu.TypDokladu)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ dokladu musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim dorratixTyp As tDorraTixTypDokladu
            dorratixTyp = BussinessObjekt
            ' This rule only requires TypDokladu to be non-empty; it never checks that a matching
            ' tDokladTyp exists, so DokladTyp can still be Nothing for a valid record.
            NastavDefaultChybu()

            '-- neprazdny filter
            If dorratixTyp.TypDokladu.IsEmpty Then
                Sprava = "Typ dokladu musí byť zadaný"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

#End Region
End Class
