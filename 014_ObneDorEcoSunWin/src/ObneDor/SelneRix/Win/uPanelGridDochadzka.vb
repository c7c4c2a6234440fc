' Shows attendance (tDochadzka) rows in a grid with two toolbar filters: a checked list of months
' 1 to 12 that filters on Mesiac, and a worker combo that filters on Pracovnik.Oid. PoInit creates
' both helpers, and the PoInitPanelu handler uses the worker helper to lock the grid to the
' current user's own person record when they lack the access right. One toolbar button runs
' DochadzkaPrepocty for a chosen worker and month, reporting progress through AplikaciaWin.
' Another copies the selected rows to today's date. Both actions work on the panel's Uow and then
' refresh the grid.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridDochadzka
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Stays Nothing until PoInit runs.
    ''' </summary>
    Public VyberObdobia As VyberObdobieHelper
    Public VyberPracovnika As VyberPracovnikHelper

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overrides Sub PoInit()
        ' The PoInitPanelu handler calls VyberPracovnika, so both helpers have to exist by the
        ' time that event fires.
        VyberObdobia = New VyberObdobieHelper(Me, BarEditItemObdobie)
        VyberPracovnika = New VyberPracovnikHelper(Me, BarEditItemPracovnik)
        MyBase.PoInit()
    End Sub

    Private Sub uPanelGridSaldo_PoInitPanelu(PanelGrid As Fw.Win.uPanelGrid) Handles MyBase.PoInitPanelu
        ' A Pristup value of 0 means the user may not see all workers. The restriction applies
        ' only when the data source is an XPServerCollectionSourceSun.
        If oAplikaciaData.AktualnyUzivatel.Pristup("DochadzkaViditelnostVsetky") = 0 Then             'pokial nema pravo na vybersto vsetkych pracovnikov - zatifltruveme DS
            If (TypeOf (DataSource) Is Fw.Data.XPServerCollectionSourceSun) Then
                ' Finds the tOsoba whose login user is the current user. If no person is linked,
                ' no filter is applied and the worker combo stays enabled.
                Dim oPracovnikOid = Uow.Query(Of tOsoba)().Where(Function(o) o.LoginUzivatel.Oid = oAplikaciaData.AktualnyUzivatel.Oid).Select(Function(o) o.Oid).FirstOrDefault()
                If oPracovnikOid.IsNotEmpty() Then
                    VyberPracovnika.UplatniCriteria(oPracovnikOid)
                    BarEditItemPracovnik.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItemNapocet_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocet.ItemClick
        Dim formNova As New VyberPrepocetDochadzky(oAplikaciaWin, ParentForm, Me)
        If (formNova.ShowDialogSun(Me) = System.Windows.Forms.DialogResult.OK) Then
            ' Guid.Empty is passed when no worker is chosen or the chosen worker is an unsaved new
            ' record.
            Dim OidPracovnikaPrepocet As Guid = Guid.Empty
            If (formNova.Pracovnik IsNot Nothing) AndAlso (Not formNova.Pracovnik.NovyZaznam) Then
                OidPracovnikaPrepocet = formNova.Pracovnik.Oid
            End If
            Dim oDochadzkaPrepocty As New DochadzkaPrepocty(Uow)
            AddHandler oDochadzkaPrepocty.Priebeh, AddressOf Fw.Win.AplikaciaWin.AktualizujProgress

            oDochadzkaPrepocty.SpracovanieDochadzky(OidPracovnikaPrepocet, formNova.Mesiac)
            ' Unsubscribing after the call keeps the shared static progress method from staying
            ' attached to this object.
            RemoveHandler oDochadzkaPrepocty.Priebeh, AddressOf Fw.Win.AplikaciaWin.AktualizujProgress

            RefreshGrid()
        End If
    End Sub

    Public Class VyberObdobieHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Matches the full range that NaplnZoznam offers.
            PrazdnyText = "1 - 12"
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' For example, checked keys 3 and 4 give Mesiac In (3, 4).
            CriteriaVyber = New InOperator("Mesiac", VybraneKluce)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim oItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            Dim i As Integer
            For i = 1 To 12
                oItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                ' Value and Tag both hold the month number.
                oItem.Value = i
                oItem.Tag = i

                Zoznam.Add(oItem)
            Next
        End Sub
    End Class

    Public Class VyberPracovnikHelper
        Inherits Fw.Win.ToolbarComboHelper

        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            CriteriaVyber = CriteriaOperator.Parse("Pracovnik.Oid=?", lToolbarComboItem.Kluc)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            ' Only workers that already have attendance records are offered.
            Dim oCollectionPracovnici = From d In Panel.Uow.Query(Of tDochadzka)() Order By d.Pracovnik.Priezvisko
            ' Distinct works on the Oid and name pair, which can lose the earlier surname order,
            ' so the loop below sorts again by full name.
            Dim oCollectionItz = (From d In oCollectionPracovnici Select d.Pracovnik.Oid, d.Pracovnik.PriezviskoMenoTitul).Distinct().ToList()

            Dim oItem As New PracovnikItem
            oItem.Nazov = My.Resources.Pro_upanelGridDochadzka_VsetciPracovnici
            oItem.Kluc = Guid.Empty
            ' The "all workers" entry is keyed by Guid.Empty and added before any worker.
            Zoznam.Add(oItem.Kluc, oItem)

            For Each lItem In oCollectionItz.OrderBy(Function(x) x.PriezviskoMenoTitul)
                ' Skips any key already present in Zoznam.
                If Zoznam.ContainsKey(lItem.Oid) Then
                Else
                    oItem = New PracovnikItem
                    oItem.Nazov = lItem.PriezviskoMenoTitul
                    oItem.Kluc = lItem.Oid
                    Zoznam.Add(oItem.Kluc, oItem)
                End If
            Next
        End Sub
    End Class

    Public Class PracovnikItem
        Inherits Fw.Win.ToolbarComboItem

        Public Nazov As String = String.Empty
        ''' <summary>
        ''' The combo displays the worker's name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKopiaHromadna.ItemClick
        Dim oDochadzka As tDochadzka = Nothing
        If GridView.SelectedRowsCount > 0 Then                                              'rychly kontrolny vypis, ze skutocne nieco robime
            Fw.Win.Info.Cakaj(True, "Pracujem")
            Dim DatumTemp As Date
            ' Each selected row is handled in turn. Kopia is called first, then Datum gets today's
            ' date with the hour and minute read before Kopia and seconds set to zero, so 08:15:30
            ' on an old date becomes 08:15:00 today.
            For i As Integer = 0 To GridView.SelectedRowsCount - 1
                oDochadzka = CType(GridView.GetRow(GridView.GetSelectedRows()(i)), tDochadzka)
                DatumTemp = oDochadzka.Datum
                oDochadzka.Kopia()
                oDochadzka.Datum = New Date(Now.Year, Now.Month, Now.Day, DatumTemp.Hour, DatumTemp.Minute, 0)
            Next
            ' Changes for all rows are committed once, after the loop.
            Uow.CommitChanges()
            RefreshGrid()
            Fw.Win.Info.Cakaj(False, "Pracujem")
        End If

    End Sub
End Class
End Namespace
