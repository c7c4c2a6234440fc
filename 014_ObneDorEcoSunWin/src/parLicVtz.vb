' Provides the license settings panel for the VTZ application inside a parameter window, with
' text-mode (case-insensitive) string comparison. On load, it takes the license object through
' NastavViditelnostModulov, which stores it in Editobject and refreshes the module checkboxes. It
' then fills the type, license, user-count and limit fields from that object and writes corrected
' defaults back into it. Validator and the link label hand work to the parent form: the first
' rechecks licenses after a module change, and the second refreshes the blocking text.
Option Compare Text

Imports DevExpress.Docs.Base.Styles
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.bEditors


Partial Public Class parLicVtz
    Inherits _parEcoSun
    ''' <summary>
    ''' The base constructor receives the parameter object first, and the designer controls exist
    ''' only after InitializeComponent returns.
    ''' </summary>
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Always returns True, so this panel never rejects validation; its effect is marking modules
    ''' as changed and rechecking licenses in the parent form.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True

        'Ak sa menia moduly tak preverujem licencie kvoli blokovaniam
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.Vtz)

        Return True
    End Function

    ' bez Reloand a pre rychly refresh - volane z nodu
    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = CInt(Editobject.AppVtzLicencia)
        akyChcekApplikacie = Editobject.AppVtz

        nastavViditelnost(BCheckEditVtzModOrganizacie, "ModVtzOrganizacia", "0,1,2,3", "")
        nastavViditelnost(BCheckEditVtzModZariadenia, "ModVtzZariadenia", "0,1,2,3", "")
        nastavViditelnost(BCheckEditVtzModPrehliadky, "ModVtzPrehliadky", "0,1,2", "3")
        nastavViditelnost(BCheckEditVtzModPoruchy, "ModVtzPoruchy", "0,1,2", "3")
        nastavViditelnost(BCheckEditVtzModMerania, "ModVtzMerania", "2", "3")
        nastavViditelnost(BCheckEditVtzModNedostatky, "ModVtzNedostatky", "2", "3")
        nastavViditelnost(BCheckEditVtzModRevizneSpravy, "ModVtzRevizneSpravy", "2", "3")
        nastavViditelnost(BCheckEditVtzModSkolenia, "ModVtzSkolenia", "2", "3")
    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In standard mode the button takes its caption from the parent form; in any other mode
        ' its layout item is hidden instead.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BSimpleButton1.Text = parentParamForm.lVidModulVTZ
        Else
            Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Must come before the field reads below, because it sets Editobject from
        ' NastaveniaLicencie.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        BTextEditDruh.Text = Editobject.AppVtzTyp.ToString

        SetParams(ComboBoxPocetPouzivatelovVTZ, Editobject, NameOf(Editobject.AppVtzPocet), GetType(ePocetPouzivatelovVTZ))
        BTextEditLicencia.Text = Editobject.AppVtzLicencia.ToString

        BCalcEditLimit.Properties.ReadOnly = True
        ' A limit of -1 makes the field editable and shows the unlimited text; any other value
        ' shows the number in a read-only field. A demo license then overrides both cases, for
        ' example -1 in demo ends read-only showing "1".
        If Editobject.AppVtzLimit = -1 Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppVtzLimit.ToString
        End If
        If Editobject.AppVtzDemo Then
            BCalcEditLimit.Properties.ReadOnly = True
            BCalcEditLimit.Text = "1"
        End If

        ' Same pattern for the device limit, except that demo forces "10".
        If Editobject.AppVtzLimitZar = -1 Then
            BTextEditLimitZar.Properties.ReadOnly = False
            BTextEditLimitZar.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            BTextEditLimitZar.Text = Editobject.AppVtzLimitZar.ToString
        End If
        If Editobject.AppVtzDemo Then
            BTextEditLimitZar.Properties.ReadOnly = True
            BTextEditLimitZar.Text = "10"
        End If

        'Druh VTZ = zadarmo
        If Editobject.AppVtzTyp = eVtzTypLicApp.Lokálna_verzia Then
            ComboBoxPocetPouzivatelovVTZ.EditValue = ePocetPouzivatelovVTZ._1_používateľ
            Editobject.AppVtzPocet = ePocetPouzivatelovVTZ._1_používateľ
            ComboBoxPocetPouzivatelovVTZ.Enabled = False
        Else
            If ComboBoxPocetPouzivatelovVTZ.EditValue = 0 Then
                'nastavujem na 10
                ComboBoxPocetPouzivatelovVTZ.EditValue = ePocetPouzivatelovVTZ.do_10_používateľov
                Editobject.AppVtzPocet = ePocetPouzivatelovVTZ.do_10_používateľov

            ElseIf ComboBoxPocetPouzivatelovVTZ.EditValue = ePocetPouzivatelovVTZ._1_používateľ Then
                'nastavujem na 10
                ComboBoxPocetPouzivatelovVTZ.EditValue = ePocetPouzivatelovVTZ.do_10_používateľov
                Editobject.AppVtzPocet = ePocetPouzivatelovVTZ.do_10_používateľov
            End If
        End If

        AktualizujBlokovane()

        ' Applied after the defaults, so those corrections reach Editobject even when the combo is
        ' locked.
        ComboBoxPocetPouzivatelovVTZ.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()

        ' Blocking text is computed only in standard mode and cleared otherwise; clicking the link
        ' recomputes it.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.Vtz, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Switches the parent window to node 141; the second button switches it to node 10.
        parentParamForm.PrepniNod(141)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
