' A parameter page for the PRO application licence, shown inside a ParametreBase window. On load
' it sets up the module checkboxes, binds the licence count field, and fills the read-only
' licence, type and limit fields. NastavViditelnostModulov must run before anything reads
' Editobject, because it is what assigns Editobject. Validator reports changes back to the parent
' window, and the two buttons move the parent window to other nodes.
Imports ObneDor.EcoSun.Data

Partial Public Class parLicPRO
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' The parent form is flagged as changed before PreverLicencie runs. The method always
        ' returns True, so this page never blocks validation.
        CType(Me.ParentForm, ParametreBase).ZmenaModulov = True
        CType(Me.ParentForm, ParametreBase).PreverLicencie(False, Fw.Base.eAplikaciaTyp.Pro_Apply)
        Return True
    End Function
    ''' <summary>
    ''' Nebinduj, Editobject, aka_h and akyChcekApplikacie are assigned before any nastavViditelnost
    ''' call, so every call sees the current licence. Each call passes a checkbox, a property name
    ''' and two comma-separated lists of values; the effect of those lists is decided in the base
    ''' class.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        ' The licence value is converted to Integer and stored in aka_h.
        aka_h = CType(Editobject.AppProLicencia, Integer)
        akyChcekApplikacie = Editobject.AppPro

        nastavViditelnost(chkLicCrmModOrganizacie, "ModProOrganizacia", "0,1,2,3", "")
        nastavViditelnost(chkLicCrmModOsoby, "ModProOsoby", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModPrevadzky, "ModProPrevadzky", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModObchodnePripady, "ModProObchodnePripady", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModServisnePripady, "ModProServisnePripady", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModProjekty, "ModProProjekty", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModSchvalovanie, "ModProSchvalovanie", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModReklamacie, "ModProReklamacie", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModZakazky, "ModProZakazky", "0,1,2", "3")
        nastavViditelnost(chkLicModCrmUlohy, "ModProUlohy", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModCentrum, "ModProCentrum", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModSpravy, "ModProSpravy", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModDokumenty, "ModProDokumenty", "0,1,2", "3")
        nastavViditelnost(chkLicCrmModKontaktneCisla, "ModProKontaktneCisla", "0,2", "3")
        nastavViditelnost(chkLicCrmModKalendar, "ModProKalendar", "0,2", "3")
        nastavViditelnost(chkLicCrmModZariadenia, "ModProZariadenia", "0,2", "3")
        nastavViditelnost(chkLicCrmModMailing, "ModProMailing", "0,2", "3")
        nastavViditelnost(chkLicCrmModListovaPosta, "ModProListovaPost", "0,2", "3")
        nastavViditelnost(chkLicCrmModNapOasis, "ModProNapOasis", "0,2", "3")

    End Sub

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In standard window mode the first button takes its caption from the parent form. In any
        ' other mode, the layout item holding the button is hidden.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton1.Text = parentParamForm.lVidModulPRO
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Editobject is set here, and the lines below depend on it.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ' For the Právnická licence type, five module layout items are hidden and two checkboxes
        ' get different captions.
        If Editobject.AppProTyp = eProTypLicApp.Právnická Then
            LayoutControlItemZariad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemObchPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemServPrip.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemPrevadz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemOsoby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            chkLicCrmModProjekty.Text = Konstanty.STR_Spisy
            chkLicCrmModOrganizacie.Text = Konstanty.STR_Klienti
        End If

        ParametreBase.BindXpoTextEdit(Editobject, c, "AppProPocet")
        BTextEditLicencia.Text = Editobject.AppProLicencia.ToString
        BTextEditDruh.Text = Editobject.AppProTyp.ToString
        ' A limit of -1 is shown as the localized unlimited text rather than as the number.
        If Editobject.AppProLimit = -1 Then
            BTextEditLimit.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            BTextEditLimit.Text = Editobject.AppProLimit.ToString
        End If

        AktualizujBlokovane()

        ' The ReadOnly state is applied only after the count field has been bound.
        c.Properties.ReadOnly = LicencieReadOnly
    End Sub
    Private Sub AktualizujBlokovane()
        ' The blocking text comes from the parent's AplikaciaData and is shown only in standard
        ' mode. In every other mode the label is cleared.
        If CType(Me.ParentForm, ParametreBase).RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(Fw.Base.eAplikaciaTyp.Pro_Apply, CType(Me.ParentForm, ParametreBase).AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Clicking the link rebuilds the blocking text from the parent's current data.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(180)
    End Sub
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub
End Class
