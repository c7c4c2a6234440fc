' Builds a monthly payroll accounting batch. The batch is a persisted yearly record that owns one
' ledger document (tDennikDoklad) and fills it with journal lines. VygenerujUctovnuDavku walks the
' posting definitions in PoradCislo order. For each definition, DajVyber picks the matching
' employment relations from that month's payroll results, and DajCiastku sums the definition's
' signed wage items and columns into one amount. NaplnDennikPol then writes each non-zero amount
' as a journal line, split per cost centre when HsRozuctovanie says the account tracks one.
' Progress is reported through the Priebeh event. Deleting the batch after a save also deletes its
' ledger document.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data.ValidatorExtensions
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
<NazovTabulky("Účtovná dávka PAM", "Účtovné dávky PAM"), TypTabulky(TypTabulkyAttribute.Ciselnik.NECiselnik), Aplikacia(eAplikaciaTyp.EcoSunNastavenia)>
Public Class tPamUctovnaDavka
    Inherits XpoEcoSunRocna
    ''' <summary>
    ''' Progress callback. VygenerujUctovnuDavku raises it with infoValue -1 at the start, the
    ''' running line counter for each definition, and -3 at the end.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
    Public Event Priebeh As PriebehEventHandler

    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            ' Throws InvalidCastException if the application data is not an AplikaciaDataEcosun
            ' instance.
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each new instance registers its validator globally before handing it to the base class,
        ' so validation is active from construction on.
        Dim Validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tPamUctovnaDavkaValidator)
        MyBase.InitValidator(Validator)
    End Sub

    Private _druhDokladu As tDruhUctDokladu
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <ShowInGrid(InGrid.Vzdy), Persistent("DruhUctDokladu")>
    Public Property DruhDokladu() As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    Private _Rok As Integer
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Rok", "Rok")>
    <ShowInGrid(InGrid.Vzdy)>
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, value)
        End Set
    End Property

    Private _Mesiac As Integer
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Mesiac", "Mesiac")>
    <ShowInGrid(InGrid.Vzdy)>
    Public Property Mesiac() As Integer
        Get
            Return _Mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _Mesiac, value)
        End Set
    End Property


    Private _cisloDokladu As Long
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <ShowInGrid(InGrid.Vzdy)>
    <FilterLookup()>
    Public Property CisloDokladu() As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property


    ''' <summary>
    ''' Ledger document produced by VygenerujUctovnuDavku. It is reused on regeneration and deleted
    ''' together with the batch in OnSaved.
    ''' </summary>
    Private _uctDoklad As tDennikDoklad
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "UctDoklad", "Účtovný doklad")>
    <ShowInGrid(InGrid.Vzdy)>
    <ClearReference>
    Public Property UctDoklad() As tDennikDoklad
        Get
            Return _uctDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(Of tDennikDoklad)("UctDoklad", _uctDoklad, value)
        End Set
    End Property

    Private _exportovane As Date
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Exportovane", "Exportované")>
    <ShowInGrid()>
    Public Property Exportovane() As Date
        Get
            Return _exportovane
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Exportovane", _exportovane, value)
        End Set
    End Property


    Public ReadOnly Property DennikPolozky As XPCollectionSun(Of tDennik)
        Get
            ' Builds a fresh collection on every access, filtered to journal lines whose document
            ' is the current UctDoklad.
            Return New XPCollectionSun(Of tDennik)(Session, CriteriaOperator.Parse("DennikDoklad = ?", UctDoklad))
        End Get
    End Property

    Private _datum As DateTime
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGrid(InGrid.Vzdy)>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("Datum", _datum, value)
        End Set
    End Property

    Private _Poznamka As String
    <DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <ShowInGrid(InGrid.Vzdy)>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property


    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Batches contribute no text to the base class log string.
            Return String.Empty
        End Get
    End Property

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get


            ' Created lazily on first access and then shared by all callers.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields

        End Get
    End Property

    ''' <summary>
    ''' Supplies criteria operands for this record's field names. The constructor that takes a
    ''' property name passes it to the base class, which GetNestedName uses to build each operand's
    ''' path.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        Public Const DruhFieldName As String = "Druh"
        Public ReadOnly Property Druh As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhFieldName))
            End Get
        End Property
        Public Const CisDokFieldName As String = "CisDok"
        Public ReadOnly Property CisDok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisDokFieldName))
            End Get
        End Property
        Public Const PolozFieldName As String = "Poloz"
        Public ReadOnly Property Poloz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PolozFieldName))
            End Get
        End Property
        Public Const DatumFieldName As String = "Datum"
        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumFieldName))
            End Get
        End Property
        Public Const UcetFieldName As String = "Ucet"
        Public ReadOnly Property Ucet As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UcetFieldName))
            End Get
        End Property
        Public Const HSFieldName As String = "HS"
        Public ReadOnly Property HS As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HSFieldName))
            End Get
        End Property
        Public Const MDFieldName As String = "MD"
        Public ReadOnly Property MD As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MDFieldName))
            End Get
        End Property
        Public Const DLFieldName As String = "DL"
        Public ReadOnly Property DL As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DLFieldName))
            End Get
        End Property
        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property
        Public Const MesiacFieldName As String = "Mesiac"
        Public ReadOnly Property Mesiac As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MesiacFieldName))
            End Get
        End Property

        Public Const PoznamkaFieldName As String = "Poznamka"
        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property


    End Class

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Tick stamp taken at the start of each generation and copied to the document and to every
    ''' line, so all lines of one run share the same batch value.
    ''' </summary>
    Private Davka As Long
    Private Generovane As DateTime

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' When application logic is switched off, the linked document is left untouched even if
        ' the batch was deleted.
        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        If IsDeleted Then
            ' Runs only after the delete has been saved. The ledger document and its lines are
            ' then removed and committed in a second commit.
            VymazUctovnuDavku()

        Else

        End If
    End Sub

    Private Sub VymazUctovnuDavku()
        ' The null-conditional call lets a batch that was never generated be deleted without
        ' error.
        UctDoklad?.Delete()
        Uow.CommitChanges()
    End Sub


    Public Sub VygenerujUctovnuDavku()


        ' Now.Ticks gives each generation run a distinct batch number, unless two runs start
        ' within the same tick.
        Davka = Now.Ticks

        If UctDoklad Is Nothing Then
            UctDoklad = New tDennikDoklad(Uow)
        Else
            ' On regeneration the old lines are marked for recycling. NaplnDennikPol later takes
            ' them back through DajRecyklovanyAleboNovy instead of creating new lines.
            UctDoklad.Polozky.Recykluj(Nothing)
        End If

        UctDoklad.CisloDokladu = CisloDokladu
        UctDoklad.DruhDokladu = DruhDokladu
        UctDoklad.ObdobieMesiac = Mesiac
        UctDoklad.Zauctovane = False
        UctDoklad.Davka = Davka

        ' Stamped once, so every line generated in this run carries the same timestamp.
        Generovane = Now


        Dim denPol As tDennik = Nothing
        ' Journal line number, starting at 1. NaplnDennikPol advances it by reference, and only
        ' when it actually writes a line.
        Dim lPolozka As Integer = 1
        Dim Zostava As New XPCollectionSun(Of tPamDefinicieZauctovania)(Uow)
        ' Definitions are processed in ascending PoradCislo order, which also fixes the order and
        ' numbering of the journal lines.
        Zostava.Sorting = New SortingCollection() From {New SortProperty("PoradCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)}

        ' Payroll results for the batch's year and month. Both collections are loaded once and
        ' shared by every definition in the loop.
        Dim MzdyVypocet As New XPCollection(Of tPamMzdyVypocet)(Uow, CriteriaOperator.Parse("Rok=? and Mesiac=?", Rok, Mesiac))
        Dim MzdyVypocetPol As New XPCollection(Of tPamMzdyVypocetPolozky)(Uow, CriteriaOperator.Parse("Mesiac=?", Mesiac))
        RaiseEvent Priebeh("Generovanie účtovnej dávky PAM", String.Empty, "1", -1, False, False)

        For Each PAMDef In Zostava
            RaiseEvent Priebeh(String.Format("{0}/{1} {2}", lPolozka, Zostava.Count, PAMDef.MzdyPolozky), String.Empty, String.Empty,
                               lPolozka, True, False)

            ' Relations matching this definition. The query is lazy and is enumerated again by
            ' every DajCiastku call.
            Dim zPraPom As IQueryable(Of VyberPreDefiniciu) = DajVyber(PAMDef, MzdyVypocet)
            If HsRozuctovanie(PAMDef) Then
                Dim lVyber As List(Of VyberPreDefiniciu) = zPraPom.ToList()
                ' Grouping by HS and then keeping only the keys yields each distinct cost centre
                ' once. Relations without an HS form a group keyed Nothing. DajCiastku treats a
                ' Nothing HS as no HS filter, so that line sums all selected relations.
                Dim HSy = lVyber.GroupBy(Function(hss) hss.hs, Function(hs, a) New With {hs, a})
                Dim hsI = HSy.Select(Function(a) New With {a.hs}).ToList()

                For Each hs In hsI
                    Dim Castka As Decimal = DajCiastku(PAMDef, zPraPom, MzdyVypocet, MzdyVypocetPol, hs.hs)
                    ' One journal line per cost centre, but only when its amount is non-zero.
                    If Castka <> 0 Then NaplnDennikPol(denPol, lPolozka, PAMDef, Castka, hs.hs)
                Next
            Else
                Dim Castka As Decimal = DajCiastku(PAMDef, zPraPom, MzdyVypocet, MzdyVypocetPol)
                If Castka <> 0 Then NaplnDennikPol(denPol, lPolozka, PAMDef, Castka)
            End If


        Next

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Both the progress end signal and the dispose happen before the commit, so the document
        ' and all lines are saved together in one commit.
        Zostava.Dispose()
        Uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Returns 0 when no relation is selected or the definition lists no wage items. MzdyPolozky is
    ''' a comma-separated list of tokens, and each token's first character is a sign. For example,
    ''' "+A1,-_Hruba" adds the A1 wage-item amounts and subtracts the summed Hruba column. The
    ''' optional lHS narrows both kinds of token to one cost centre.
    ''' </summary>
    Private Function DajCiastku(lDef As tPamDefinicieZauctovania, vyber As IQueryable(Of VyberPreDefiniciu), MzdyVypocet As XPCollection(Of tPamMzdyVypocet),
                                MzdyVypocetPol As XPCollection(Of tPamMzdyVypocetPolozky), Optional lHS As tHS = Nothing) As Decimal

        Dim resultSuma As Decimal = 0
        If vyber.Count > 0 AndAlso Not String.IsNullOrEmpty(lDef.MzdyPolozky) Then

            Dim vyberOID As List(Of Guid) = New List(Of Guid)

            For Each item In vyber
                vyberOID.Add(item.Oid)
            Next

            Dim MzdyAll As String() = lDef.MzdyPolozky.Split(","c)

            For Each lMzda As String In MzdyAll

                ' Only a leading "-" negates the token. Any other first character counts as plus,
                ' and is dropped from the name in either branch.
                Dim hsOper As Integer = If(lMzda.Trim.Substring(0, 1) = "-", -1, 1)
                If JeStlpec(lMzda) Then
                    ' The text after the sign and underscore is the name of a numeric column on
                    ' tPamMzdyVypocet.
                    Dim names = lMzda.Trim().Substring(2)

                    Dim vyberynMzZam As IEnumerable(Of tPamMzdyVypocet) = MzdyVypocet.Where(Function(a) vyberOID.Contains(a.PracPomer.Oid))
                    Dim suma As Decimal
                    If lHS Is Nothing Then
                    Else
                        ' This branch compares HS by reference, whereas the wage-item branch below
                        ' compares Oid values.
                        vyberynMzZam = vyberynMzZam.Where(Function(x) x.PracPomer.Parametre.HS Is lHS)
                    End If

                    ' VypocetSF is computed rather than summed directly: relations flagged
                    ' NepocitajSocialnyFond are excluded, then base times percent is divided by
                    ' 100.
                    If names = "VypocetSF" Then
                        vyberynMzZam = vyberynMzZam.Where(Function(x) Not x.PracPomer.NepocitajSocialnyFond)
                        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).NastaveniaPam.GlobalPam.SposobTvorbySocFondu = enumSposobTvorbySocFondu.Exportny_spôsob Then
                            ' In export mode each record is rounded separately. For example, two
                            ' bases of 100.50 at 1% give 1.005 each, which Math.Round (to even)
                            ' turns into 1.00, for 2.00 in total.
                            suma = vyberynMzZam.Sum(Function(x) Math.Round((x.ZakladSocialnehoFondu * x.PercentoSocFondu) / 100, 2))
                        Else
                            ' Otherwise bases are first summed per cost centre and percentage,
                            ' then rounded once per group. The same two records give 201.00 × 1 /
                            ' 100 = 2.01.
                            Dim suma1 = vyberynMzZam.
                                           GroupBy(Function(a) New With {Key a.PracPomer.Parametre.HS, Key a.PercentoSocFondu},
                                                   Function(a, b) New With {a.HS, a.PercentoSocFondu, .dphg = b}).
                                           Select(Function(a) New With {a.HS, .percento = a.PercentoSocFondu, .SF = a.dphg.Sum(Function(x) x.ZakladSocialnehoFondu)}).ToList
                            suma = suma1.Sum(Function(x) Math.Round((x.SF * x.percento) / 100, 2))

                        End If

                    Else
                        ' The dynamic Linq aggregate sums the column named by the token. A name
                        ' that is not a property of tPamMzdyVypocet fails at run time.
                        suma = CDec(vyberynMzZam.AsQueryable().Aggregate("Sum", names))
                    End If

                    resultSuma = resultSuma + suma * hsOper
                    ' Skips the wage-item branch, which would otherwise treat the column name as
                    ' an item code.
                    Continue For
                End If

                ' A token without the underscore is a wage-item code, matched against
                ' MzdovaPolozka.Kod of the payroll line items.
                Dim nameHM = lMzda.Trim().Substring(1)

                Dim sumaHM As Decimal
                ' Restricts the items to the relations chosen by DajVyber.
                Dim Hsy As IEnumerable(Of tPamMzdyVypocetPolozky) = MzdyVypocetPol.Where(Function(a) a.MzdovaPolozka.Kod = nameHM And vyberOID.Contains(a.PracovnyPomer.Oid))
                If lHS Is Nothing Then
                Else
                    Hsy = Hsy.Where(Function(x) x.PracovnyPomer.Parametre.HS.Oid = lHS.Oid)
                End If
                sumaHM = Hsy.Sum(Function(x) x.Ciastka)
                resultSuma = resultSuma + sumaHM * hsOper

            Next
        End If
        Return resultSuma
    End Function
    ''' <summary>
    ''' Checks whether the second character after trimming is an underscore. Every token therefore
    ''' needs at least two characters, or Substring throws.
    ''' </summary>
    Private Function JeStlpec(ByVal MzdovaPolozka As String) As Boolean
        Return MzdovaPolozka.Trim().Substring(1, 1) = "_"
    End Function

#Region "Vyber"
    Private Function DajVyber(lDef As tPamDefinicieZauctovania, MzdyVypocet As XPCollection(Of tPamMzdyVypocet)) As IQueryable(Of VyberPreDefiniciu)
        Dim dfZaznam As tPamDefinicieZauctovania = lDef
        ' Repeats the year and month filter on the collection, so the method also narrows any
        ' collection passed in.
        Dim zozmz As IEnumerable(Of tPamMzdyVypocet) = MzdyVypocet.Where(Function(a) a.Rok = Rok And a.Mesiac = Mesiac)
        ' Projects each result to the relation's attributes that definitions can filter on. A
        ' relation with no job function is classed as THP_zamestnanci.
        Dim zozam As IEnumerable(Of VyberPreDefiniciu) = zozmz.Select(Function(a) New VyberPreDefiniciu() With {
                                                           .zp = a.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist,
                                                           .hs = a.PracPomer.Parametre.HS,
                                                           .DruhPracPomeru = a.PracPomer.Parametre.DruhPracovnehoPomeru,
                                                           .PracFunkcia = If(a.PracPomer.Parametre.PracovnaFunkcia Is Nothing, enumKategoriaCinnostPam.THP_zamestnanci, a.PracPomer.Parametre.PracovnaFunkcia.Kategoria),
                                                           .NepocitatSF = a.PracPomer.NepocitajSocialnyFond,
                                                           .Oid = a.PracPomer.Oid
                                                           })

        ' Insurer and cost-centre filters apply only when the definition sets them. Relations
        ' whose value is missing are then excluded.
        If dfZaznam.ZdravPoistovna IsNot Nothing Then
            zozam = zozam.Where(Function(x) (Not IsNothing(x.zp)) AndAlso x.zp.Oid = dfZaznam.ZdravPoistovna.Oid)
        End If

        If dfZaznam.HS IsNot Nothing Then
            zozam = zozam.Where(Function(x) (Not IsNothing(x.hs)) AndAlso x.hs.Oid = dfZaznam.HS.Oid)
        End If


        Dim zdruhPPs As IEnumerable(Of VyberPreDefiniciu) = zozam

        If Not String.IsNullOrEmpty(dfZaznam.DruhyPracPomeru) Then
            ' Tests by text containment against the definition's stored list of relation kinds,
            ' not by exact list membership.
            zdruhPPs = zdruhPPs.Where(Function(x) dfZaznam.DruhyPracPomeru.Contains(x.DruhPracPomeru))
        End If

        If Not String.IsNullOrEmpty(dfZaznam.PracovneFunkcie) Then
            ' Same containment test for job-function categories.
            zdruhPPs = zdruhPPs.Where(Function(x) dfZaznam.PracovneFunkcie.Contains(x.PracFunkcia))
        End If

        ' The result wraps an in-memory sequence, so each enumeration re-runs the whole projection
        ' and filter chain.
        Return zdruhPPs.AsQueryable

    End Function

#End Region

    ''' <summary>
    ''' Per-relation view used to decide whether a posting definition applies. Oid is the employment
    ''' relation's key, which DajCiastku uses for matching.
    ''' </summary>
    Private Class VyberPreDefiniciu
        Public Property zp As tZdravPoistovna
        Public Property hs As tHS
        Public Property DruhPracPomeru As enumDruhPracovnehoPomeru
        Public Property PracFunkcia As enumKategoriaCinnostPam
        Public Property Oid As Guid
        Public Property NepocitatSF As Boolean
    End Class

    ''' <summary>
    ''' denpol is passed ByVal, so the caller's variable is not changed. lPolozka is ByRef and comes
    ''' back advanced by one.
    ''' </summary>
    Private Sub NaplnDennikPol(denpol As tDennik, ByRef lPolozka As Integer, lDef As tPamDefinicieZauctovania, lSuma As Decimal, Optional inhs As tHS = Nothing)
        ' Takes a recycled line from the previous run if one is left, otherwise a new one.
        denpol = DirectCast(UctDoklad.Polozky.DajRecyklovanyAleboNovy(Nothing), tDennik)
        denpol.DennikDoklad = UctDoklad
        denpol.Datum = Datum
        denpol.Agenda = eDennikAgenda.PAM
        denpol.Modul = eDennikModul.Pam
        denpol.Davka = Davka
        denpol.Generovane = Generovane
        ' Records the current user resolved in this unit of work as the line's creator.
        denpol.Generoval = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
        denpol.Polozka = lPolozka
        denpol.HS = inhs
        ' The three named export formats always post the amount on the MD account. The DAL account
        ' number goes into Zaznam as text, or eight spaces when the definition has none.
        Select Case PamNastaveniaGlobal.TypExportUctPAM
            Case enumExpUctDavkyPAM.WMZamestnanca
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case enumExpUctDavkyPAM.WMuctovnyDoklad
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case enumExpUctDavkyPAM.JDE_EBIER
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case Else
                ' Default format: posts the amount on the debit side of UcetMD when it is set,
                ' otherwise on the credit side of UcetDAL.
                If lDef.UcetMD IsNot Nothing Then
                    denpol.Ucet = lDef.UcetMD
                    denpol.MaDat = lSuma
                Else
                    denpol.Ucet = lDef.UcetDAL
                    denpol.Dal = lSuma
                End If
        End Select

        denpol.Poznamka = lDef.Poznamka
        lPolozka = lPolozka + 1
    End Sub

    ''' <summary>
    ''' Splitting per cost centre follows the account the line will use: MD first, DAL as fallback.
    ''' A definition with neither account gives False.
    ''' </summary>
    Private Function HsRozuctovanie(lDef As tPamDefinicieZauctovania) As Boolean
        Dim ucet As tUcetAnalytika = If(lDef.UcetMD IsNot Nothing, lDef.UcetMD, lDef.UcetDAL)
        Dim maHS As Boolean = If(ucet?.SledovatHS, False)
        Return maHS
    End Function
End Class
End Namespace
