''' <summary>
''' Settings page that turns optional modules on or off. Each checkbox is two-way bound to a
''' property of NastaveniaGlobal, so edits are written back to that shared settings object. On load
''' the page binds the boxes, adjusts the layout when the Pravnik data flag is set, and enables each
''' box only as the NastaveniaLicencie flags allow. It then chooses which of two layout items to
''' show. Three checkboxes also tell the parent parameter form to show or hide navigation nodes as
''' they change, and validation marks the parent form as having module changes.
''' </summary>
Public Class parProModuly

    ''' <summary>
    ''' The base constructor receives the parameter object before the designer builds the controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' Never rejects the page. It sets ZmenaModulov every time validation runs, even when no
        ' box was changed.
        parentParamForm.ZmenaModulov = True
        Return True
    End Function

    Private Sub parCrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The button caption comes from the parent form's lLicenciePRO text.
        Me.BSimpleButton1.Text = Me.parentParamForm.lLicenciePRO
        ' Moduly
        chkCrmModulyObchodnePripady.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyObchodnePripady", True))
        chkCrmModulyServisnePripady.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyServisnePripady", True))
        chkCrmModulyProjekty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyProjekty", True))
        chkCrmModulyUlohy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyUlohy", True))
        chkCrmModulyCentrum.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyCentrum", True))
        chkCrmModulyZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyZariadenia", True))
        chkCrmModulyKalendar.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyKalendar", True))
        chkCrmModulySpravy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulySpravy", True))
        chkCrmModulyDokumenty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyDokumenty", True))
        chkCrmModulyMailingy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyMailingy", True))
        chkCrmModulyListovaPosta.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyListovaPosta", True))
        chkCrmModulyVykazyPrac.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyVykazyPrac", True))
        chkCrmSchvalovanie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulySchvalovanie", True))
        chkCrmZakazky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyZakazky", True))
        chkCrmReklamacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyReklamacie", True))
        chkModulyDochadzka.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyDochadzka", True))
        chkCrmModulyOsvedcenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyOsvedcenia", True))
        chkCrmModulyOOPP.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyOOPP", True))
        chkCrmModulySkolenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulySkolenia", True))
        chkCrmModulyHodnotenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyHodnotenia", True))
        chkProModulyImportDocux.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyImportDocuX", True))
        ' This binding has the same source as the others, even though it is written with an
        ' explicit Me.
        Me.BCheckEditZmluvy.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "ProModulyZmluvy", True))
        ' When the Pravnik flag is set, the three items are hidden for good on this page and
        ' Projekty is relabelled with the STR_Spisy constant. The box stays bound to
        ' ProModulyProjekty.
        If Me.parentParamForm.AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or Me.parentParamForm.AplikaciaDataEcoSun.SpolocneAppData.Pravnik Then
            Me.LayoutControlItemZariad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemObchPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemServPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            chkCrmModulyProjekty.Text = ObneDor.EcoSun.Data.Konstanty.STR_Spisy
        End If
        ' Ak je licencia upravene
        ' - Bud Nové - 24 alebo Staré - 23, 89, 90, 14, XX
        If ObneDor.Fw.Base.Licencie.Nove24 Then
            ' Under Nove24, several boxes share one broader flag. All process modules follow
            ' ModProProcesy, Skolenia and Osvedcenia both follow ModProSkolenia, and Zariadenia
            ' and Zmluvy both follow ModProZmluvy. Kalendar, Spravy, Dokumenty, Mailingy and
            ' ListovaPosta are not set here, so they keep their designer state.
            chkCrmSchvalovanie.Enabled = Me.NastaveniaLicencie.ModProSchvalovanie
            chkCrmModulyObchodnePripady.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmModulyServisnePripady.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmModulyProjekty.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmReklamacie.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmZakazky.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmModulyUlohy.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmModulyCentrum.Enabled = Me.NastaveniaLicencie.ModProProcesy
            chkCrmModulyOOPP.Enabled = Me.NastaveniaLicencie.ModProOOPP
            chkCrmModulySkolenia.Enabled = Me.NastaveniaLicencie.ModProSkolenia
            chkCrmModulyOsvedcenia.Enabled = Me.NastaveniaLicencie.ModProSkolenia
            chkCrmModulyZariadenia.Enabled = Me.NastaveniaLicencie.ModProZmluvy
            Me.BCheckEditZmluvy.Enabled = Me.NastaveniaLicencie.ModProZmluvy
            chkProModulyImportDocux.Enabled = Me.NastaveniaLicencie.ModProVytazovanie
        Else
            ' Riadky o ktoré sa tieto 2 Then - Else získajú/stratia prístup je daný práve Modulom ktorý zapína
            chkCrmModulyObchodnePripady.Enabled = Me.NastaveniaLicencie.ModProObchodnePripady
            ' In this branch each box follows its own per-module flag. Schvalovanie, Reklamacie,
            ' OOPP, Skolenia, Osvedcenia, Zmluvy and ImportDocux are not touched here.
            chkCrmModulyServisnePripady.Enabled = Me.NastaveniaLicencie.ModProServisnePripady
            chkCrmModulyProjekty.Enabled = Me.NastaveniaLicencie.ModProProjekty
            chkCrmZakazky.Enabled = Me.NastaveniaLicencie.ModProZakazky
            chkCrmModulyUlohy.Enabled = Me.NastaveniaLicencie.ModProUlohy
            chkCrmModulyCentrum.Enabled = Me.NastaveniaLicencie.ModProCentrum
            chkCrmModulyZariadenia.Enabled = Me.NastaveniaLicencie.ModProZariadenia
            chkCrmModulyKalendar.Enabled = Me.NastaveniaLicencie.ModProKalendar
            chkCrmModulySpravy.Enabled = Me.NastaveniaLicencie.ModProSpravy
            chkCrmModulyDokumenty.Enabled = Me.NastaveniaLicencie.ModProDokumenty
            chkCrmModulyMailingy.Enabled = Me.NastaveniaLicencie.ModProMailing
            chkCrmModulyListovaPosta.Enabled = Me.NastaveniaLicencie.ModProListovaPost
        End If
        ' Runs after all bindings and enable states are set, and before the layout visibility is
        ' chosen.
        Me.OznacGlobalnePrvky(Me.BLayoutControl1)
        ' In the shown code this is called only from Load, so a later change to
        ' StareSkoleniaOsvedcenia does not refresh the layout until the page loads again.
        NastavViditelnostModulov()
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        ' Sends the parent form to node 124.
        Me.parentParamForm.PrepniNod(124)
    End Sub

    ''' <summary>
    ''' Exactly one of the two items is visible at a time. Item 3 is shown by default, and item 1
    ''' replaces it when StareSkoleniaOsvedcenia is true.
    ''' </summary>
    Private Sub NastavViditelnostModulov()
        BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        If NastaveniaGlobal.StareSkoleniaOsvedcenia Then
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub chkCrmModulySkolenia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrmModulySkolenia.CheckedChanged
        ' Passes node 404 and the current checked state, so the node's visibility tracks the box
        ' on every change.
        Me.parentParamForm.SchovajNod(404, chkCrmModulySkolenia.Checked)
    End Sub
    Private Sub chkCrmModulyOOPP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrmModulyOOPP.CheckedChanged
        ' Same pattern as the handler above, but for node 403 and the OOPP box.
        Me.parentParamForm.SchovajNod(403, chkCrmModulyOOPP.Checked)
    End Sub
    Private Sub chkProModulyImportDocux_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProModulyImportDocux.CheckedChanged
        ' Same pattern again, for node 405 and the ImportDocux box.
        Me.parentParamForm.SchovajNod(405, chkProModulyImportDocux.Checked)
    End Sub
End Class
