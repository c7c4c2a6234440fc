' Generates závierkový KR documents for cash desks or bank accounts that have Devizova set and a
' currency, either for the one object passed in or for every such object of the kind chosen by
' JePokladna. The constructor fixes the closing date from the application year, shows the object's
' closing settings in read-only lookups and proposes the next document number. OK runs the
' cash-desk or bank generator, which validates each object before generating and committing it,
' then refreshes the calling grid panel. Load and the rate-list button check whether a rate list
' exists for the closing date, and the parameters button reloads the object after settings are
' edited elsewhere.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class FormZavierkoveKrPU

#Region "Vlastnosti"
    Private CisloDokladu As Long = 0L
    ''' <summary>
    ''' Used for lookup views and for the object queries; each generated object is committed through
    ''' its own Uow, not through this one.
    ''' </summary>
    Private uow As UnitOfWorkSelneRix
    ''' <summary>
    ''' Closing date set once in the constructor and used for numbering, the rate checks and
    ''' generation in non-calendar years.
    ''' </summary>
    Private datum As Date

    ''' <summary>
    ''' Nothing means bulk mode: every qualifying cash desk or bank is processed, each with its own
    ''' settings.
    ''' </summary>
    Private PokladnaBanka As IPokladnaBankaZKR
    Private JePokladna As Boolean
    Private Panel As uPanelGrid

    ''' <summary>
    ''' Returns Nothing when the object is a bank or absent, which sends GenerujZkrPokladna into
    ''' bulk mode.
    ''' </summary>
    Public ReadOnly Property Pokladna As tPokladna
        Get
            If TypeOf PokladnaBanka Is tPokladna Then
                Return CType(PokladnaBanka, tPokladna)
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property Banka As tBanka
        Get
            If TypeOf PokladnaBanka Is tBanka Then
                Return CType(PokladnaBanka, tBanka)
            Else
                Return Nothing
            End If
        End Get
    End Property
#End Region

