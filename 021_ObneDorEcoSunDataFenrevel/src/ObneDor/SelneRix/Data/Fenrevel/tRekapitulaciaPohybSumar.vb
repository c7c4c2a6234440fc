' Declares four flat row classes built on one pattern: a session-only constructor, a constructor
' that records only Obdobie, and string, MovementType and Decimal properties stored through
' SetPropertyValue. tRekapitulaciaPohybSumarPE and tRekapitulaciaPohybSumarPI have identical
' receipt-side members (ReceiptType, PrijemBezDph, PrijemDph, ObstaravacieNaklady, PrijemNaSklad,
' CustomsCode). tRekapitulaciaPohybSumarVE and tRekapitulaciaPohybSumarVI have identical
' issue-side members (IssueType, VPriemernejCene, VPredajnejCene, VPredajnejCeneSDph, Revenue,
' Marza). No property is computed from another, so every value except Obdobie comes from the
' caller after construction.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
''' <summary>
''' Carries the Aplikacia attribute with eAplikaciaTyp.SelneRixStk. It shares MovementCode,
''' MovementCodeName, PrijemBezDph, PrijemDph, ObstaravacieNaklady, PrijemNaSklad and Obdobie by
''' name with tRekapitulaciaPohyb, but has ReceiptType where that class has IssueType.
''' </summary>
<Aplikacia(eAplikaciaTyp.SelneRixStk)>
Public Class tRekapitulaciaPohybSumarPE : Inherits SelneRixPersistentBase

    'jemne inspirovane objektom tPohybWrap ktory ja pouzivam pri STK - tu k nemu tak tak pridam o dolezite veci tu nemam

    Public Sub New(session As UnitOfWorkSelneRix)
        ' With only the session, every Decimal starts at zero and every string at Nothing.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Only Obdobie is assigned from the arguments; the amounts are left for the caller to set.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, lGroupedQuery As System.Linq.IQueryable, ByVal lObdobie As String)   ' lGroupedQuery je vlastne IGrouping<tKlA,tTKSDSum> ale aby som nemusel robit dalsie triedy ktore by boli kvazi rovnake
        MyBase.New(session)
        ' Assigning through the property rather than the field means this construction-time value
        ' also goes through SetPropertyValue.
        Obdobie = lObdobie
    End Sub

    Private _typPohybuKod As String
    ''' <summary>
    ''' SetPropertyValue receives the property name MovementCode, not the field name _typPohybuKod.
    ''' The same pairing holds for every setter in these four classes.
    ''' </summary>
    Public Property MovementCode() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCode", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    ''' <summary>
    ''' MovementCodeName is a second string beside MovementCode; nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Public Property MovementCodeName() As String
        Get
            Return Me._typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCodeName", Me._typPohybuKodNazov, value)
        End Set
    End Property
    Private _typPrijmu As MovementType
    ''' <summary>
    ''' ReceiptType holds the MovementType for this receipt-side row; the issue-side classes below
    ''' hold the same enum in IssueType.
    ''' </summary>
    Public Property ReceiptType() As MovementType
        Get
            Return Me._typPrijmu
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("ReceiptType", Me._typPrijmu, value)
        End Set
    End Property
    Private _prijemBezDph As Decimal
    ''' <summary>
    ''' PrijemBezDph and PrijemDph are stored separately; no total of the two is kept or computed
    ''' here.
    ''' </summary>
    Public Property PrijemBezDph() As Decimal
        Get
            Return Me._prijemBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemBezDph", Me._prijemBezDph, value)
        End Set
    End Property
    Private _prijemDph As Decimal
    Public Property PrijemDph() As Decimal
        Get
            Return Me._prijemDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemDph", Me._prijemDph, value)
        End Set
    End Property
    Private _obstaravacieNaklady As Decimal
    ''' <summary>
    ''' ObstaravacieNaklady and PrijemNaSklad are independent Decimal values; no setter derives one
    ''' from the other or from PrijemBezDph.
    ''' </summary>
    Public Property ObstaravacieNaklady() As Decimal
        Get
            Return Me._obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObstaravacieNaklady", Me._obstaravacieNaklady, value)
        End Set
    End Property
    Private _prijemNaSklad As Decimal
    Public Property PrijemNaSklad() As Decimal
        Get
            Return Me._prijemNaSklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemNaSklad", Me._prijemNaSklad, value)
        End Set
    End Property
    Private _obdobie As String
    ''' <summary>
    ''' Obdobie is the only property either constructor fills. It is a free string, and this setter
    ''' checks no format.
    ''' </summary>
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property
    Private _hs As String
    ''' <summary>
    ''' CustomsCode is backed by _hs. tRekapitulaciaPohyb has HsCislo and CustomsName instead, so
    ''' code copying values between the classes must map these names by hand.
    ''' </summary>
    Public Property CustomsCode() As String
        Get
            Return Me._hs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CustomsCode", Me._hs, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns an empty string for every instance, independent of the stored values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Has the same members, types and SetPropertyValue names as tRekapitulaciaPohybSumarPE; only the
''' class name differs.
''' </summary>
<Aplikacia(eAplikaciaTyp.SelneRixStk)>
Public Class tRekapitulaciaPohybSumarPI : Inherits SelneRixPersistentBase

    'jemne inspirovane objektom tPohybWrap ktory ja pouzivam pri STK - tu k nemu tak tak pridam o dolezite veci tu nemam

    Public Sub New(session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' As in the PE class, only Obdobie comes from the arguments.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, lGroupedQuery As System.Linq.IQueryable, ByVal lObdobie As String)   ' lGroupedQuery je vlastne IGrouping<tKlA,tTKSDSum> ale aby som nemusel robit dalsie triedy ktore by boli kvazi rovnake
        MyBase.New(session)
        Obdobie = lObdobie
    End Sub

    Private _typPohybuKod As String
    Public Property MovementCode() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCode", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    Public Property MovementCodeName() As String
        Get
            Return Me._typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCodeName", Me._typPohybuKodNazov, value)
        End Set
    End Property
    Private _typPrijmu As MovementType
    ''' <summary>
    ''' ReceiptType holds the default MovementType value until a caller assigns it.
    ''' </summary>
    Public Property ReceiptType() As MovementType
        Get
            Return Me._typPrijmu
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("ReceiptType", Me._typPrijmu, value)
        End Set
    End Property
    Private _prijemBezDph As Decimal
    Public Property PrijemBezDph() As Decimal
        Get
            Return Me._prijemBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemBezDph", Me._prijemBezDph, value)
        End Set
    End Property
    Private _prijemDph As Decimal
    Public Property PrijemDph() As Decimal
        Get
            Return Me._prijemDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemDph", Me._prijemDph, value)
        End Set
    End Property
    Private _obstaravacieNaklady As Decimal
    Public Property ObstaravacieNaklady() As Decimal
        Get
            Return Me._obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObstaravacieNaklady", Me._obstaravacieNaklady, value)
        End Set
    End Property
    Private _prijemNaSklad As Decimal
    Public Property PrijemNaSklad() As Decimal
        Get
            Return Me._prijemNaSklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemNaSklad", Me._prijemNaSklad, value)
        End Set
    End Property
    Private _obdobie As String
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property
    Private _hs As String
    ''' <summary>
    ''' Backed by _hs, as in the PE class.
    ''' </summary>
    Public Property CustomsCode() As String
        Get
            Return Me._hs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CustomsCode", Me._hs, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Issue-side row: besides MovementCode, MovementCodeName and Obdobie, it holds IssueType and five
''' Decimal values. Unlike the receipt-side classes, it has no CustomsCode.
''' </summary>
<Aplikacia(eAplikaciaTyp.SelneRixStk)>
Public Class tRekapitulaciaPohybSumarVE : Inherits SelneRixPersistentBase

    Public Sub New(session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Only Obdobie is assigned; the five Decimal values start at zero.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, lGroupedQuery As System.Linq.IQueryable, ByVal lObdobie As String)   ' lGroupedQuery je vlastne IGrouping<tKlA,tTKSDSum> ale aby som nemusel robit dalsie triedy ktore by boli kvazi rovnake
        MyBase.New(session)
        Obdobie = lObdobie
    End Sub

    Private _typPohybuKod As String
    Public Property MovementCode() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCode", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    Public Property MovementCodeName() As String
        Get
            Return Me._typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCodeName", Me._typPohybuKodNazov, value)
        End Set
    End Property

    Private _typVydaja As MovementType
    Public Property IssueType() As MovementType
        Get
            Return Me._typVydaja
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("IssueType", Me._typVydaja, value)
        End Set
    End Property

    Private _vPriemernejCene As Decimal
    ''' <summary>
    ''' VPriemernejCene and VPredajnejCene are plain stored values here. Nothing multiplies a
    ''' quantity by a price as the Stav constructor of tRekapitulaciaPohyb does, and this class has
    ''' no quantity property at all.
    ''' </summary>
    Public Property VPriemernejCene() As Decimal
        Get
            Return _vPriemernejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPriemernejCene", _vPriemernejCene, value)
        End Set
    End Property

    Private _vPredajnejCene As Decimal
    Public Property VPredajnejCene() As Decimal
        Get
            Return _vPredajnejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCene", _vPredajnejCene, value)
        End Set
    End Property

    Private _vPredajnejCeneSDph As Decimal
    ''' <summary>
    ''' VPredajnejCeneSDph exists only in the two issue-side classes; it sits beside VPredajnejCene
    ''' with no relation enforced between them.
    ''' </summary>
    Public Property VPredajnejCeneSDph() As Decimal
        Get
            Return _vPredajnejCeneSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCeneSDph", _vPredajnejCeneSDph, value)
        End Set
    End Property

    Private _trzba As Decimal
    Public Property Revenue() As Decimal
        Get
            Return _trzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Revenue", _trzba, value)
        End Set
    End Property

    Private _marza As Decimal
    ''' <summary>
    ''' Marza is stored as given, not computed from Revenue or VPriemernejCene.
    ''' </summary>
    Public Property Marza() As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Marza", _marza, value)
        End Set
    End Property
    Private _obdobie As String
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property


End Class

''' <summary>
''' Same members, types and SetPropertyValue names as tRekapitulaciaPohybSumarVE.
''' </summary>
<Aplikacia(eAplikaciaTyp.SelneRixStk)>
Public Class tRekapitulaciaPohybSumarVI : Inherits SelneRixPersistentBase

    Public Sub New(session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' As in the VE class, only Obdobie is taken from the arguments.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, lGroupedQuery As System.Linq.IQueryable, ByVal lObdobie As String)   ' lGroupedQuery je vlastne IGrouping<tKlA,tTKSDSum> ale aby som nemusel robit dalsie triedy ktore by boli kvazi rovnake
        MyBase.New(session)
        Obdobie = lObdobie
    End Sub

    Private _typPohybuKod As String
    Public Property MovementCode() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCode", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    Public Property MovementCodeName() As String
        Get
            Return Me._typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCodeName", Me._typPohybuKodNazov, value)
        End Set
    End Property

    Private _typVydaja As MovementType
    ''' <summary>
    ''' IssueType holds the MovementType for this row and starts at that enum's default value.
    ''' </summary>
    Public Property IssueType() As MovementType
        Get
            Return Me._typVydaja
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("IssueType", Me._typVydaja, value)
        End Set
    End Property

    Private _vPriemernejCene As Decimal
    ''' <summary>
    ''' VPriemernejCene starts at zero; neither constructor sets it.
    ''' </summary>
    Public Property VPriemernejCene() As Decimal
        Get
            Return _vPriemernejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPriemernejCene", _vPriemernejCene, value)
        End Set
    End Property

    Private _vPredajnejCene As Decimal
    Public Property VPredajnejCene() As Decimal
        Get
            Return _vPredajnejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCene", _vPredajnejCene, value)
        End Set
    End Property

    Private _vPredajnejCeneSDph As Decimal
    ''' <summary>
    ''' Stored independently of VPredajnejCene, as in the VE class.
    ''' </summary>
    Public Property VPredajnejCeneSDph() As Decimal
        Get
            Return _vPredajnejCeneSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCeneSDph", _vPredajnejCeneSDph, value)
        End Set
    End Property

    Private _trzba As Decimal
    Public Property Revenue() As Decimal
        Get
            Return _trzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Revenue", _trzba, value)
        End Set
    End Property

    Private _marza As Decimal
    Public Property Marza() As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Marza", _marza, value)
        End Set
    End Property
    Private _obdobie As String
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns an empty string regardless of the row's values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property
End Class
End Namespace
