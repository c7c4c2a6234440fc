' A CRM task settings panel that binds its check boxes and an activity lookup to user,
' framework-user and global settings when it loads. After binding, Load marks global elements in
' the layout and sets the enabled state of the "also to assigner" reminder option. The
' CheckedChanged handler keeps that state in step afterwards.
Imports System.Windows.Forms

Public Class parCrmUlohy
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto vyvolanie je nevyhnutné pre návrhára.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub
    ''' <summary>
    ''' Always returns True, so this panel never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parCrmXapi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        chkUlohaNova.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, ObneDor.EcoSun.Data.tNastaveniaEcoSunUzivatel.Fields.CrmUlohyInfoEmailNova.PropertyName, True))
        chkUlohaDokoncena.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, ObneDor.EcoSun.Data.tNastaveniaEcoSunUzivatel.Fields.CrmUlohyInfoMailDokoncena.PropertyName, True))
        chkZobrazovatPripomienky.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, ObneDor.EcoSun.Data.tNastaveniaEcoSunUzivatel.Fields.CrmZobrazovatPripomienky.PropertyName, True))
        ' The property is named by a plain string here, so a rename of it is not caught at compile
        ' time.
        chkPripomienkyAjZadavatelovi.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmPripomienkyAjZadavatelovi", True))
        BCheckEditPlavInfoOkno.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, NameOf(NastaveniaFwUzivatel.PlanjuceInfoOkno), True))
        chkZadanieDoAktivity.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, ObneDor.EcoSun.Data.tNastaveniaEcoSunUzivatel.Fields.CrmZadanieDoAktivity.PropertyName, True))
        ' Bound to NastaveniaGlobal, not to the per-user settings like the boxes above.
        BCheckEditNefiltrovatZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, NameOf(NastaveniaGlobal.UlohaNefiltrovatZariadenia), True))

        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditXpcDefaultAktivita, "Nazov", ObneDor.Fw.Data.DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tTypAktivity)(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, Nothing, Nothing), "CrmDefaultAktivita!", New String() {"Nazov"}, NastaveniaUzivatel, 0, -1, "EditValueObject")
        OznacGlobalnePrvky(BLayoutControl1)
        ' Runs after the bindings have filled chkZobrazovatPripomienky, so the initial enabled
        ' state matches the stored value.
        NastavPripomienky()
    End Sub

    Private Sub chkZobrazovatPripomienky_CheckedChanged(sender As Object, e As EventArgs) Handles chkZobrazovatPripomienky.CheckedChanged
        NastavPripomienky()
    End Sub
    ''' <summary>
    ''' Disabling the dependent box leaves its bound value unchanged.
    ''' </summary>
    Private Sub NastavPripomienky()
        chkPripomienkyAjZadavatelovi.Enabled = chkZobrazovatPripomienky.Checked
    End Sub
End Class
