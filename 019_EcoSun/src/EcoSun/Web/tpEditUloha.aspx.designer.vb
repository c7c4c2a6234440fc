Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class tpEditUloha

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''FormLayout1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FormLayout1 As Global.DevExpress.Web.ASPxFormLayout.ASPxFormLayout

    '''<summary>
    '''BASPxCheckBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxCheckBox1 As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''BASPxGridLookupPlanZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookupPlanZadanie As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''ASPxTextBoxEditZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBoxEditZadanie As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxMemoPopisUlohy control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxMemoPopisUlohy As Global.EcoSun.Web.bASPxMemo

    '''<summary>
    '''BASPxDateEditTermin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditTermin As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''BASPxCheckBoxZobrazovatVKalendari control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxCheckBoxZobrazovatVKalendari As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''bASPxGridLookupZodpovedny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZodpovedny As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''CheckBoxDokoncene control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CheckBoxDokoncene As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''BASPxGridLookup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup2 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxDateEdit2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEdit2 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxGridLookup3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup3 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox1 As Global.EcoSun.Web.bASPxMemo

    '''<summary>
    '''bASPxGridLookup4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup4 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxSpinEditPripadPercentHotovex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEditPripadPercentHotovex As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''LayoutItemNestedControlContainer1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer1 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''BASPxCheckBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxCheckBox2 As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''bASPxGridLookupOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupOrganizacia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupPrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupPrevadzka As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupZariadenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZariadenie As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupZadal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZadal As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxDateEditDatum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDatum As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxGridLookupKategoria control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupKategoria As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''ASPxComboBoxPriorita control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxComboBoxPriorita As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''bASPxGridLookupNaduloha control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupNaduloha As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''LayoutItemNestedControlContainer2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer2 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox1 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''Poduloha control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Poduloha As Global.EcoSun.Web.bASPxButton

    '''<summary>
    '''bASPxGridLookupPripad control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupPripad As Global.EcoSun.Web.bASPxGridLookup2

    '''<summary>
    '''LayoutItemNestedControlContainer3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer3 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox2 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''bASPxPripadOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxPripadOrganizacia As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxPripadPrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxPripadPrevadzka As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxPripadZariadenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxPripadZariadenie As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''ASPxTypPripadu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTypPripadu As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''ASPxKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxKategoriaProjektu As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''ASPxPodKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxPodKategoriaProjektu As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox2 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBox3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox3 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''DateEdit2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DateEdit2 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''PripadUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PripadUzivatel As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''LayoutItemNestedControlContainer4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer4 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox3 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''bASPxTextKalendarZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextKalendarZadanie As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxTextKalendarMiesto control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextKalendarMiesto As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxComboBoxOznacenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxComboBoxOznacenie As Global.EcoSun.Web.bASPxAppointmentLabelEdit

    '''<summary>
    '''BASPxComboBoxZobrazitAko control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxComboBoxZobrazitAko As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''BASPxDateEdit3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEdit3 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''BASPxCheckBoxCelodennaUdalost control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxCheckBoxCelodennaUdalost As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''bASPxGridLookupKalendarZodpovedny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupKalendarZodpovedny As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxDateEditDo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDo As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''LayoutItemNestedControlContainer5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer5 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox4 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''LayoutItemNestedControlContainer6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer6 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox5 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''BASPxMemo1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxMemo1 As Global.EcoSun.Web.bASPxMemo

    '''<summary>
    '''appointmentLabelCallback control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents appointmentLabelCallback As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''vybratPripad_Clb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vybratPripad_Clb As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''odpojitPripad_Clb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents odpojitPripad_Clb As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceProjekt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceProjekt As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceTypAktivity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceTypAktivity As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePriradeny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePriradeny As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceStavPripadu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceStavPripadu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePrevadzka As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZariadenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZariadenie As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZadal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZadal As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaAktivity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaAktivity As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceNadUloha control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceNadUloha As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
