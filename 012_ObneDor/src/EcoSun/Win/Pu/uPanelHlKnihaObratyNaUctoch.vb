' Shows debit (MaDat) and credit (Dal) turnover totals from journal entries (tDennik) for an
' account-number prefix, with optional currency and HS filters, next to the overall totals. The
' constructor copies its parameters and, outside design mode, opens its own unit of work and runs
' PoInite. PoInite binds the lookups and runs UrobZmenuUctu, which labels the chosen account and
' triggers a recount. Nothing is counted until initAsData sets loaded, because NapocitajUdaje and
' NapocitajUdajeCelk both return at once while it is False. Entries come either from the database
' or from the batch collection of a FormHlavnaKnihaPrehlady parent.
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports System.Data

Namespace EcoSun.Win.Pu
Public Class uPanelHlKnihaObratyNaUctoch
    Inherits ObneDor.Fw.Win.uPanelEmpty
    Dim Uow As UnitOfWorkEcoSun
    Public AplikaciaWin As ObneDor.Fw.Win.AplikaciaWin
    Public oucet As String
    Public ohs As tHS
    Private popis As String
    Private custcriteria As CriteriaOperator
    ''' <summary>
    ''' Kolekcia davkaoj
    ''' </summary>
    Private Property _KolekciaDavka As XPCollectionSun(Of tDennik)
    Private ReadOnly Property KolekciaDavka As XPCollectionSun(Of tDennik)
        Get
            ' Caches the parent form's batch collection on first use. If the parent is another
            ' form type, or its collection is Nothing, the property returns Nothing and is checked
            ' again on the next access. The queries then fall back to the whole journal table.
            If TypeOf ParentForm Is FormHlavnaKnihaPrehlady Then
                If Me._KolekciaDavka Is Nothing Then
                    Me._KolekciaDavka = DirectCast(Me.ParentForm, FormHlavnaKnihaPrehlady).KolekciaDavka
                End If
            End If
            Return Me._KolekciaDavka
        End Get
    End Property


    Private xpViewSun1 As XpViewSun
    Private _dataTableObdo As DataTable = Nothing
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAppwin As ObneDor.Fw.Win.AplikaciaWin _
                   , ByVal lParamObjekt As ParametreObdobiaPreUow _
                   , ByVal lucet As String _
                   , ByVal lhs As tHS _
                   , ByVal lcustcriteria As CriteriaOperator _
                   , ByVal lpopis As String _
                   , ByVal lparentform As bXtraForm _
                   , ByVal lnadpis As String)
        MyBase.New(lparentform)
        InitializeComponent()
        Me.Nadpis = lnadpis
        Me.oucet = lucet
        Me.popis = lpopis
        Me.ohs = lhs
        Me.EmptySpaceItem19.Text = popis
        Me.custcriteria = lcustcriteria
        ' Copies only the period bounds into a new parameter object, so the panel keeps its own
        ' copy rather than the caller's object.
        Me.oParamObjekt = New ParametreObdobiaPreUow(lParamObjekt.ObdobieOd, lParamObjekt.ObdobieDo)
        Me.AplikaciaWin = lAppwin
        ' In the designer no unit of work is created and PoInite is skipped, so no lookups are
        ' bound.
        If Not Systemove.IsDesignMode Then
            Uow = New UnitOfWorkEcoSun(lAppwin.AplikaciaData)
            PoInite()
        End If
    End Sub

    Private Sub uPanelKartaPrehladPohyby_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    Private Sub PoInite()
        xpViewSun1 = DataSpolFun.GetView(Of tPokladna)(Uow, Nothing, Nothing)
        BButtonEditEx1.EditValue = Me.oucet
        cisloUctu = Me.oucet

        If ohs IsNot Nothing Then
            BLookUpEditXpcHS.EditValue = ohs.Oid
        Else
            BLookUpEditXpcHS.EditValue = Nothing
        End If
        ' The account editor picks analytic accounts (tUcetAnalytika) by their Ucet field, limited
        ' by the shared analytic-account criteria.
        Me.BButtonEditEx1.SetParams(GetType(tUcetAnalytika), "Ucet", DataSpolfunEcoSun.DajCriteriaAnalytUcet())
        SpolFun.BindXpoLookupView(BLookUpEditXpcHS, "Cislo" _
                                 , DataSpolFun.GetView(Of tHS)(Uow _
                                 , Nothing, Nothing), String.Empty, {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditXpcMena, "KodMeny" _
                          , DataSpolFun.GetView(Of tMena)(Uow, Nothing, Nothing), String.Empty, {"KodMeny", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        ' Runs the account-change logic once by hand, because setting EditValue above fires the
        ' change event before the lookups are bound.
        UrobZmenuUctu()

    End Sub


    ''' <summary>
    ''' Must be called before any totals appear. The filtered totals come first, then the overall
    ''' totals, which use only custcriteria.
    ''' </summary>
    Public Sub initAsData()
        Me.loaded = True
        NapocitajUdaje()
        NapocitajUdajeCelk()
    End Sub

    Private Sub NapocitajUdaje()
        If Not Me.loaded Then Exit Sub '------------------------------->>

        Dim qdennik = New XPQuery(Of tDennik)(Uow)
        Dim qQuery As IQueryable(Of tDennik)
        ' With a batch collection the query runs in memory over LINQ to Objects; otherwise XPO
        ' translates it for the database.
        If KolekciaDavka Is Nothing Then
            qQuery = From qdoklady In qdennik
                     Select qdoklady
        Else
            qQuery = (From qdoklady In Me.KolekciaDavka
                      Select qdoklady).AsQueryable()
        End If

        If Not String.IsNullOrEmpty(cisloUctu) Then
            ' Prefix match on the account number. Entries with no account always pass, so they are
            ' counted under every prefix.
            qQuery = From doklad In qQuery
                     Where If(doklad.Ucet Is Nothing, True, doklad.Ucet.Ucet.StartsWith(cisloUctu))

        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXpcMena.EditValue) Then
            qQuery = From doklad In qQuery
                     Where doklad.Mena.Oid = CType(Me.BLookUpEditXpcMena.EditValue, Guid)

        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXpcHS.EditValue) Then
            qQuery = From doklad In qQuery
                     Where doklad.HS.Oid = CType(Me.BLookUpEditXpcHS.EditValue, Guid)

        End If

        If Not custcriteria Is Nothing Then
            Dim lCriteriaToExpressionConverter As CriteriaToExpressionConverter
            lCriteriaToExpressionConverter = New CriteriaToExpressionConverter()
            ' Turns the caller's XPO criteria into a LINQ expression and adds it to the query as
            ' another Where.
            qQuery = qQuery.AppendWhere(lCriteriaToExpressionConverter, custcriteria)
        End If
        ' One row per account. Entries without an account are grouped under Guid.Empty. The CM
        ' (foreign currency) sums are computed but only MaDat and Dal are added up below.
        Dim qdoklady2 = (From doklady In qQuery
                         Group doklady By Oid = If(doklady.Ucet Is Nothing, Guid.Empty, doklady.Ucet.Oid) _
                         Into sMadat = Sum(doklady.MaDat), _
                              sDal = Sum(doklady.Dal), _
                              sMadatCM = Sum(doklady.MaDatCM), _
                              sDalCM = Sum(doklady.DalCM) _
                         Select sMadat, sDal, sMadatCM, sDalCM, Oid).ToList()


        Dim zmapa As String = String.Empty
        ' Nothing for a Decimal is zero, so with no matching entries all three boxes show 0.
        Dim lsummadat As Decimal = Nothing
        Dim lsumdal As Decimal = Nothing
        Dim lsumMadatCM As Decimal = Nothing
        Dim lsumdalCM As Decimal = Nothing

        If qdoklady2.Count > 0 Then
            For Each tmpdok In qdoklady2
                Dim lanalucet As tUcetAnalytika
                ' For the Guid.Empty group no account is found, and the null-conditional operators
                ' add an empty name line to the tooltip.
                lanalucet = Uow.GetObjectByKey(Of tUcetAnalytika)(tmpdok.Oid)
                zmapa = zmapa & lanalucet?.Ucet & " " & lanalucet?.Nazov & vbCrLf
                lsummadat += tmpdok.sMadat
                lsumdal += tmpdok.sDal


            Next

        End If
        BTextEditMaDAT.EditValue = lsummadat
        BTextEditDAL.EditValue = lsumdal
        ' Example: groups with MaDat/Dal of 100/40 and 50/70 give MaDat 150, Dal 110 and a
        ' difference of 40.
        BTextEditRozdiel.EditValue = lsummadat - lsumdal
        BTextEditNazUctu.ToolTip = zmapa
    End Sub

    ''' <summary>
    ''' Gives the overall totals for the same source. Only custcriteria is applied, so the account,
    ''' currency and HS filters do not affect these boxes.
    ''' </summary>
    Private Sub NapocitajUdajeCelk()
        If Not Me.loaded Then Exit Sub '------------------------------->>

        lDomacaMena = Me.Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena

        Dim qdennik = New XPQuery(Of tDennik)(Uow)
        Dim qQuery As IQueryable(Of tDennik)
        If KolekciaDavka Is Nothing Then
            qQuery = From qdoklady In qdennik
                     Select qdoklady
        Else
            qQuery = (From qdoklady In Me.KolekciaDavka
                      Select qdoklady).AsQueryable()
        End If


        If Not custcriteria Is Nothing Then
            Dim lCriteriaToExpressionConverter As CriteriaToExpressionConverter
            lCriteriaToExpressionConverter = New CriteriaToExpressionConverter()
            qQuery = qQuery.AppendWhere(lCriteriaToExpressionConverter, custcriteria)
        End If
        Dim qdoklady2 = (From doklady In qQuery
                         Group doklady By Oid = If(doklady.Ucet Is Nothing, Guid.Empty, doklady.Ucet.Oid) _
                         Into sMadat = Sum(doklady.MaDat), _
                              sDal = Sum(doklady.Dal), _
                              sMadatCM = Sum(doklady.MaDatCM), _
                              sDalCM = Sum(doklady.DalCM) _
                         Select sMadat, sDal, sMadatCM, sDalCM, Oid).ToList()


        Dim lcelkmadatDo As Decimal = Nothing
        Dim lcelkdalDo As Decimal = Nothing
        Dim lcelkmadatCM As Decimal = Nothing
        Dim lcelkdalCM As Decimal = Nothing

        ' Count runs a separate query on the ungrouped source. An empty source would give an empty
        ' grouped list anyway.
        If qQuery.Count > 0 Then
            For Each tmpdok In qdoklady2
                lcelkmadatDo += tmpdok.sMadat
                lcelkdalDo += tmpdok.sDal

            Next

        End If
        Me.BTextEditCelkMaDat.EditValue = lcelkmadatDo
        Me.BTextEditCelkDal.EditValue = lcelkdalDo
        Me.BTextEditCelkRozdiel.EditValue = lcelkmadatDo - lcelkdalDo

    End Sub
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocet.Click
        PoratajVsetko()
    End Sub


    ''' <summary>
    ''' Recounts only the filtered totals. The overall totals are computed only in initAsData.
    ''' </summary>
    Private Sub PoratajVsetko()
        NapocitajUdaje()
        UlozVsetkyHodnoty()

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        PrintComponenet(BLayoutControl1, "Prehľad hlavnej knihy", True)

    End Sub

    Private Sub BButtonEditEx1_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditEx1.EditValueChanged
        UrobZmenuUctu()

    End Sub

    Private Sub UrobZmenuUctu()
        BTextEditNazUctu.ToolTip = String.Empty
        ' A non-empty editor value becomes the prefix. It is matched against the first analytic
        ' account whose number starts with it, so any prefix that some account starts with is
        ' accepted.
        If DataSpolFun.MaHodnotu(BButtonEditEx1.EditValue) Then
            Dim ulanguage As Integer = 0
            cisloUctu = BButtonEditEx1.EditValue
            lucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("StartsWith(Ucet, ?)", cisloUctu))
            ulanguage = 1
            ulanguage = 1
            If lucet IsNot Nothing Then
                ' Prefixes shorter than three characters get a group label, with the trimmed
                ' prefix padded by x to six characters (for example "5" becomes "5xxxxx"). Setting
                ' ulanguage to 3 skips the synthetic-account label below.
                If cisloUctu.Length < 3 Then
                    ulanguage = 3
                    BTextEditNazUctu.EditValue = "Účty skupiny: " & cisloUctu.Trim.PadRight(6, "x")

                End If
                If ulanguage = 1 Then
                    BTextEditNazUctu.EditValue = "Skupina účtov: " & cisloUctu.Trim.PadRight(6, "x") _
                        & " " & lucet.Syntetika.Nazov _
                        & ", Typ: " & lucet.Typ.ToString

                End If

            Else
                BTextEditNazUctu.EditValue = "Nedefinovaný účet ????"
            End If
        Else
            ' With no account chosen, the prefix filter is dropped and every entry is counted.
            cisloUctu = String.Empty
            lucet = Nothing
            BTextEditNazUctu.EditValue = "Všetky účty"

        End If
        ' Recounts after every account change. Before initAsData the count part returns at once
        ' because loaded is False.
        subVybielData()

    End Sub

    ''' <summary>
    ''' Priznak načitania dat
    ''' </summary>
    ''' <remarks>Ocakavame prekreslenie</remarks>
    Private loaded As Boolean
    ''' <summary>
    ''' The account found for the current prefix. It is set and cleared in UrobZmenuUctu and feeds
    ''' only the label text.
    ''' </summary>
    Private lucet As tUcetAnalytika = Nothing
    Private oParamObjekt As ParametreObdobiaPreUow
    ''' <summary>
    ''' The prefix actually used by the filter in NapocitajUdaje. It can differ from oucet once the
    ''' user edits the account field.
    ''' </summary>
    Private cisloUctu As String
    Private lDomacaMena As tMena

    Private Sub BLookUpEditXpcHS_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcHS.EditValueChanged
        ' Unlike an account change, a change of HS before initAsData triggers nothing.
        If Me.loaded Then
            subVybielData()
        End If

    End Sub


    Private Sub subVybielData()

        PoratajVsetko()

    End Sub
End Class
End Namespace
