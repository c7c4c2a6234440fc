' Lets the user pick a worker and a month and returns them through the Pracovnik and Mesiac
' properties. On load the worker lookup is filled from the unit of work, and depending on an
' application-data flag the prompt and month are preset from the host uPanelGridDochadzka. The
' caller reads both properties after DialogResult is OK.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Public Class VyberPrepocetDochadzky
    Inherits Fw.Win.bXtraForm
    Private ReadOnly Uow As Fw.Data.UnitOfWorkSun
    Private PanelGridDoch As uPanelGridDochadzka = Nothing

    Public ReadOnly Property Pracovnik As tOsoba
    Public ReadOnly Property Mesiac As Integer

    Public Sub New()
        MyBase.New
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Uow, created here, is what the lookup list is queried from, and the stored panel's current
    ''' worker and grid selection later preset the dialog.
    ''' </summary>
    Public Sub New(lAplikaciaWin As fw.win.AplikaciaWin, pParentForm As Form, in_panel As uPanelGridDochadzka)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Icon = pParentForm.Icon
        Uow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        PanelGridDoch = in_panel
    End Sub

    Private Sub InicializaciaData()
        ' Each worker with at least one tDochadzka record, listed once and ordered by surname.
        Dim tpersonalizedViewDochadzka = (From d In Uow.Query(Of tDochadzka)() Order By d.Pracovnik.Priezvisko Select d.Pracovnik).Distinct().ToList()
        Dim d1 = New Fw.Data.XPCollectionSun(Of tOsoba)(Uow, False)
        ' An unsaved tOsoba used only as the first lookup entry; its surname comes from a resource
        ' format given ChrW(0).
        Dim spoloceneVsetci = New tOsoba(Uow)
        spoloceneVsetci.Priezvisko = String.Format(My.Resources.Pro_VyberPrepocetDochadzky_0VsetciPracovnici, ChrW(0))
        d1.Add(spoloceneVsetci)
        d1.AddRange(tpersonalizedViewDochadzka)
        Fw.win.SpolFun.BindXpoLookup(BLookUpEditPracovnik, NameOf(tOsoba.PriezviskoMenoTitul), d1, Nothing, {NameOf(tOsoba.PriezviskoMenoTitul)}, Nothing, 0)
        BLookUpEditPracovnik.Properties.NullValuePromptShowForEmptyValue = True
        ' With the flag set, the prompt shows the panel's worker, and the month is preset to the
        ' current one only when grid rows are selected; otherwise both fall back to resource
        ' texts.
        If AplikaciaWin?.AplikaciaData?.SpolocneAppData.Basler Then
            BLookUpEditPracovnik.Properties.NullValuePrompt = AktualnyZamestnanec()
            ' ak je vybrata nejaka bunka 
            If PanelGridDoch?.GridView.SelectedRowsCount > 0 Then
                BComboBoxEditMesiac.SelectedItem = Now.Month.ToString()
            End If
        Else
            BLookUpEditPracovnik.Properties.NullValuePrompt = My.Resources.Pro_upanelGridDochadzka_VsetciPracovnici
            BComboBoxEditMesiac.SelectedItem = My.Resources.Pro_uPanelGridProjektUloha_Vsetky
        End If
    End Sub

    Private Function AktualnyZamestnanec() As String
        Dim rozmapovanieL = String.Empty
        ' ak je vybrata nejaka osoba rovno ho vyplnim 
        If PanelGridDoch?.BarEditItemPracovnik.EditValue IsNot Nothing AndAlso CType(PanelGridDoch?.BarEditItemPracovnik.EditValue.key, Guid) <> Guid.Empty Then
            ' ak nastane tato situacia tak nemam co narabat s pracovnikmi viac 
            _Pracovnik = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Oid)}=?", PanelGridDoch.BarEditItemPracovnik.EditValue.key))
            rozmapovanieL = Pracovnik.PriezviskoMenoTitul
            ' ak je len jedna polozka nastavena tak ho predpokladam ze chce rozmaperovat neho 
        ElseIf PanelGridDoch?.GridView.SelectedRowsCount > 0 Then
            If PanelGridDoch.GridView.GetRow(PanelGridDoch.GridView.GetSelectedRows()(0)).GetType() Is GetType(tDochadzka) Then
                _Pracovnik = CType(PanelGridDoch.GridView.GetRow(PanelGridDoch.GridView.GetSelectedRows()(0)), tDochadzka).Pracovnik
            Else
                _Pracovnik = CType(PanelGridDoch.GridView.GetRow(PanelGridDoch.GridView.GetSelectedRows()(0)), tDochadzkaMesiac).Pracovnik
            End If
            If Pracovnik IsNot Nothing Then
                rozmapovanieL = Pracovnik.PriezviskoMenoTitul
            End If
        End If

        Return rozmapovanieL
    End Function

    Private Sub VyberSablonaMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If fw.Base.Systemove.IsDesignMode Then Return
        inicializaciaData()
    End Sub


    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If fw.data.DataSpolFun.MaHodnotu(BLookUpEditPracovnik.EditValue) Then
            ' A worker picked in the lookup replaces the one preset by AktualnyZamestnanec; an
            ' empty lookup keeps the preset.
            _Pracovnik = BLookUpEditPracovnik.EditValue
        End If
        ' TryParse sets Mesiac to 0 for a non-numeric item, so "7" gives 7 while any other text
        ' gives 0.
        Integer.TryParse(CType(BComboBoxEditMesiac.EditValue, Object)?.ToString, _Mesiac)

        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' DialogResult is not set to OK here, so the caller should ignore both properties.
        Close()
    End Sub
End Class
