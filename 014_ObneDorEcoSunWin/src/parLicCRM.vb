' Builds the CRM licence parameter page from the licence object kept in inherited state. On load,
' NastavViditelnostModulov stores that object and sets each CRM module checkbox through the
' inherited nastavViditelnost, and the Právnická licence type then hides some module items. The
' load also binds the count editor and fills the licence, type, limit and blocking texts.
' Validator marks the parent ParametreBase as having module changes and reruns its CRM licence
' check. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class parLicCRM
    Inherits _parEcoSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so it never blocks the page; it runs only for its side effects on the
    ''' parent ParametreBase.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        CType(ParentForm, ParametreBase).ZmenaModulov = True
        CType(ParentForm, ParametreBase).PreverLicencie(False, eAplikaciaTyp.CRM)
        Return True
    End Function

    ''' <summary>
    ''' Editobject and the other inherited fields are assigned before any nastavViditelnost call.
    ''' Later code on this page, such as the Právnická check in the load handler, reads Editobject,
    ''' so this method must run first.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        aka_h = CType(Editobject.AppCrmLicencia, Integer)

        akyChcekApplikacie = Editobject.AppCrm

        ' Each call passes a module key and two comma-separated code lists. The organisations
        ' module's second list is empty, while most others pass "3".
        nastavViditelnost(chkLicCrmModOrganizacie, "ModCrmOrganizacia", "0,1,2,3", "")
        nastavViditelnost(chkLicCrmModOsoby, "ModCrmOsoby", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModPrevadzky, "ModCrmPrevadzky", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModObchodnePripady, "ModCrmObchodnePripady", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModServisnePripady, "ModCrmServisnePripady", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModProjekty, "ModCrmProjekty", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModSchvalovanie, "ModCrmSchvalovanie", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModReklamacie, "ModCrmReklamacie", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModZakazky, "ModCrmZakazky", "0,1,2", "3")
        nastavViditelnost(chkLicModCrmUlohy, "ModCrmUlohy", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModCentrum, "ModCrmCentrum", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModSpravy, "ModCrmSpravy", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModDokumenty, "ModCrmDokumenty", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModKontaktneCisla, "ModCrmKontaktneCisla", "0,2", "3")
        nastavViditelnost(chkLicCrmModKalendar, "ModCrmKalendar", "0,2", "3")
        nastavViditelnost(chkLicCrmModZariadenia, "ModCrmZariadenia", "0,2", "3")
        nastavViditelnost(chkLicCrmModMailing, "ModCrmMailing", "0,2", "3")
        nastavViditelnost(chkLicCrmModListovaPosta, "ModCrmListovaPost", "0,2", "3")
        nastavViditelnost(chkLicCrmModNapOasis, "ModCrmNapOasis", "0,2", "3")

        Return
    End Sub

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In standard mode the button is captioned with lVidModulCRM; in any other mode
        ' LayoutControlItem15 is hidden instead.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton1.Text = parentParamForm.lVidModulCRM
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Must stay ahead of every Editobject access below, because this call is where Editobject
        ' gets assigned.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        If Editobject.AppCrmTyp = eCrmTypLicApp.Právnická Then
            LayoutControlItemZariad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemObchPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemServPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemPrevadz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemOsoby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            chkLicCrmModProjekty.Text = Konstanty.STR_Spisy
            chkLicCrmModOrganizacie.Text = Konstanty.STR_Klienti
        End If

        ParametreBase.BindXpoTextEdit(Editobject, c, "AppCrmPocet")

        BTextEditLicencia.Text = Editobject.AppCrmLicencia.ToString

        ' With an English UI culture the type goes through EnumConverterFwData; otherwise the enum
        ' member name is shown as is.
        If Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
            BTextEditDruh.Text = New ObneDor.Fw.Data.EnumConverterFwData().Format(String.Empty, Editobject.AppCrmTyp, Nothing)
        Else
            BTextEditDruh.Text = Editobject.AppCrmTyp.ToString
        End If

        ' -1 shows the unlimited-count resource text, and any other value shows its number, so a
        ' limit of 5 displays "5".
        If Editobject.AppCrmLimit = -1 Then
            BTextEditLimit.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            BTextEditLimit.Text = Editobject.AppCrmLimit.ToString()

        End If

        AktualizujBlokovane()

        ' The read-only state is applied after the binding, so the editor still shows the bound
        ' AppCrmPocet value.
        c.Properties.ReadOnly = LicencieReadOnly
    End Sub


    Private Sub AktualizujBlokovane()
        ' The blocking text is filled only in standard mode and is cleared otherwise.
        If CType(ParentForm, ParametreBase).RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.CRM, CType(ParentForm, ParametreBase).AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Clicking the link refreshes the blocking text from the parent's current AplikaciaData.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(133)
    End Sub

    Private Sub BSimpleButtonPro_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPro.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