#Region "Konštruktor"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pJePokladna As Boolean, ByVal pPokladnaBanka As IPokladnaBankaZKR, ByVal pPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        PokladnaBanka = pPokladnaBanka
        Panel = pPanel
        JePokladna = pJePokladna

        ' The label names either the kind of object in bulk mode, or the object's text and number,
        ' followed by the application year.
        If PokladnaBanka Is Nothing Then
            lblRok.Text = String.Format("{0} pre rok {1}", If(JePokladna, "Všetky pokladne", "Všetky banky"), AplikaciaData.Rok)
        Else
            lblRok.Text = String.Format("{0} č.{1} pre rok {2}", PokladnaBanka.Text, PokladnaBanka.Cislo, AplikaciaData.Rok)
        End If

        ' In a calendar year the date is December 31 of AplikaciaData.Rok. Otherwise it is the
        ' year's end date with the time part removed.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            datum = New Date(AplikaciaData.Rok, 12, 31)
        Else
            datum = AplikaciaData.ROT.AppRok.RokuKoniec.Date
        End If

        uow = New UnitOfWorkSelneRix(AplikaciaData)
        If PokladnaBanka IsNot Nothing Then
            ' The three lookups are bound to the object's closing properties, so they display its
            ' stored document type and its loss and profit accounts.
            SpolFun.BindXpoLookupView(BLookUpEditDruhZKR, NameOf(tDruhUctDokladu.Druh), DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), _frmEditDetail.BindProperty(NameOf(IPokladnaBankaZKR.ZavKurzDruhDokladu)),
                              New String() {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, PokladnaBanka, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrZisk, NameOf(tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing), _frmEditDetail.BindProperty(NameOf(IPokladnaBankaZKR.ZavKurzUcetZisk)),
                              New String() {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, PokladnaBanka, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrStrata, NameOf(tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                              _frmEditDetail.BindProperty(NameOf(IPokladnaBankaZKR.ZavKurzUcetStrata)), New String() {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, PokladnaBanka, 0, -1, "EditValueObject")
            'Vyplníme číslo-dokladu
            Dim NoveCisloDokladu As Long = 0L
            ' A number is proposed only when a document type is set; without one the field shows
            ' 0.
            If PokladnaBanka.ZavKurzDruhDokladu IsNot Nothing Then
                NoveCisloDokladu = PokladnaBanka.ZavKurzDruhDokladu.DajDalsieCislo(datum, -1)
            End If
            BCalcEditCisloDokladu.EditValue = NoveCisloDokladu
        Else
            ' In bulk mode each object's own settings apply, so the fields stay empty and show a
            ' "by cash desk/bank" placeholder, and the number field is locked.
            Dim vypln As String = "Podľa " & If(JePokladna, "pokladne", "banky")
            BCalcEditCisloDokladu.ReadOnly = True
            BCalcEditCisloDokladu.EditValue = Nothing
            BCalcEditCisloDokladu.Properties.NullText = vypln

            BLookUpEditDruhZKR.EditValue = Nothing
            BLookUpEditDruhZKR.Properties.NullText = vypln

            BLookUpEditUcetZKrStrata.EditValue = Nothing
            BLookUpEditUcetZKrStrata.Properties.NullText = vypln

            BLookUpEditUcetZKrZisk.EditValue = Nothing
            BLookUpEditUcetZKrZisk.Properties.NullText = vypln
        End If

        ' In both modes these fields are display-only; the settings change only through the
        ' parameters button.
        BLookUpEditDruhZKR.ReadOnly = True
        BLookUpEditDruhZKR.VypniTriBodkyTlacitka = True
        BLookUpEditUcetZKrStrata.ReadOnly = True
        BLookUpEditUcetZKrStrata.VypniTriBodkyTlacitka = True
        BLookUpEditUcetZKrZisk.ReadOnly = True
        BLookUpEditUcetZKrZisk.VypniTriBodkyTlacitka = True
        BDateEditZKR.ReadOnly = True
        BDateEditZKR.EditValue = datum
    End Sub
#End Region

    ''' <summary>
    ''' The generator is chosen by JePokladna, not by the object's type. The grid refresh and Close
    ''' run even when validation stopped generation early.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If JePokladna = True Then
            GenerujZkrPokladna(AplikaciaData)
        Else
            GenerujZkrBanka(AplikaciaData)
        End If
        If Panel IsNot Nothing Then Panel.RefreshGrid()
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Setting the flag makes ProcessCmdKey pass an empty message to the base class after the
    ''' cancel button has closed the form.
    ''' </summary>
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonZrusit.PerformClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case CType(Keys.Escape, Keys) : BoloStlaceneEsc(VyprazdnitBuffer)
        End Select
        If VyprazdnitBuffer Then msg = New Message
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The check runs again after the dialog closes, so the warning reflects a rate list loaded
    ''' there.
    ''' </summary>
    Private Sub BSimpleButtonKL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKL.Click
        Dim form As New GridKurzovyListok(AplikaciaWin)
        form.ShowDialogSun(Me)
        SkontrolujKurz()
    End Sub

    ''' <summary>
    ''' In a calendar year the generator receives the year number, otherwise the closing date. Only
    ''' the single-object call passes the number from the field. Each object is committed right
    ''' after generation, so when a later object fails validation the loop exits and earlier objects
    ''' stay committed.
    ''' </summary>
    Public Sub GenerujZkrPokladna(ByVal AplikaciaData As AplikaciaData)
        Dim rok As Integer
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            rok = AplikaciaData.Rok()
            If Pokladna Is Nothing Then
                ' Only cash desks with Devizova set and a currency assigned are selected.
                Dim zoznam = uow.Query(Of tPokladna).Where(Function(p) p.Devizova And p.Mena IsNot Nothing).ToList
                For Each p In zoznam
                    If SkontrolujParametre(p) = False Then Exit Sub
                    p.GenerujZavierkovyKR(rok)
                    p.Uow.CommitChanges()
                Next
            Else
                If SkontrolujParametre(Pokladna) = False Then Exit Sub
                Pokladna.GenerujZavierkovyKR(rok, BCalcEditCisloDokladu.EditValue)
                Pokladna.Uow.CommitChanges()
            End If
        Else
            If Pokladna Is Nothing Then
                Dim zoznam = uow.Query(Of tPokladna).Where(Function(p) p.Devizova And p.Mena IsNot Nothing).ToList
                For Each p In zoznam
                    If SkontrolujParametre(p) = False Then Exit Sub
                    p.GenerujZavierkovyKR(datum)
                    p.Uow.CommitChanges()
                Next
            Else
                If SkontrolujParametre(Pokladna) = False Then Exit Sub
                Pokladna.GenerujZavierkovyKR(datum, BCalcEditCisloDokladu.EditValue)
                Pokladna.Uow.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as GenerujZkrPokladna, applied to bank accounts.
    ''' </summary>
    Public Sub GenerujZkrBanka(ByVal AplikaciaData As AplikaciaData)
        Dim rok As Integer
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            rok = AplikaciaData.Rok()
            If Banka Is Nothing Then
                ' Only bank accounts with Devizova set and a currency assigned are selected.
                Dim zoznam = uow.Query(Of tBanka).Where(Function(p) p.Devizova And p.Mena IsNot Nothing).ToList
                For Each p In zoznam
                    If SkontrolujParametre(p) = False Then Exit Sub
                    p.GenerujZavierkovyKR(rok)
                    p.Uow.CommitChanges()
                Next
            Else
                If SkontrolujParametre(Banka) = False Then Exit Sub
                Banka.GenerujZavierkovyKR(rok, BCalcEditCisloDokladu.EditValue)
                Banka.Uow.CommitChanges()
            End If
        Else
            If Banka Is Nothing Then
                Dim zoznam = uow.Query(Of tBanka).Where(Function(p) p.Devizova And p.Mena IsNot Nothing).ToList
                For Each p In zoznam
                    If SkontrolujParametre(p) = False Then Exit Sub
                    p.GenerujZavierkovyKR(datum)
                    p.Uow.CommitChanges()
                Next
            Else
                If SkontrolujParametre(Banka) = False Then Exit Sub
                Banka.GenerujZavierkovyKR(datum, BCalcEditCisloDokladu.EditValue)
                Banka.Uow.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and the first failure shows a blocking message naming the
    ''' object and returns False. The order is document type, then loss account, then profit
    ''' account, then the rate.
    ''' </summary>
    Private Function SkontrolujParametre(ByVal pb As IPokladnaBankaZKR) As Boolean
        If pb.ZavKurzDruhDokladu Is Nothing Then
            Info.Zakaz(String.Format("{0} {1} nemá vyplnený druh dokladu pre závierkový KR",
                                     pb.Text, pb.Cislo))
            Return False
        End If
        If pb.ZavKurzUcetStrata Is Nothing Then
            Info.Zakaz(String.Format("{0} {1} nemá vyplnený účet straty pre závierkový KR",
                                     pb.Text, pb.Cislo))
            Return False
        End If
        If pb.ZavKurzUcetZisk Is Nothing Then
            Info.Zakaz(String.Format("{0} {1} nemá vyplnený účet zisku pre závierkový KR",
                                     pb.Text, pb.Cislo))
            Return False
        End If

        ' The rate is taken for the day after the closing date. At a December 31 close, for
        ' example, it is the rate of January 1 of the next year. A zero result is treated as a
        ' missing rate.
        Dim kurz As Decimal = pb.Mena.DajKurzPreDatum(datum.AddDays(1))
        If kurz = 0D Then
            Info.Zakaz(String.Format("{0} {1} nemá kurz {2} z {3}", pb.Text, pb.Cislo, pb.Mena.KodMeny, datum))
            Return False
        End If
        Return True
    End Function

    Private Sub FormZavierkoveKrFa_Load(sender As Object, e As EventArgs) Handles Me.Load
        SkontrolujKurz()
    End Sub

    Private Sub SkontrolujKurz()
        ' Looks for a rate list whose date equals the closing date exactly.
        Dim existuje = uow.Query(Of tKurzovyListok).Where(Function(k) k.Datum = datum).Any
        If existuje Then
            ' On success the label is set to a single space, which clears the earlier warning.
            lblError.Text = " "
        Else
            lblError.Text = "Nie je načítaný kurzový lístok pre " & datum.Date.ToShortDateString
        End If

    End Sub

    Private Sub BSimpleButtonParUct_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParUct.Click
        If JePokladna = True Then
            ' The cash-desk call passes this form as the calling object, while the bank call
            ' passes empty parameters.
            MostikyWinSelnerix.Instance.MostikPu.VolajVolbu(AplikaciaWin, 20, New MostikParams With {.VolaciObjekt = Me})
        Else
            MostikyWinSelnerix.Instance.MostikPu.VolajVolbu(AplikaciaWin, 21, New MostikParams)
        End If
        ' The object is reloaded from the database so that settings changed in the called screen
        ' appear in the bound lookups. This requires the object to be an XPObjectObneDor.
        If PokladnaBanka IsNot Nothing Then
            CType(PokladnaBanka, XPObjectObneDor).ReloadFromDB
        End If
    End Sub
End Class
End Namespace
