' Settings panel for accounting options. On load, outside design mode, checkboxes and lookup
' editors are bound to the shared user-level and global settings objects. The lookups offer
' accounting document kinds and analytic accounts through one unit of work taken from the global
' settings. After binding, items in the layout are marked and one option is shown only under the
' AppJU licence flag.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Public Class parOasisUctovanie
    Inherits _parEcoSun

    ''' <summary>
    ''' Kept so the load handler can read licence flags from the same parameter object passed to the
    ''' base class.
    ''' </summary>
    Private ReadOnly ParECO As ParamParEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ParECO = lParamParEcoSun
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always accepts the panel's values; no field is checked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parOasisPrijem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In design mode every binding below is skipped, but layout marking and the visibility
        ' rule after this block still run.
        If Not Systemove.IsDesignMode Then
            ' This single unit of work backs all lookup views below, so their objects belong to
            ' one session.
            Dim uow As UnitOfWorkEcoSun = NastaveniaOasisGlobal.Uow
            ' Only this checkbox writes to the per-user settings; the remaining checkboxes write
            ' to the global settings.
            BCheckNezobrazovatUctovnyFormular.DataBindings.Add(New Binding("EditValue", NastaveniaOasisUzivatel, "NezobrazovatUctovnyFormular", True))
            BCheckEditGenDavDoPoznCisloFA.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavDoPoznNazovUctu", True))
            BCheckEditGenDavZakazkyVsade.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavZakazkyVsade", True))
            BCheckEditGenDavZaokRozdielPripocitat.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavZaokRozdielPripocitat", True))
            BCheckEditNezapisovatGenUhradyZoZapoctovDoPenDennika.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "NezapisovatGenUhradyZoZapoctovDoPenDennika", True))
            BCheckEditGenDavNezlucovatPolozky.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavNezlucovatPolozkyFA", True))
            BCheckEditGenDavOtacatFiskalUhrady.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavOtacatFiskalUhrady", True))
            BCheckEditGenDavZlucitKorekciuDPH.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GenDavZlucitKorekciuDPH", True))
            ' Offers document kinds keyed by Druh and shows Druh and Nazov columns. The selection
            ' goes through EditValueObject into DruhDokladuKR on the global settings.
            SpolFun.BindXpoLookupView(BLookUpEditDruhKR, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.DruhDokladuKR)), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            ' Account lookups are filtered by DajCriteriaAnalytUcet. The profit and loss accounts
            ' use separate views built with the same criteria.
            SpolFun.BindXpoLookupView(BLookUpEditUcetKrZisk, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.UcetKrZisk)), {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetKrStrata, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.UcetKrStrata)), {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            If uow.AplikaciaData.Licencie.AppPU Then
            End If
            If uow.AplikaciaData.Licencie.AppJU Then
            End If


            ' Same pattern as above, filled into the Zav settings properties.
            SpolFun.BindXpoLookupView(BLookUpEditDruhZKR, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.DruhDokladuZavKR)), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrZisk, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.UcetZavKrZisk)), {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrStrata, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), _frmEditDetail.BindProperty(NameOf(NastaveniaOasisGlobal.UcetZavKrStrata)), {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            If uow.AplikaciaData.Licencie.AppPU Then
            End If
            If uow.AplikaciaData.Licencie.AppJU Then
            End If

        End If
        OznacGlobalnePrvky(BLayoutControl1)
        ' Visibility follows the licence flags from the constructor parameter, not those of the
        ' unit of work, so it also applies in design mode.
        BLayoutControlItemNezapisovatGenUhradyZoZapoctovDoPenDennika.Visibility = If(ParECO.lNastaveniaLicencie.AppJU, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub
End Class
