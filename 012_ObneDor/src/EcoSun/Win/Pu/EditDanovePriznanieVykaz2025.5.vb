' Sets up tab pages 13 to 18 of an edit form. Each DPPOstrana method pairs that page's editors
' with property names of the edited object through the inherited BindXpo helpers, and gives
' numeric editors a display pattern: "##0" for counts and "### ### ##0.00" for amounts. Page 13
' also fills in empty dates and a zero count, copies the payment-method enum onto two check boxes,
' and keeps the refund date in step with the refund check box. The event handlers at the end push
' pending editor values into the current item of EditCollection, either at once when the form is
' shown or deferred through BeginInvoke after a value change.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits _frmEditDetail

#Region "Záložka str. 13"

    ''' <summary>
    ''' Page 13 does more than bind. Default values are written straight into EditObjectDP after the
    ''' matching editor is bound. The payment-method check boxes are set by hand from the enum
    ''' instead of being bound.
    ''' </summary>
    Private Sub DPPOstrana13()

        ' Every page from 13 to 17 binds its own header editor to the same S01r01DIC property, so
        ' each of them edits one shared value. Page 18 binds no DIC editor.
        BindXpoTextEdit(BTs13dic, "S01r01DIC")
        BindXpoTextEdit(BTs13priezvisko, "S13Priezvisko")
        BindXpoTextEdit(BTs13meno, "S13Meno")
        BindXpoTextEdit(BTs13titul, "S13Titul")
        BindXpoTextEdit(BTs13titulZa, "S13TitulZa")
        BindXpoTextEdit(BTs13postavenie, "S13Postavenie")
        BindXpoTextEdit(BTs13ulica, "S13Ulica")
        BindXpoTextEdit(BTs13cislo, "S13Cislo")
        BindXpoTextEdit(BTs13psc, "S13PSC")
        BindXpoTextEdit(BTs13obec, "S13Obec")
        BindXpoTextEdit(BTs13stat, "S13stat")
        BindXpoTextEdit(BTs13telefon, "S13telefon")
        BindXpoTextEdit(BTs13email, "S13emailFax")
        BindXpoTextEdit(BCs13pocetPriloh, "S13pocetPriloh") : BCs13pocetPriloh.SetFormat("##0")
        ' Zero counts as "not set": each time this page is set up, a stored 0 is replaced by 5.
        ' For example, a value of 0 is loaded and written back as 5.
        If EditObjectDP.S13pocetPriloh = 0 Then EditObjectDP.S13pocetPriloh = 5
        BindXpoDateEdit(BDs13datumVyhlasenia, "S13datumVyhlasenia")
        Dim lData = DirectCast(AplikaciaData, AplikaciaDataEcosun).Rok
        ' An empty declaration date gets the current date and time. A date that is already stored
        ' is kept as it is.
        If EditObjectDP.S13datumVyhlasenia.IsEmpty Then EditObjectDP.S13datumVyhlasenia = DateTime.Now

        ' Oprávnená osoba
        BindXpoCheckEdit(BChs13ziadam17g, "S13ziadam17f")
        ' Five installments follow, each one a date and an amount. They are numbered 1 to 5 in
        ' both the editor names and the property names.
        BindXpoDateEdit(BDs13splatka1datum, "S13splatka1datum")
        BindXpoTextEdit(BCs13splatka1suma, "S13splatka1suma") : BCs13splatka1suma.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs13splatka2datum, "S13splatka2datum")
        BindXpoTextEdit(BCs13splatka2suma, "S13splatka2suma") : BCs13splatka2suma.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs13splatka3datum, "S13splatka3datum")
        BindXpoTextEdit(BCs13splatka3suma, "S13splatka3suma") : BCs13splatka3suma.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs13splatka4datum, "S13splatka4datum")
        BindXpoTextEdit(BCs13splatka4suma, "S13splatka4suma") : BCs13splatka4suma.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs13splatka5datum, "S13splatka5datum")
        BindXpoTextEdit(BCs13splatka5suma, "S13splatka5suma") : BCs13splatka5suma.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs13datumPodpis, "S13datumPodpis")
        If EditObjectDP.S13datumPodpis.IsEmpty Then
        End If

        ' Preplatok
        BindXpoCheckEdit(BChs13ziadamPreplatok, "VratitPreplatok")

        ' Spôsob platby
        If EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet Then
            ' These two check boxes are not bound. The code here only reads S13sposobPlatby and
            ' sets both boxes so that at most one is checked.
            BChs13ziadamUcet.Checked = True
            BChs13ziadamPoukazkou.Checked = False
        Else
            ' A value other than Na_účet or Poštovou_poukážkou falls through to the last branch,
            ' which leaves both boxes unchecked.
            If EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                BChs13ziadamUcet.Checked = False
                BChs13ziadamPoukazkou.Checked = True
            Else
                BChs13ziadamUcet.Checked = False
                BChs13ziadamPoukazkou.Checked = False
            End If
        End If
        BindXpoTextEdit(BTs13iban, "S13platbaIBAN")
        BindXpoDateEdit(BDs13datumstatutar, "S13datumPreplatok")
        ' This reads the check box that was bound to VratitPreplatok above. The result depends on
        ' that binding already showing the stored value. If the box is checked, an empty refund
        ' date is set to now. If it is unchecked, the refund date is cleared to Nothing, so the
        ' date only stays stored while a refund is requested.
        If BChs13ziadamPreplatok.Checked Then
            If EditObjectDP.S13datumPreplatok.IsEmpty Then EditObjectDP.S13datumPreplatok = DateTime.Now
        Else
            EditObjectDP.S13datumPreplatok = Nothing
        End If


        ' všetko naplň firmu a adresu
        EditObjectDP.VyplnFirmuAdresu(False)

    End Sub

#End Region

#Region "Záložka str. 14"

    ''' <summary>
    ''' Page 14 binds three amounts, r01 to r03. Between them it binds two text fields,
    ''' S14par13softver and S14par13cislo.
    ''' </summary>
    Private Sub DPPOstrana14()

        BindXpoTextEdit(BTs14dic, "S01r01DIC")
        BindXpoTextEdit(BCs14par13r01, "S14par13r01") : BCs14par13r01.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs14par13softver, "S14par13softver")
        BindXpoTextEdit(BCs14par13r02, "S14par13r02") : BCs14par13r02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs14par13cislo, "S14par13cislo")
        BindXpoTextEdit(BCs14par13r03, "S14par13r03") : BCs14par13r03.SetFormat("### ### ##0.00")

    End Sub

#End Region

#Region "Záložka str. 15"

    ''' <summary>
    ''' Page 15 binds a project number and a project count, then five rows r01 to r05. Each row has
    ''' a from/to date pair and two amounts, narok and odpocet. Four more amounts follow (r06 to
    ''' r09), with the goals text S15ciele placed between r06 and r07.
    ''' </summary>
    Private Sub DPPOstrana15()

        BindXpoTextEdit(BTs15dic, "S01r01DIC")
        BindXpoTextEdit(BCs15projektCislo, "S15projektCislo") : BCs15projektCislo.SetFormat("##0")
        BindXpoTextEdit(BCs15pocetProjektov, "S15pocetProjektov") : BCs15pocetProjektov.SetFormat("##0")
        BindXpoDateEdit(BDs15datumRealizacie, "S15datumRealizacie")
        BindXpoDateEdit(BDs15datumR01s01od, "S15datumr01s01Od")
        BindXpoDateEdit(BDs15datumR01s01do, "S15datumr01s01Do")
        BindXpoTextEdit(BCs15r01s02narok, "S15r01s02narok") : BCs15r01s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r01s03odpocet, "S15r01s03odpocet") : BCs15r01s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumr02s01od, "S15datumr02s01Od")
        BindXpoDateEdit(BDs15datumr02s01do, "S15datumr02s01Do")
        BindXpoTextEdit(BCs15r02s02narok, "S15r02s02narok") : BCs15r02s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r02s03odpocet, "S15r02s03odpocet") : BCs15r02s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumr03s01od, "S15datumr03s01Od")
        BindXpoDateEdit(BDs15datumr03s01do, "S15datumr03s01Do")
        BindXpoTextEdit(BCs15r03s02narok, "S15r03s02narok") : BCs15r03s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r03s03odpocet, "S15r03s03odpocet") : BCs15r03s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumr04s01od, "S15datumr04s01Od")
        BindXpoDateEdit(BDs15datumr04s01do, "S15datumr04s01Do")
        BindXpoTextEdit(BCs15r04s02narok, "S15r04s02narok") : BCs15r04s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r04s03odpocet, "S15r04s03odpocet") : BCs15r04s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumr05s01od, "S15datumr05s01Od")
        BindXpoDateEdit(BDs15datumr05s01do, "S15datumr05s01Do")
        BindXpoTextEdit(BCs15r05s02narok, "S15r05s02narok") : BCs15r05s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r05s03odpocet, "S15r05s03odpocet") : BCs15r05s03odpocet.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r06, "S15r06") : BCs15r06.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs15cieleProjektu, "S15ciele")
        BindXpoTextEdit(BCs15r07, "S15r07") : BCs15r07.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r08, "S15r08") : BCs15r08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r09, "S15r09") : BCs15r09.SetFormat("### ### ##0.00")

    End Sub

