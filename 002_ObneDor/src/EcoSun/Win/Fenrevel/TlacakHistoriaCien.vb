' Prints a price-history report, with the user choosing either all history records filtered by
' date range and warehouse, or only the records tied to the document of the row focused in the
' grid. Load fills the warehouse lookup and the mode radio group. Tlac first validates the choice
' with SuParametreOK, then builds the filtered collection and the report header parameters in
' PripravKolekciuNaTlac, passes them to the base printing, and finally prepares the report.
' Switching the radio group turns the date and warehouse editors on or off, and every query shares
' the Uow created in the parameterized constructor.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakHistoriaCien

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor creates Uow, which the lookup binding in InitValues and every query
    ''' below rely on.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    ''' <summary>
    ''' The numeric values are what the radio group stores, and VybraneCoTlacit casts EditValue back
    ''' through CInt, so they must stay in step with the items added by AddEnum.
    ''' </summary>
    Private Enum eVyberVsetkyVsZDokladu As Integer
        Všetky = 0
        <Description("Z dokladu")>
        Z_dokladu = 1
    End Enum

    Private ReadOnly Property VybraneCoTlacit As eVyberVsetkyVsZDokladu
        Get
            Return CType(CInt(BRadioGroupVyber.EditValue), eVyberVsetkyVsZDokladu)
        End Get
    End Property


    ''' <summary>
    ''' vrati zafokusenz riadok v gride
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property FocusedRow As tHistoriaCeny
        Get
            Return oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
        End Get
    End Property

    Private Sub TlacakHistoriaCien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer so that no data view is opened against Uow.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        InitValues()
    End Sub


    Private Sub InitValues()
        Dim xpv = DataSpolFun.GetView(Of tSklad)(Uow, Nothing, Nothing)
        ' PripravKolekciuNaTlac parses the selected EditValue's text as a Guid and compares it
        ' with Sklad, so this binding must yield the warehouse key.
        SpolFun.BindXpoLookupView(BLookUpEditXpcSklad, "CisloNazov", xpv, Nothing, New String() {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0, -1, "EditValueObject")

        ' An empty selection shows "Všetky" and means no warehouse filter is applied.
        BLookUpEditXpcSklad.Properties.NullText = "Všetky"

        BRadioGroupVyber.Properties.AddEnum(GetType(eVyberVsetkyVsZDokladu))
        ' Index 0 is Všetky, so the form opens in the mode where the date and warehouse filters
        ' are enabled.
        BRadioGroupVyber.SelectedIndex = 0
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' When validation fails nothing is prepared and False is returned. Exit Function further
        ' down also returns the default value False.
        Dim jeOK = SuParametreOK()
        If jeOK Then
            Me.TypCollection = GetType(tHistoriaCeny)
            MainCollection = PripravKolekciuNaTlac()

            Cursor.Current = System.Windows.Forms.Cursors.Default
            If MyBase.Tlac(odkial, lcotlacim) Then

                'rozbehnutie napojenia na export z tlace
                Dim ok = PripravMainKolekciu(odkial)
                If Not ok Then Exit Function

                ' A report is prepared only for the price-history node; any other parent index
                ' prints nothing more here.
                Select Case oTlacakTree.ParentIndex
                    Case eSubAdresare.TB_ITEM_HISTORIA_CIEN
                        PripravReport("RPT_FENREVEL_HistoriaCien", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End Select
            End If
        End If

        Return jeOK
    End Function


    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.PRIVATE_REPORTY_UZIVATEL Then
            Select Case oTlacakTree.ParentIndex
                Case eSubAdresare.TB_ITEM_HISTORIA_CIEN
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_HistoriaCien")
            End Select
        End If

    End Sub

    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Dim filterEfc As Guid

        Dim criteria As CriteriaOperator = Nothing

        Dim lsDatumOd As Date
        Dim lsDatumDo As Date

        ' An empty editor leaves the date at its default value, which the comparisons with Nothing
        ' below treat as "no limit".
        If BDateEditOd.EditValue IsNot Nothing Then lsDatumOd = CDate(BDateEditOd.EditValue)
        If BDateEditDo.EditValue IsNot Nothing Then lsDatumDo = CDate(BDateEditDo.EditValue)

        ' Guid.Parse throws if the lookup value's text is not a Guid.
        If BLookUpEditXpcSklad.EditValue IsNot Nothing Then filterEfc = Guid.Parse((BLookUpEditXpcSklad.EditValue.ToString))

        If VybraneCoTlacit = eVyberVsetkyVsZDokladu.Všetky Then

            If lsDatumOd <> Nothing Then criteria = PridajCriteria(criteria, CriteriaOperator.Parse("Datum >= ?", lsDatumOd.Date))
            If lsDatumDo <> Nothing Then criteria = PridajCriteria(criteria, CriteriaOperator.Parse("Datum <= ?", lsDatumDo.Date))

            If filterEfc <> Guid.Empty Then criteria = PridajCriteria(criteria, CriteriaOperator.Parse("Sklad = ?", filterEfc))


            'param na report
            Dim datumOd = lsDatumOd
            ' With no start date given, the header shows the earliest Datum of the whole history,
            ' regardless of the warehouse filter. Example: only Do is set, so the criteria are
            ' just "Datum <= Do" and Parameter1 is the oldest record's date.
            If datumOd = Nothing Then datumOd = (From h In New XPQuery(Of tHistoriaCeny)(Uow) Order By h.Datum Select h.Datum).FirstOrDefault
            parentTlacakParam.objtParametreReport.Parameter1 = datumOd.ToString

            Dim datumDo = lsDatumDo
            If datumDo = Nothing Then datumDo = (From h In New XPQuery(Of tHistoriaCeny)(Uow) Order By h.Datum Select h.Datum).LastOrDefault
            parentTlacakParam.objtParametreReport.Parameter2 = datumDo.ToString


            Dim sklad = "Všetky"
            If filterEfc <> Guid.Empty Then
                ' Resolves the chosen warehouse's display text for the report header.
                sklad = (From s In New XPQuery(Of tSklad)(Uow) Where s.Oid = filterEfc Select s.CisloNazov).FirstOrDefault
            End If
            parentTlacakParam.objtParametreReport.Parameter3 = sklad
        Else
            'z daneho dokladu
            criteria = PridajCriteria(criteria, CriteriaOperator.Parse("CisloDL = ? Or CisloFA = ?", FocusedRow.CisloDL, FocusedRow.CisloFA))

            'param na report
            parentTlacakParam.objtParametreReport.Parameter1 = String.Empty
            parentTlacakParam.objtParametreReport.Parameter2 = String.Empty
            parentTlacakParam.objtParametreReport.Parameter3 = String.Empty
        End If

        ' Newest records come first.
        Dim srtD = New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending)



        Return New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, GetType(tHistoriaCeny), criteria, {srtD})
    End Function

    ''' <summary>
    ''' Builds the filter by chaining conditions with And. The first call just returns the new
    ''' condition, so a start date plus a warehouse gives (Datum &gt;= ?) And (Sklad = ?).
    ''' </summary>
    Private Function PridajCriteria(povodneCriteria As CriteriaOperator, doplnokCriterii As CriteriaOperator) As CriteriaOperator
        If povodneCriteria Is Nothing Then
            Return doplnokCriterii
        Else
            Return CriteriaOperator.And(povodneCriteria, doplnokCriterii)
        End If
    End Function

    Private Sub BRadioGroupVyber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupVyber.SelectedIndexChanged
        ' In document mode the date and warehouse filters are not used, so their editors are
        ' disabled.
        If VybraneCoTlacit = eVyberVsetkyVsZDokladu.Z_dokladu Then
            NastavEnabledPrvy(False)
        Else
            NastavEnabledPrvy(True)
        End If
    End Sub

    Private Sub NastavEnabledPrvy(hodnota As Boolean)
        BDateEditOd.Enabled = hodnota
        BDateEditDo.Enabled = hodnota
        BLookUpEditXpcSklad.Enabled = hodnota
    End Sub

    Private Function SuParametreOK() As Boolean
        Dim ok = True
        If VybraneCoTlacit = eVyberVsetkyVsZDokladu.Z_dokladu Then
            ' Document mode needs the focused row to carry at least a delivery-note or an invoice
            ' number; the Všetky mode always passes.
            ok = FocusedRow.CisloDL <> Nothing OrElse FocusedRow.CisloFA <> Nothing

            If Not ok Then
                Info.Vystraha(New String() {"Označený záznam nemá doklad"})
            End If
        End If

        Return ok
    End Function

End Class

End Namespace
