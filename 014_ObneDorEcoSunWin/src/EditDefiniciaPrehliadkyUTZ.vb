' Edits an inspection definition belonging to a device passed in as ParentObject, binding an
' interval field and a lookup of catalog definitions limited to the device's kind. After the form
' has loaded, choosing a catalog entry copies its interval into the interval field. The interval
' read at load is kept, and before saving, a changed interval can move the due dates of this
' definition's unfinished inspections, after the user confirms. The grid two panels up is then
' refreshed and the base save runs.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditDefiniciaPrehliadkyUTZ
    Inherits _frmEditDetail

    ''' <summary>
    ''' Interval of the edited definition as read on Load; the baseline for the month shift in
    ''' ZmenIntervalNaPrehliadkach.
    ''' </summary>
    Private intervalPovodny As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' volá sa návrhárom formulárov.
        InitializeComponent()
        InitProperties()
        ' Pridajte kód inicializácie do metódy InitializeComponent
    End Sub


    ''' <summary>
    ''' Requires ParentObject to be a tZariadenie.
    ''' </summary>
    Public ReadOnly Property TypZariadenia As EnumDruhUTZ
        Get
            Return CType(ParentObject, tZariadenie).DruhUtz
        End Get
    End Property

    Private Sub InitProperties()
        'POMOCNY
        oPomocnyObjekt = TypZariadenia


        BindXpoTextEdit(BCalcEditInterval, "Interval")
        'interval si berie z BCalcEditInterval - viz SetInterval
        BindXpoLookup(BLookUpEditXnoPrehliadka, "Popis", _
           New XPCollectionSun(EditUnitOfWork, GetType(tUtzCisDefiniciaPrehliadky), CriteriaOperator.Parse("DruhUtz = ?", TypZariadenia)), _
             "Definicia!", _
             "Popis", _
             "DruhPrehliadky.Nazov", _
             "SkupinaUtz.SkupinaKod", _
             "Interval")

        NastavLookupyPodlaZariadenia()
    End Sub

    Private Sub NastavLookupyPodlaZariadenia()
        If ParentObject Is Nothing Then Return 'uživateľ nevybral

        ' Matches the exact runtime type, so a parent of any other type, subclasses included,
        ' keeps the criteria set in InitProperties.
        If CType(ParentObject, Object).GetType() Is GetType(tUtzZariadenieDopravne) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Dopravné)
        ElseIf CType(ParentObject, Object).GetType() Is GetType(tUtzZariadenieElektricke) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Elektrické)
        ElseIf CType(ParentObject, Object).GetType() Is GetType(tUtzZariadeniePlynove) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Plynové)
        ElseIf CType(ParentObject, Object).GetType() Is GetType(tVtzZariadenieTlakove) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Tlakové)
        ElseIf CType(ParentObject, Object).GetType() Is GetType(tVtzZariadenieZdvihacie) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Zdvíhacie)
        ElseIf CType(ParentObject, Object).GetType() Is GetType(tUtzKontajner) Then
            NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka, True, EnumDruhUTZ.Kontajnery)
        End If
    End Sub

    ''' <summary>
    ''' With Nastav False the criteria is cleared and the lookup lists every definition; this form
    ''' passes only True.
    ''' </summary>
    Private Sub NastavFilterPodlaZariadenia(ByVal LookUp As bLookUpEditXpc, ByVal Nastav As Boolean, akeutz As EnumDruhUTZ)

        If Nastav Then
            'zadefinovaný pomocný objekt
            CType(DirectCast(LookUp, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource, XPCollectionSun).Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhUtz = ?", akeutz)
        Else
            'skupina nevyplnená
            CType(DirectCast(LookUp, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    Private Sub EditUtzDefiniciaPrehliadky_Load(sender As Object, e As EventArgs) Handles Me.Load
        intervalPovodny = CType(Me.EditObject, tUtzDefiniciaPrehliadky).Interval

    End Sub

    Private Sub SetInterval()
        ' The interval field is written only when the lookup holds a value and that value is a
        ' catalog definition.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoPrehliadka.EditValue) Then
            Dim Def As tUtzCisDefiniciaPrehliadky = BLookUpEditXnoPrehliadka.EditValue
            If Def IsNot Nothing Then
                Dim intervalDefniecia As Integer = Def.Interval 'base interval definicie
                BCalcEditInterval.EditValue = intervalDefniecia
            End If
        End If
    End Sub

    Private Sub ZmenIntervalNaPrehliadkach(intervalNovy As Integer)
        ' An unchanged or zero interval leaves the inspections untouched.
        If intervalPovodny = intervalNovy Then Return
        If intervalNovy = 0 Then Return

        ' Unfinished means Dokoncene is null or 0.
        Dim prehliadky As New XPCollectionSun(Of tUtzPrehliadka)(EditUnitOfWork,
                                                                 CriteriaOperator.Parse("DefiniciaPrehliadky = ? AND (Dokoncene IS NULL Or Dokoncene = 0)", CType(Me.EditObject, tUtzDefiniciaPrehliadky)))

        If prehliadky.Count > 0 Then
            If MsgBox("Chcete posunúť termíny v súvisiacich nedokončených prehliadkach ?", MsgBoxStyle.YesNo, "Aktualizácia termínov súvisiacich prehliadok") = vbYes Then
                For Each pr As tUtzPrehliadka In prehliadky
                    ' The shift is the interval difference in months, e.g. 12 changed to 6 gives
                    ' AddMonths(-6), six months earlier; each inspection is committed on its own.
                    pr.Termin = pr.Termin.AddMonths(intervalNovy - intervalPovodny)
                    pr.SaveAndCommit()
                Next
            End If
        End If

    End Sub

    Private Sub BLookUpEditXnoPrehliadka_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoPrehliadka.EditValueChanged
        ' Skipped until the form is loaded, so binding the existing value does not overwrite the
        ' stored interval with the catalog one.
        If Me.Loaded Then
            SetInterval()
        End If
    End Sub

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' Runs before the base BeforeSave, so confirmed date shifts are committed before the
        ' definition itself is saved.
        ZmenIntervalNaPrehliadkach(BCalcEditInterval.EditValue)

        If Not ParentPanel Is Nothing Then
            If Not ParentPanel.ParentPanel Is Nothing Then
                ParentPanel.ParentPanel.RefreshGrid()
            End If
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function



End Class
