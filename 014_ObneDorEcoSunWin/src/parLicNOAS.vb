''' <summary>
''' A licence settings panel for the FENREVEL application that fills itself from the licence object
''' supplied by the parent parameter form. On load it sets the module check boxes' visibility and
''' enabled state, binds the count editor, and fills the limit editor according to the licence
''' flags. Validation tells the parent form that modules changed and runs its licence check, always
''' returning True. The basic and extended production check boxes are linked: each change in either
''' box defers NastavVyrobu, which keeps the basic box checked and locked while the extended one is
''' checked.
''' </summary>
Public Class parLicNOAS
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so validation never blocks; its effect is to flag modules as changed
    ''' and run the parent's licence check with False as first argument.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Me.parentParamForm.ZmenaModulov = True
        Me.parentParamForm.PreverLicencie(False, Fw.Base.eAplikaciaTyp.eAplikaciaFENREVEL)
        Return True
    End Function

    Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As Data.tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        ' Both fields are filled from the object just passed in before any nastavViditelnost call
        ' below runs.
        aka_h = Editobject.AppFENREVELLicencia
        akyChcekApplikacie = Editobject.AppFENREVEL

        nastavViditelnost(BCheckEditFENREVELModVarianty, "ModFENREVELVarianty", "", "0,2,3")
        nastavViditelnost(BCheckEditFENREVELModSarze, "ModFENREVELSarze", "", "0,2,3")
        nastavViditelnost(BCheckEditZapozicky, "ModFENREVELZapozicky", "", "0,2,3")
        nastavViditelnost(BCheckEditPrepravy, "ModFENREVELPrepravy", "", "0,2,3")
        nastavViditelnost(BCheckEditDORRATIX, "ModOASMODO", "", "0,2,3")
        nastavViditelnost(BCheckEditViacSkladPozicie, "ModFENREVELViacSkladPozicie", "", "0,2,3")
        nastavViditelnost(BCheckEditRozvozy, "ModFENREVELRozvozy", "", "0,2,3")
        nastavViditelnost(BCheckEditParametre, "ModFENREVELParametre", "", "0,2,3")
        nastavViditelnost(BCheckEditFENREVELModVyroba, "ModFENREVELVyroba", "", "0, 2, 3")
        nastavViditelnost(BCheckEditFENREVELModVyrobaRozsirena, "ModFenrevelVyrobaRozsirena", "", "0,2,3")
        nastavViditelnost(BCheckEditTrvaleOBJ, "ModFenrevelTrvaleOBJ", "", "0,2,3")

        nastavViditelnost(BCheckEditVytazovanie, "ModFenrevelImportDocuX", "", "0,2,3")

        nastavViditelnost(BCheckEditBRILETOR, "ModFenrevelBRILETOR", "", "0,2,3")

        ' In Mini mode each module box listed here is disabled after its visibility was set,
        ' including the invoice box, which gets no nastavViditelnost call here.
        If Fw.Base.Licencie.Mini Then
            BCheckEditFENREVELModFaktury.Enabled = False
            BCheckEditFENREVELModVarianty.Enabled = False
            BCheckEditFENREVELModVyroba.Enabled = False
            BCheckEditFENREVELModSarze.Enabled = False
            BCheckEditZapozicky.Enabled = False
            BCheckEditPrepravy.Enabled = False
            BCheckEditDORRATIX.Enabled = False
            BCheckEditViacSkladPozicie.Enabled = False
            BCheckEditRozvozy.Enabled = False
            BCheckEditParametre.Enabled = False
            BCheckEditFENREVELModVyrobaRozsirena.Enabled = False
            BCheckEditTrvaleOBJ.Enabled = False
            BCheckEditVytazovanie.Enabled = False
            BCheckEditBRILETOR.Enabled = False
        End If

        ' Applies the production pair rule last, after the visibility and Mini settings above.
        NastavVyrobu()
    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Outside standard mode the button's text is left alone and LayoutControlItem15 is hidden
        ' instead.
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton1.Text = Me.parentParamForm.lVidModulFENREVEL
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Sets Editobject from NastaveniaLicencie, which the binding on the next line needs.
        NastavViditelnostModulov(False, Me.NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditPocet, "AppFENREVELPocet")

        ' The limit starts read-only; only the Individuálna branch below unlocks it.
        BCalcEditLimit.Properties.ReadOnly = True

        ' With Nove24 the limit shows a fixed resource text, replaced by 1000 in Mini mode; the
        ' licence type is not consulted.
        If Fw.Base.Licencie.Nove24 Then
            BCalcEditLimit.Text = My.Resources.NastaveniaparLicNOASNeobmedzenyPocet

            If Fw.Base.Licencie.Mini Then
                BCalcEditLimit.Text = "1000"
            End If
        Else
            ' Only this licence type makes the limit editable; any other type shows AppFENREVELLimit as
            ' text.
            If Me.Editobject.AppFENREVELLicencia = Data.eTypLicencieFENREVEL.Individuálna Then
                BCalcEditLimit.Properties.ReadOnly = False
                BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
            Else
                BCalcEditLimit.Text = Me.Editobject.AppFENREVELLimit.ToString()
            End If
        End If

        AktualizujBlokovane()

        ' Runs after the binding so the count's read-only state follows LicencieReadOnly whatever
        ' the licence branch did.
        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(Fw.Base.eAplikaciaTyp.eAplikaciaFENREVEL, Me.parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Clicking the link only recomputes its own text, so the blocking state shown can be refreshed
    ''' without reopening the panel.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(147)
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub

    Private Sub chkFENREVELModulyVyrobaRozsirena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFENREVELModVyrobaRozsirena.CheckedChanged
        ' BeginInvoke defers NastavVyrobu until this CheckedChanged handler has returned, so the
        ' other box is changed outside the event that triggered it.
        Me.BeginInvoke(New InvokeChbChange(AddressOf NastavVyrobu))
    End Sub

    Private Sub chkFENREVELModulyVyroba_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFENREVELModVyroba.CheckedChanged
        Me.BeginInvoke(New InvokeChbChange(AddressOf NastavVyrobu))
    End Sub

    Delegate Sub InvokeChbChange()

    Private Sub NastavVyrobu()

        ' Commits pending control edits to the NastaveniaGlobal binding before the check boxes are
        ' read and changed.
        Me.BindingContext(NastaveniaGlobal).EndCurrentEdit()

        ' Example: checking the extended box sets the basic box to checked and disabled;
        ' unchecking it re-enables the basic box but leaves it checked.
        If Me.BCheckEditFENREVELModVyrobaRozsirena.Checked Then
            Me.BCheckEditFENREVELModVyroba.Checked = True
            Me.BCheckEditFENREVELModVyroba.Enabled = False
        Else
            Me.BCheckEditFENREVELModVyroba.Enabled = True
        End If
    End Sub
End Class
