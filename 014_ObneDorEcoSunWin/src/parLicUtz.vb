' Shows and edits the UTZ licence settings on one page of the parent parameter form. On load, the
' page binds the licence object from NastaveniaLicencie, sets module checkbox visibility and fills
' the limit fields. It then enforces the allowed user count for the licence type. Validation only
' flags the parent's module change and rechecks UTZ licences.
Option Compare Text

Public Class parLicUtz

    ''' <summary>
    ''' The parent parameter form is handed to the base constructor before the designer controls are
    ''' built.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this page never blocks saving; it only triggers the parent's licence
    ''' recheck with False.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, Fw.Base.eAplikaciaTyp.UTZ)
        Return True
    End Function

    ''' <summary>
    ''' Stores the flag and licence object in the base fields first, because the four
    ''' nastavViditelnost calls read aka_h and akyChcekApplikacie set here. Prehliadky and Poruchy
    ''' pass "3" as the last argument, while the other two pass an empty string.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As Data.tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = Editobject.AppUtzLicencia
        akyChcekApplikacie = Editobject.AppUtz
        nastavViditelnost(BCheckEditUtzModOrganizacie, "ModUtzOrganizacia", "0,1,2,3", "")
        nastavViditelnost(BCheckEditUtzModZariadenia, "ModUtzZariadenia", "0,1,2,3", "")
        nastavViditelnost(BCheckEditUtzModPrehliadky, "ModUtzPrehliadky", "0,1,2", "3")
        nastavViditelnost(BCheckEditUtzModPoruchy, "ModUtzPoruchy", "0,1,2", "3")
    End Sub

    ''' <summary>
    ''' NastavViditelnostModulov must run before any Editobject access below, since it assigns
    ''' Editobject.
    ''' </summary>
    Private Sub parUtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton1.Text = parentParamForm.lVidModulUTZ
        Else
            LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        NastavViditelnostModulov(False, NastaveniaLicencie)
        BTextEditDruh.Text = Editobject.AppUtzTyp.ToString
        SetParams(ComboBoxPocetPouzivatelovUTZ, Editobject, "AppUtzPocet", GetType(Data.ePocetPouzivatelovUTZ))
        BTextEditLicencia.Text = Editobject.AppUtzLicencia.ToString

        'AK JE 0 TAK NECHAŤ VŠETKO ŠEDÉ
        'AK JE -1 UKÁŽ, ŽE JE NEOBMEDZENÉ A NECHAJ TO BIELE
        BCalcEditLimit.Properties.ReadOnly = True
        ' A limit of -1 makes the field editable and shows the unlimited text. Otherwise the field
        ' stays read-only from the line above.
        If Editobject.AppUtzLimit = -1 Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppUtzLimit.ToString
        End If
        'AK JE DEMO TAK LIMIT JE NASTAVENÝ NA 1
        If Editobject.AppUtzDemo Then
            BCalcEditLimit.Properties.ReadOnly = True
            BCalcEditLimit.Text = "1"
        End If


        'AK JE -1 UKÁŽ, ŽE JE NEOBMEDZENÉ A NECHAJ TO BIELE
        If Editobject.AppUtzLimitZar = -1 Then
            BTextEditLimitZar.Properties.ReadOnly = False
            BTextEditLimitZar.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BTextEditLimitZar.Text = Editobject.AppUtzLimitZar.ToString
        End If
        'AK JE DEMO TAK LIMIT JE NASTAVENÝ NA 10
        If Editobject.AppUtzDemo Then
            BTextEditLimitZar.Properties.ReadOnly = True
            BTextEditLimitZar.Text = "10"
        End If

        'Ak je typ teréna až potom by malo byt povolené aj meniť počet používateľov
        If Editobject.AppUtzTyp = CType(0, Data.eUtzTypLicApp) Then
            ComboBoxPocetPouzivatelovUTZ.EditValue = Data.ePocetPouzivatelovUTZ._1_používateľ
            Editobject.AppUtzPocet = Data.ePocetPouzivatelovUTZ._1_používateľ
            ComboBoxPocetPouzivatelovUTZ.Enabled = False
        Else
            If ComboBoxPocetPouzivatelovUTZ.EditValue = 0 Then
                ComboBoxPocetPouzivatelovUTZ.EditValue = Data.ePocetPouzivatelovUTZ.do_10_používateľov
                Editobject.AppUtzPocet = Data.ePocetPouzivatelovUTZ.do_10_používateľov
            ElseIf ComboBoxPocetPouzivatelovUTZ.EditValue = Data.ePocetPouzivatelovUTZ._1_používateľ Then
                ComboBoxPocetPouzivatelovUTZ.EditValue = Data.ePocetPouzivatelovUTZ.do_10_používateľov
                Editobject.AppUtzPocet = Data.ePocetPouzivatelovUTZ.do_10_používateľov
            End If
        End If

        AktualizujBlokovane()

        ' Applied last, and independent of the Enabled state set above.
        ComboBoxPocetPouzivatelovUTZ.Properties.ReadOnly = LicencieReadOnly
    End Sub

    ''' <summary>
    ''' The blocking text is shown only in standard mode and cleared otherwise.
    ''' </summary>
    Private Sub AktualizujBlokovane()
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(Fw.Base.eAplikaciaTyp.UTZ, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    ''' <summary>
    ''' This button's layout item is visible only in standard mode, where Load sets its caption from
    ''' lVidModulUTZ.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(149)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        parentParamForm.PrepniNod(10)
    End Sub

End Class
