' Parameter page for the FENREVEL application's licence settings, working through the parent
' parameter form it reaches as parentParamForm. On load it passes the licence settings to
' NastavViditelnostModulov, which stores them in Editobject and sets which module checkboxes are
' visible. It then binds the count field and fills the licence and limit fields from Editobject.
' Validation marks the modules as changed and reruns the parent's FENREVEL licence check, and the
' two buttons ask the parent to switch nodes.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class parLicFENREVEL

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.FENREVEL)
        ' Always succeeds. This page only flags the module change and runs the FENREVEL licence check.
        Return True
    End Function

    ''' <summary>
    ''' Must run before any code that reads Editobject, because this is where Editobject is
    ''' assigned; lNebinduj is copied into Nebinduj unchanged.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        aka_h = Editobject.AppFENREVELLicencia
        akyChcekApplikacie = Editobject.AppFENREVEL 'ichecka /1 ak sa jedna o konkretnu appku. ak ide o vstupny mod tak vstupna FENREVEL

        ' Each module checkbox is passed its property name and two comma-separated lists. Only the
        ' Faktury checkbox fills the first list; every other checkbox fills the second.
        nastavViditelnost(BCheckEditFENREVELModFaktury, "ModFENREVELFaktury", "0, 1, 2, 3", "")
        nastavViditelnost(BCheckEditFENREVELModIndividualCenn, "ModFENREVELIndCennik", String.Empty,  "0,2,3")
        nastavViditelnost(BCheckEditFENREVELModVyroba, "ModFENREVELVyroba", String.Empty, "0, 2, 3")
        nastavViditelnost(BCheckEditFENREVELModVyrCisla, "ModFENREVELVyrCisla", String.Empty,  "0,2,3")
        nastavViditelnost(BCheckEditZapozicky, "ModFENREVELZapozicky", String.Empty,"0,2,3")

    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The jump button gets its caption only in standard window mode; in any other mode its
        ' layout item is hidden.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then

            BSimpleButton1.Text = parentParamForm.lVidModulFENREVEL
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Called before the binding below, so Editobject already holds NastaveniaLicencie when the
        ' count, licence and limit fields read from it.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, "AppFENREVELPocet")
        BTextEditLicencia.Text = Editobject.AppFENREVELLicencia.ToString

        'nastavím defaulty ak je prázdny text z XPO
        BCalcEditLimit.Properties.ReadOnly = True
        ' A Profesional licence shows the unlimited-count text and unlocks the field. Any other
        ' type shows AppFENREVELLimit read-only.
        If Editobject.AppFENREVELLicencia = eTypLicencieFENREVEL.Individuálna Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppFENREVELLimit.ToString
        End If

        AktualizujBlokovane()
        ' Applied last, so the count field's read-only state follows LicencieReadOnly whatever the
        ' steps above set.
        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()

        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.FENREVEL, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If

    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked

        ' A click only recomputes the blocking text, so it reflects the parent's current
        ' AplikaciaData.
        AktualizujBlokovane()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        parentParamForm.PrepniNod(147)

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        parentParamForm.PrepniNod(10)

    End Sub
End Class
