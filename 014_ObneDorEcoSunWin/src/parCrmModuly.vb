' Provides a settings page in the parameter dialog where CRM modules are switched on or off. On
' Load, each checkbox is bound to a property of the shared NastaveniaGlobal settings object, so a
' tick writes straight into that object rather than into a local copy. Then the layout is adjusted
' for the Pravnik case, and for non-Nove24 licences individual checkboxes are enabled from licence
' flags. Before saving, Validator only records on the parent form that modules changed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class parCrmModuly
    Inherits _parEcoSun

#Region "Konstruktory"
    ''' <summary>
    ''' Passes the shared parameter object to _parEcoSun, which exposes parentParamForm and the
    ''' settings objects used by Load.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region
    ''' <summary>
    ''' Konečná kontrola pred uložením nastavení do databáze. 
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function Validator() As Boolean
        ' Setting ZmenaModulov tells the parent form that module settings may have changed,
        ' whether or not any box was toggled; returning True means this page never blocks saving.
        parentParamForm.ZmenaModulov = True
        Return True
    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only this line guards against a missing parent form; the caption is the parent's
        ' lLicencieCRM text.
        If parentParamForm IsNot Nothing Then BSimpleButton1.Text = parentParamForm.lLicencieCRM

        ' The fourth argument enables formatting, so EditValue is converted between the checkbox
        ' and the property type in both directions.
        chkCrmModulyObchodnePripady.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyObchodnePripady.PropertyName, True))
        chkCrmModulyServisnePripady.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyServisnePripady.PropertyName, True))
        chkCrmModulyProjekty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyProjekty.PropertyName, True))
        chkCrmModulyUlohy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyUlohy.PropertyName, True))
        chkCrmModulyCentrum.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyCentrum.PropertyName, True))
        chkCrmModulyZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyZariadenia.PropertyName, True))
        chkCrmModulyKalendar.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyKalendar.PropertyName, True))
        chkCrmModulySpravy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulySpravy.PropertyName, True))
        chkCrmModulyDokumenty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyDokumenty.PropertyName, True))
        chkCrmModulyMailingy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyMailingy.PropertyName, True))
        chkCrmModulyListovaPosta.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyListovaPosta.PropertyName, True))
        chkCrmModulyVykazyPrac.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyVykazyPrac.PropertyName, True))
        chkCrmSchvalovanie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulySchvalovanie.PropertyName, True))
        ' Bound by a literal name rather than through Fields, so the string must match the
        ' property name exactly or the binding fails at run time.
        chkCrmZakazky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmModulyZakazky", True))
        chkCrmReklamacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmModulyReklamacie.PropertyName, True))
        chkModulyDochadzka.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmModulyDochadzka", True))

        ' When the Pravnik flag is set, three layout items are hidden and the projects checkbox is
        ' relabelled with STR_Spisy.
        If parentParamForm.AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or parentParamForm.AplikaciaDataEcoSun.SpolocneAppData.Pravnik Then
            LayoutControlItemZariad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemObchPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemServPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            chkCrmModulyProjekty.Text = Konstanty.STR_Spisy
        End If

        ' For Nove24 licences the checkboxes keep their designer enabled state; VykazyPrac,
        ' Schvalovanie, Zakazky's neighbours Reklamacie and Dochadzka are never gated here.
        If Not Licencie.Nove24 Then
            chkCrmModulyObchodnePripady.Enabled = NastaveniaLicencie.ModCrmObchodnePripady
            chkCrmModulyServisnePripady.Enabled = NastaveniaLicencie.ModCrmServisnePripady
            chkCrmModulyProjekty.Enabled = NastaveniaLicencie.ModCrmProjekty
            chkCrmZakazky.Enabled = NastaveniaLicencie.ModCrmZakazky
            chkCrmModulyUlohy.Enabled = NastaveniaLicencie.ModCrmUlohy
            chkCrmModulyCentrum.Enabled = NastaveniaLicencie.ModCrmCentrum
            chkCrmModulyZariadenia.Enabled = NastaveniaLicencie.ModCrmZariadenia
            chkCrmModulyKalendar.Enabled = NastaveniaLicencie.ModCrmKalendar
            chkCrmModulySpravy.Enabled = NastaveniaLicencie.ModCrmSpravy
            chkCrmModulyDokumenty.Enabled = NastaveniaLicencie.ModCrmDokumenty
            chkCrmModulyMailingy.Enabled = NastaveniaLicencie.ModCrmMailing
            chkCrmModulyListovaPosta.Enabled = NastaveniaLicencie.ModCrmListovaPost
        End If
        ' Runs last, so it sees the layout after all visibility, caption and enabled changes
        ' above.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Asks the parent form to switch to node 120 instead of handling the licence action on
        ' this page.
        parentParamForm.PrepniNod(120)
    End Sub

End Class
