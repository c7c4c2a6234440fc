' Grid panel for DPH rows: whenever the base panel raises its refresh events it caches the focused
' row and uses it to set whether editing and deleting are allowed and whether the IČ DPH check
' button is shown. Deleting recalculates the documents linked to the deleted rows and commits
' them. Toolbar actions open a row's source document through one of two bridge objects, run the
' Finstat DPH check, or run a data conversion. Only when hosted in a form named GridDphPolozky
' (compared without regard to case, because of Option Compare Text) do two nested helpers add
' month and statement-assignment filters to the toolbar.
Option Compare Text
Imports DataObjects = ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class uPanelGridDPH
    Inherits Fw.Win.uPanelGrid
    ''' <summary>
    ''' Read only by ZmenVolbyMenuFunkcie, so set it before PoInit or before a refresh for the
    ''' button visibility to follow it.
    ''' </summary>
    Public PovolitKontroluICDPH As Boolean
    Public JeEditMod As Boolean = False
    Public oZlavyHelperWinOasis As ZlavyHelperWinOasis
    ''' <summary>
    ''' Both helpers stay Nothing unless PoInit finds the GridDphPolozky parent form.
    ''' </summary>
    Public VyberZaradenie As VyberZaradenieHelper
    Public VyberObdobia As VyberObdobieHelper
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Cached focused row; Nothing when no row is focused or the focused row is not a tDphBase.
    ''' </summary>
    Private lRiadok As DataObjects.tDphBase
    Public ReadOnly Property Riadok As DataObjects.tDphBase
        Get
            If lRiadok Is Nothing Then Return Nothing
            Return lRiadok
        End Get
    End Property
    Private ReadOnly Property ADE As DataObjects.AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property
    ''' <summary>
    ''' The helpers are created before MyBase.PoInit runs; with no parent form ParentForm?.Name
    ''' yields Nothing, the comparison is False, and the filter bar is hidden.
    ''' </summary>
    Public Overrides Sub PoInit()
        If ParentForm?.Name = "GridDphPolozky" Then
            VyberZaradenie = New VyberZaradenieHelper(Me, BarEditItemZaradenie)
            VyberObdobia = New VyberObdobieHelper(Me, BarEditItemObdobie)
        Else
            BarFilter.Visible = False
        End If
        MyBase.PoInit()
        ZmenVolbyMenuFunkcie()
    End Sub
    ''' <summary>
    ''' The cache is cleared first so that a non-tDphBase or missing focused row never leaves the
    ''' previous row cached.
    ''' </summary>
    Private Sub uGridkontrol_Refresh()
        lRiadok = Nothing
        Dim lObject = GridView.GetRow(GridView.FocusedRowHandle)
        If Not lObject Is Nothing Then
            If TypeOf lObject Is DataObjects.tDphBase Then
                lRiadok = CType(lObject, DataObjects.tDphBase)
            End If
        End If
        ZmenVolbyMenuFunkcie()
    End Sub
    Private Sub uPanelGridUloha_PredEditFormShow(EditFormular As Fw.Win._frmEditDetail) Handles MyBase.PredEditFormShow
        If Not EditFormular Is Nothing Then
            If TypeOf EditFormular Is EditDph Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any focused row can be edited, but only ZlavaDrop rows can be deleted; when Riadok is
    ''' Nothing both flags keep their previous values, and only the IČ DPH button visibility is
    ''' updated.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()

        If Not Riadok Is Nothing Then
            If Riadok.CharakterPolozky <> DataObjects.eCharakterPolozkyDph.ZlavaDrop Then
                OpravaDisabled = False
                VymazDisabled = True
            Else
                OpravaDisabled = False
                VymazDisabled = False
            End If
        End If
        If PovolitKontroluICDPH Then
            BarButtonItemKontrolaICDPH.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemKontrolaICDPH.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    Private Sub uGridkontrol_RefreshChildData() Handles MyBase.RefreshChildData
        uGridkontrol_Refresh()
    End Sub
    Private Sub uGridkontrol_RefreshDataFromParent() Handles MyBase.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub
    ''' <summary>
    ''' The base deletion runs first; View mode stops there, otherwise the documents owning the
    ''' deleted DPH rows are recalculated so their totals drop the removed rows.
    ''' </summary>
    Public Overrides Sub Vymaz()
        MyBase.Vymaz()
        If Rezim = Fw.Win.ePanelRezim.View Then Exit Sub
        Dim Dph As DataObjects.tDph
        ' Rows of other tDphBase types are deleted without any recalculation.
        If TypeOf Riadok Is DataObjects.tDph Then
            Dph = Riadok
            ' In Edit mode only the single cached row is handled, and the commit goes through that
            ' row's own unit of work.
            If Rezim = Fw.Win.ePanelRezim.Edit Then
                If Not Dph.DokladFS Is Nothing Then
                    ' LenSumar is set before Prepocet on the FS document.
                    Dph.DokladFS.LenSumar = True
                    Dph.DokladFS.Prepocet()
                End If
                If Not Dph.PokladnaDoklad Is Nothing Then
                    Dph.PokladnaDoklad.Prepocet()
                End If
                Riadok.Uow.CommitChanges()
            Else
                ' In the other modes each selected row is handled, with a commit after every row.
                For Each oDph As DataObjects.tDph In FocusedDataObjects
                    If Not oDph.DokladFS Is Nothing Then
                        ' The document is fetched by Oid into the panel's Uow so that the
                        ' recalculation is saved by the Uow.CommitChanges call below.
                        Dim oDokladFS As DataObjects.tDokladFS = Uow.GetObjectByKey(Of DataObjects.tDokladFS)(oDph.DokladFS.Oid)
                        oDokladFS.Prepocet()
                    End If
                    If Not oDph.PokladnaDoklad Is Nothing Then
                        Dim oPokladnicnyDoklad As DataObjects.tPokladnicnyDoklad = Uow.GetObjectByKey(Of DataObjects.tPokladnicnyDoklad)(oDph.PokladnaDoklad.Oid)
                        oPokladnicnyDoklad.Prepocet()
                    End If
                    Uow.CommitChanges()
                Next
            End If
        End If
    End Sub

    Private Sub BarButtonItemUkazDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUkazDoklad.ItemClick
        UkazDoklad()
    End Sub

    ''' <summary>
    ''' Ctrl alone is ignored, and any other modifier fails the second test, so only plain F7 opens
    ''' the document, and only while the toolbar button is enabled.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And Not e.Alt And Not e.Shift Then Exit Sub
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F7
                    If BarButtonItemUkazDoklad.Enabled Then UkazDoklad()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns the focused object typed as tDph, or Nothing when nothing is focused.
    ''' </summary>
    Public ReadOnly Property EdittDph As DataObjects.tDph
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return FocusedObject
        End Get
    End Property

    Private Sub UkazDoklad()
        If Not EdittDph Is Nothing Then
            ' Cash and journal documents open through MostikPu, and all others through MostikFenrevel.
            If Not EdittDph.PokladnaDoklad Is Nothing Or Not EdittDph.DennikDoklad Is Nothing Then
                Dim oParams As New Fw.Win.MostikParams()
                oParams.ParentObject = EdittDph
                EcoSun.Win.MostikyWinEcosun.Instance.MostikPu.VolajVolbu(oAplikaciaWin, 6, oParams)
            Else
                Dim oParams As New Fw.Win.MostikParams()
                oParams.ParentObject = EdittDph
                EcoSun.Win.MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 6, oParams)
            End If
            ' After the opened document returns, the row is reloaded and its grid row redrawn so
            ' changes made there show up.
            EdittDph.DeepReload(False)
            GridView.RefreshRow(GridView.FocusedRowHandle)
        End If
    End Sub

    Private Sub BarButtonItemKontrolaICDPH_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaICDPH.ItemClick

        ' If Finstat access is not allowed, the returned message is shown as a warning; a null or
        ' empty result shows nothing, and only real findings open the modal result form.
        Dim kontrola = DataObjects.FinstatSdKontrola.GetKontrola(ADE)
        If kontrola.FinstatPristupPovoleny = False Then
            Fw.Win.Info.Vystraha(kontrola.FinstatPristupPovolenySprava)
            Return
        End If

        Dim vystupy = kontrola.KontrolaDPH(ADE)
        If vystupy Is Nothing Then Return
        If vystupy.Count = 0 Then Return
        Dim formA = New FinstatKontrolaDPHForm(oAplikaciaWin, ParentForm, vystupy)
        formA.ShowDialog()

    End Sub

    Private Sub BarButtonItemServisOpravaDphVykazKV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemServisOpravaDphVykazKV.ItemClick
        ' Converts the DPH statement data directly on the application data; the grid is not
        ' refreshed afterwards.
        DataObjects.DataSpolfunEcoSun.SkonvertujDphVykazKV204(oAplikaciaData)
    End Sub

    ''' <summary>
    ''' Checked combo of months 1 to 12 that filters on MesiacDanPln; "1 - 12" is the text shown
    ''' while nothing is checked.
    ''' </summary>
    Public Class VyberObdobieHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper
        Protected Overrides Property PrazdnyText As String = "1 - 12"
        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' Checking months 3 and 4, for example, produces MesiacDanPln In (3, 4).
            CriteriaVyber = New DevExpress.Data.Filtering.InOperator("MesiacDanPln", VybraneKluce)
        End Sub
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim lItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            For i As Integer = 1 To 12
                lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                lItem.Value = i
                ' Value and Tag both hold the month number, which is what VybraneKluce collects.
                lItem.Tag = i
                Zoznam.Add(lItem)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Single-choice combo with four items keyed 0 to 3 that filters rows by whether they are
    ''' assigned to a DPH statement.
    ''' </summary>
    Public Class VyberZaradenieHelper
        Inherits Fw.Win.ToolbarComboHelper
        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(lToolbarComboItem As Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            Dim oItem As ZaradeneItem = lToolbarComboItem
            ' Key 0 clears the filter; 1 keeps rows with a Vykaz; 2 keeps unassigned rows that
            ' count toward DPH; 3 keeps unassigned rows marked NevstupujeDoDPH. Any other key
            ' leaves CriteriaVyber as the base call set it.
            If oItem.Kluc = 0 Then
                CriteriaVyber = Nothing
            Else
                If oItem.Kluc = 1 Then
                    CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("not isnull(Vykaz)")
                ElseIf oItem.Kluc = 2 Then
                    CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Vykaz) and NevstupujeDoDPH=?", False)
                ElseIf oItem.Kluc = 3 Then
                    CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Vykaz) and NevstupujeDoDPH=?", True)
                End If
            End If
        End Sub
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim oItem As ZaradeneItem
            oItem = New ZaradeneItem
            oItem.Nazov = "Všetky položky"
            oItem.Kluc = 0
            ' Each item is added under its own Kluc, which is the value NastavCriteria later
            ' tests.
            Zoznam.Add(oItem.Kluc, oItem)
            oItem = New ZaradeneItem
            oItem.Nazov = "Zaradené do výkazu DPH"
            oItem.Kluc = 1
            Zoznam.Add(oItem.Kluc, oItem)
            oItem = New ZaradeneItem
            oItem.Nazov = "Nezaradené do výkazu DPH"
            oItem.Kluc = 2
            Zoznam.Add(oItem.Kluc, oItem)
            oItem = New ZaradeneItem
            oItem.Nazov = "Nevstupujú do DPH"
            oItem.Kluc = 3
            Zoznam.Add(oItem.Kluc, oItem)
        End Sub
        ''' <summary>
        ''' ToString returns Nazov, so the combo displays the label text.
        ''' </summary>
        Private Class ZaradeneItem
            Inherits Fw.Win.ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class
End Class