#End Region

#Region "Príloha č. 1 - str. 16 záložka"

    ''' <summary>
    ''' Page 16 binds ten rows, r01 to r10. Each row has a from/to date pair and three amounts,
    ''' columns s02 to s04, followed by two single amounts, r11 and r12. A new row means copying one
    ''' five-line block and changing both the control suffix and the property suffix.
    ''' </summary>
    Private Sub DPPOstrana16()

        BindXpoTextEdit(BTs16dic, "S01r01DIC")

        BindXpoDateEdit(BDs16datumr01s01od, "S16datumr01s01Od")
        BindXpoDateEdit(BDs16datumr01s01do, "S16datumr01s01Do")
        BindXpoTextEdit(BCs16r01s02, "S16r01s02") : BCs16r01s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s03, "S16r01s03") : BCs16r01s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s04, "S16r01s04") : BCs16r01s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr02s01od, "S16datumr02s01Od")
        BindXpoDateEdit(BDs16datumr02s01do, "S16datumr02s01Do")
        BindXpoTextEdit(BCs16r02s02, "S16r02s02") : BCs16r02s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s03, "S16r02s03") : BCs16r02s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s04, "S16r02s04") : BCs16r02s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr03s01od, "S16datumr03s01Od")
        BindXpoDateEdit(BDs16datumr03s01do, "S16datumr03s01Do")
        BindXpoTextEdit(BCs16r03s02, "S16r03s02") : BCs16r03s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s03, "S16r03s03") : BCs16r03s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s04, "S16r03s04") : BCs16r03s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr04s01od, "S16datumr04s01Od")
        BindXpoDateEdit(BDs16datumr04s01do, "S16datumr04s01Do")
        BindXpoTextEdit(BCs16r04s02, "S16r04s02") : BCs16r04s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r04s03, "S16r04s03") : BCs16r04s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r04s04, "S16r04s04") : BCs16r04s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr05s01od, "S16datumr05s01Od")
        BindXpoDateEdit(BDs16datumr05s01do, "S16datumr05s01Do")
        BindXpoTextEdit(BCs16r05s02, "S16r05s02") : BCs16r05s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r05s03, "S16r05s03") : BCs16r05s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r05s04, "S16r05s04") : BCs16r05s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr06s01od, "S16datumr06s01Od")
        BindXpoDateEdit(BDs16datumr06s01do, "S16datumr06s01Do")
        BindXpoTextEdit(BCs16r06s02, "S16r06s02") : BCs16r06s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r06s03, "S16r06s03") : BCs16r06s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r06s04, "S16r06s04") : BCs16r06s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr07s01od, "S16datumr07s01Od")
        BindXpoDateEdit(BDs16datumr07s01do, "S16datumr07s01Do")
        BindXpoTextEdit(BCs16r07s02, "S16r07s02") : BCs16r07s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s03, "S16r07s03") : BCs16r07s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s04, "S16r07s04") : BCs16r07s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr08s01od, "S16datumr08s01Od")
        BindXpoDateEdit(BDs16datumr08s01do, "S16datumr08s01Do")
        BindXpoTextEdit(BCs16r08s02, "S16r08s02") : BCs16r08s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s03, "S16r08s03") : BCs16r08s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s04, "S16r08s04") : BCs16r08s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr09s01od, "S16datumr09s01Od")
        BindXpoDateEdit(BDs16datumr09s01do, "S16datumr09s01Do")
        BindXpoTextEdit(BCs16r09s02, "S16r09s02") : BCs16r09s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s03, "S16r09s03") : BCs16r09s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s04, "S16r09s04") : BCs16r09s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr10s01od, "S16datumr10s01Od")
        BindXpoDateEdit(BDs16datumr10s01do, "S16datumr10s01Do")
        BindXpoTextEdit(BCs16r10s02, "S16r10s02") : BCs16r10s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r10s03, "S16r10s03") : BCs16r10s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r10s04, "S16r10s04") : BCs16r10s04.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs16r11, "S16r11") : BCs16r11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r12, "S16r12") : BCs16r12.SetFormat("### ### ##0.00")

    End Sub

#End Region

#Region "Príloha č. 1 - str. 17 záložka"

    ''' <summary>
    ''' Page 17's editors are named s16 and bind to S16-prefixed properties. There are three
    ''' recipient blocks, numbered 1 to 3, and each binds the same nine properties: order, amount,
    ''' ico, forma, meno, ulica, cislo, psc and obec.
    ''' </summary>
    Private Sub DPPOstrana17()

        BindXpoTextEdit(BTs17dic, "S01r01DIC")

        ' Only the order and the amount get a numeric pattern. The identifier, postcode and house
        ' number are bound as plain text.
        BindXpoTextEdit(BCs16prijimatel1poradie, "S16prijimatel1poradie") : BCs16prijimatel1poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel1suma, "S16prijimatel1Suma") : BCs16prijimatel1suma.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs16prijimatel1ico, "S16prijimatel1ico")
        BindXpoTextEdit(BTs16prijimatel1forma, "S16prijimatel1forma")
        BindXpoTextEdit(BTs16prijimatel1meno, "S16prijimatel1meno")
        BindXpoTextEdit(BTs16prijimatel1ulica, "S16prijimatel1ulica")
        BindXpoTextEdit(BTs16prijimatel1cislo, "S16prijimatel1cislo")
        BindXpoTextEdit(BTs16prijimatel1psc, "S16prijimatel1psc")
        BindXpoTextEdit(BTs16prijimatel1obec, "S16prijimatel1obec")

        BindXpoTextEdit(BCs16prijimatel2poradie, "S16prijimatel2poradie") : BCs16prijimatel2poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel2suma, "S16prijimatel2Suma") : BCs16prijimatel2suma.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs16prijimatel2ico, "S16prijimatel2ico")
        BindXpoTextEdit(BTs16prijimatel2forma, "S16prijimatel2forma")
        BindXpoTextEdit(BTs16prijimatel2meno, "S16prijimatel2meno")
        BindXpoTextEdit(BTs16prijimatel2ulica, "S16prijimatel2ulica")
        BindXpoTextEdit(BTs16prijimatel2cislo, "S16prijimatel2cislo")
        BindXpoTextEdit(BTs16prijimatel2psc, "S16prijimatel2psc")
        BindXpoTextEdit(BTs16prijimatel2obec, "S16prijimatel2obec")

        BindXpoTextEdit(BCs16prijimatel3poradie, "S16prijimatel3poradie") : BCs16prijimatel3poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel3suma, "S16prijimatel3Suma") : BCs16prijimatel3suma.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs16prijimatel3ico, "S16prijimatel3ico")
        BindXpoTextEdit(BTs16prijimatel3forma, "S16prijimatel3forma")
        BindXpoTextEdit(BTs16prijimatel3meno, "S16prijimatel3meno")
        BindXpoTextEdit(BTs16prijimatel3ulica, "S16prijimatel3ulica")
        BindXpoTextEdit(BTs16prijimatel3cislo, "S16prijimatel3cislo")
        BindXpoTextEdit(BTs16prijimatel3psc, "S16prijimatel3psc")
        BindXpoTextEdit(BTs16prijimatel3obec, "S16prijimatel3obec")

    End Sub

