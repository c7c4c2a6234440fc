' Runs a setup wizard that a loaded form skips when a stored global settings record already has
' its Wizard flag set; otherwise the user picks modules, a package and a user type, and enters
' organization data. Checkbox handlers keep a running count of chosen modules that gates page 3,
' and the text fields gate page 4. Finishing writes the settings and licence records through
' separate units of work and reloads licences. The lClosing flag is shared by the load, save and
' closing paths so that only an unfinished wizard asks for confirmation before quitting the
' application.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class VTZWizardForm

    Dim lAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Net number of checked boxes among the nine handled by draha_Click; page 3 allows Next only
    ''' while it is above zero.
    ''' </summary>
    Dim lViditelnostModulovNastavena As Integer = 0
    ''' <summary>
    ''' When True, ClosingWizard lets the form close without asking.
    ''' </summary>
    Dim lClosing As Boolean = False

    Public Sub New(in_AplikaciaData As AplikaciaData)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        lAplikaciaData = in_AplikaciaData
        ' Pridajte všetky inicializácie po volaní funkcie InitializeComponent().
    End Sub
    Private Sub PageLoad() Handles Me.Load
        Dim loXPCollectionSun = New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(New UnitOfWorkEcoSun(lAplikaciaData), True)


        ' Closes only when a settings record exists with Wizard = True. An empty collection or
        ' Wizard = False keeps the wizard open.
        If (loXPCollectionSun.Count = 0 Or (loXPCollectionSun.Count > 0 AndAlso loXPCollectionSun(0).Wizard = False)) = False Then

            ' Set before Close so the FormClosing handler does not show the confirmation prompt.
            lClosing = True
            Me.Close()
        End If

        loXPCollectionSun.Dispose()
    End Sub

    Private Sub Balik1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Balik1.SelectedIndexChanged

        NastavBalik(Balik1.SelectedIndex = 1)

    End Sub

    Private Sub NastavBalik(in_value As Boolean)

        ' Any package other than index 1 clears these four options before disabling them, so they
        ' cannot be saved as checked.
        If in_value = False Then
            If merania.Checked Then merania.Checked = False
            If nedostatky.Checked Then nedostatky.Checked = False
            If reviznespravy.Checked Then reviznespravy.Checked = False
            If skolenia.Checked Then skolenia.Checked = False
        End If

        WizardControl1.Pages.Item(3).AllowNext = lViditelnostModulovNastavena > 0

        merania.Enabled = in_value
        nedostatky.Enabled = in_value
        reviznespravy.Enabled = in_value
        skolenia.Enabled = in_value

    End Sub

    Private Sub UlozNastavenie()

        Dim loNastaveniaEcoSun As tNastaveniaEcoSunGlobal
        Dim loNastaveniaEcoSunCollection = New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(New UnitOfWorkEcoSun(lAplikaciaData), True)
        If loNastaveniaEcoSunCollection.Count > 0 Then
            loNastaveniaEcoSun = loNastaveniaEcoSunCollection(0)
        Else
            loNastaveniaEcoSun = New tNastaveniaEcoSunGlobal(New UnitOfWorkEcoSun(lAplikaciaData))
        End If

        ' Marks the wizard as done, so PageLoad closes the form on later loads.
        loNastaveniaEcoSun.Wizard = True
        If IsNothing(loNastaveniaEcoSun.VlastnaOrganizacia) Then
            ' Created in the settings record's own session so it can be assigned to
            ' VlastnaOrganizacia.
            Dim loOrganizacia = New tOrganizacia(CType(loNastaveniaEcoSun.Session, UnitOfWorkEcoSun))
            loOrganizacia.Nazov = nazov.Text
            loOrganizacia.ICO = ico.Text
            loOrganizacia.IdOrganizacie = ico.Text
            loOrganizacia.SaveAndCommit()
            loNastaveniaEcoSun.VlastnaOrganizacia = loOrganizacia
        Else
            loNastaveniaEcoSun.VlastnaOrganizacia.Nazov = nazov.Text
            loNastaveniaEcoSun.VlastnaOrganizacia.ICO = ico.Text
            loNastaveniaEcoSun.VlastnaOrganizacia.IdOrganizacie = ico.Text
        End If

        loNastaveniaEcoSun.VtzModulyDraha = draha.Checked
        loNastaveniaEcoSun.VtzModulyElektrickeZariadenia = elektrickezariadenia.Checked
        loNastaveniaEcoSun.VtzModulyMerania = merania.Checked
        loNastaveniaEcoSun.VtzModulyNastenneHydranty = nastennehydranty.Checked
        loNastaveniaEcoSun.VtzModulyNedostatky = nedostatky.Checked
        loNastaveniaEcoSun.VtzModulyNezaradeneZariadenia = nezaradenezariadenia.Checked
        loNastaveniaEcoSun.VtzModulyPHP = php.Checked
        loNastaveniaEcoSun.VtzModulyPlynoveZariadenia = plynovezariadenia.Checked
        loNastaveniaEcoSun.VtzModulyPoruchy = poruchy.Checked
        loNastaveniaEcoSun.VtzModulyPoziarneUzavery = poziarneuzavery.Checked
        loNastaveniaEcoSun.VtzModulyPrehliadky = prehliadky.Checked
        loNastaveniaEcoSun.VtzModulyRevizneSpravy = reviznespravy.Checked
        loNastaveniaEcoSun.VtzModulySkolenia = skolenia.Checked
        loNastaveniaEcoSun.VtzModulyTlakoveZariadenia = tlakovezariadenia.Checked
        loNastaveniaEcoSun.VtzModulyVykazyPrac = vykazyprac.Checked
        loNastaveniaEcoSun.VtzModulyZdvihacieZariadenia = zdvihaciezariadenia.Checked


        loNastaveniaEcoSun.SaveAndCommit()

        Dim loLicencieCollection = New XPCollectionSun(Of tLicencie)(New UnitOfWorkEcoSun(lAplikaciaData), True)
        Dim loLicencie As tLicencie
        If loLicencieCollection.Count > 0 Then
            loLicencie = loLicencieCollection(0)
        Else
            loLicencie = New tLicencie(New UnitOfWorkEcoSun(lAplikaciaData))
        End If

        ' Casts the list position straight to the enum, so the item order in Pouzivatel must match
        ' the enum's order.
        loLicencie.AppVtzTyp = CType(Pouzivatel.SelectedIndex, eVtzTypLicApp)

        ' Offset by one: list index 0 is stored as enum value 1, index 1 as 2.
        loLicencie.AppVtzLicencia = CType(Balik1.SelectedIndex + 1, eTypLicencieVTZ)
        loLicencie.AppVtzDemo = True
        loLicencie.AppVtzLimit = -1
        loLicencie.AppVtzLimitZar = -1
        loLicencie.ModVtzOrganizacia = True
        loLicencie.ModVtzZariadenia = True
        loLicencie.AppVtz = True
        If loLicencie.AppVtz Then
            If loLicencie.AppVtzTyp = eVtzTypLicApp.DohladOprava Then
                lAplikaciaData.ApplyUserPremissions = False
            End If
        End If

        ' Any of AppCrm, AppEsc or AppPam being set turns ApplyUserPremissions back on, even after
        ' the DohladOprava case turned it off.
        If (loLicencie.AppCrm = False And loLicencie.AppEsc = False And loLicencie.AppPam = False) = False Then
            lAplikaciaData.ApplyUserPremissions = True
        End If

        loLicencie.SaveAndCommit()

        loNastaveniaEcoSunCollection.Dispose()
        loLicencie = Nothing
        loNastaveniaEcoSun = Nothing

        ' Called after the commit, so the reload sees the licence just saved.
        lAplikaciaData.LicencieReload()

        ' Lets the form close after Finish without the cancel prompt.
        lClosing = True

    End Sub

    Private Sub WizardControl1_Click(sender As Object, e As EventArgs) Handles WizardControl1.FinishClick


        UlozNastavenie()

    End Sub

    Private Sub draha_Click(sender As Object, e As EventArgs) Handles draha.Click, elektrickezariadenia.Click, php.Click, plynovezariadenia.Click, tlakovezariadenia.Click, zdvihaciezariadenia.Click, nastennehydranty.Click, poziarneuzavery.Click, nezaradenezariadenia.Click
        ' A click on a box that is still unchecked counts as a new selection. For example,
        ' checking two boxes and then unchecking one leaves the count at 1, so Next stays allowed.
        If DirectCast(sender, bCheckEdit).Checked = False Then
            lViditelnostModulovNastavena += 1
        Else
            lViditelnostModulovNastavena -= 1
        End If

        WizardControl1.Pages.Item(3).AllowNext = lViditelnostModulovNastavena > 0
    End Sub

    Private Sub ico_EnabledChanged(sender As Object, e As EventArgs) Handles ico.TextChanged, nazov.TextChanged
        ' Both ico and nazov must be non-empty before page 4 allows Next.
        WizardControl1.Pages.Item(4).AllowNext = Not String.IsNullOrEmpty(ico.Text) And Not String.IsNullOrEmpty(nazov.Text)
    End Sub

    Private Sub wizardControl1_CancelClick(sender As Object, e As ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick

        Call ClosingWizard(e)

    End Sub

    Private Sub VTZWizardForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Call ClosingWizard(e)

    End Sub

    ''' <summary>
    ''' e is late-bound, so the same code sets Cancel for both the wizard's CancelEventArgs and the
    ''' form's FormClosingEventArgs.
    ''' </summary>
    Private Sub ClosingWizard(e As Object)

        If lClosing = False Then
            Dim result As DialogResult = MessageBox.Show("Ak nedokončíte sprievodcu, zadané údaje sa nezapíšu do databázy a aplikácia nebude môcť pokračovať. Chcete aj napriek tomu zrušiť sprievodcu?",
                "Upozornenie",
                MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                ' Set before Application.Exit so the FormClosing raised by the exit does not ask a
                ' second time.
                lClosing = True
                e.Cancel = False
                Application.Exit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps merania and nedostatky matching reviznespravy whenever it is checked or unchecked.
    ''' </summary>
    Private Sub reviznespravy_CheckedChanged(sender As Object, e As EventArgs) Handles reviznespravy.CheckedChanged
        merania.Checked = reviznespravy.Checked
        nedostatky.Checked = reviznespravy.Checked
    End Sub
End Class