#End Region

#Region "Príloha č. 4 - str. 18 záložka"

    ''' <summary>
    ''' Page 18 binds five rows, r1 to r5. Each row has from/to dates and two amounts, s2 and s3,
    ''' followed by three single amounts, r6 to r8. Unlike pages 13 to 17, it binds no DIC editor.
    ''' </summary>
    Private Sub DPPOstrana18()

        BindXpoDateEdit(BDs18r1Od, "S18r1Od")
        BindXpoDateEdit(BDs18r1Do, "S18r1Do")
        BindXpoTextEdit(BCs18r1s2, "S18r1s2") : BCs18r1s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r1s3, "S18r1s3") : BCs18r1s3.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs18r2Od, "S18r2Od")
        BindXpoDateEdit(BDs18r2Do, "S18r2Do")
        BindXpoTextEdit(BCs18r2s2, "S18r2s2") : BCs18r2s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r2s3, "S18r2s3") : BCs18r2s3.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs18r3Od, "S18r3Od")
        BindXpoDateEdit(BDs18r3Do, "S18r3Do")
        BindXpoTextEdit(BCs18r3s2, "S18r3s2") : BCs18r3s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r3s3, "S18r3s3") : BCs18r3s3.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs18r4Od, "S18r4Od")
        BindXpoDateEdit(BDs18r4Do, "S18r4Do")
        BindXpoTextEdit(BCs18r4s2, "S18r4s2") : BCs18r4s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r4s3, "S18r4s3") : BCs18r4s3.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs18r5Od, "S18r5Od")
        BindXpoDateEdit(BDs18r5Do, "S18r5Do")
        BindXpoTextEdit(BCs18r5s2, "S18r5s2") : BCs18r5s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r5s3, "S18r5s3") : BCs18r5s3.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r6, "S18r6") : BCs18r6.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r7, "S18r7") : BCs18r7.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r8, "S18r8") : BCs18r8.SetFormat("### ### ##0.00")

    End Sub

#End Region

    ''' <summary>
    ''' This commits the values the bound editors still hold into the current item of
    ''' EditCollection, using the WinForms binding manager for that list. Its only statement is this
    ''' commit.
    ''' </summary>
    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Runs once, when the form is first shown. It commits any pending editor values right away.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEnableDisable()
        If EditMod = EditMod.NoInicialized Then Return
    End Sub

    ''' <summary>
    ''' No Handles clause appears here, so the handler must be attached elsewhere. BeginInvoke
    ''' queues SetEnableDisable on the form's message loop. The commit therefore runs only after
    ''' this value-change event has finished, when the editor's new value is in place.
    ''' </summary>
    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    ''' <summary>
    ''' This handler also has no Handles clause. It passes the change on to NastavPopis.
    ''' </summary>
    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
    End Sub

    Private Sub NastavPopis()

    End Sub

End Class
End Namespace
