' Binds the editors of the DPPOstrana13 to DPPOstrana17 pages of the tax-return form to properties
' of EditObjectDP, applies number formats and fills a few defaults, and handles the form's show,
' save, close, tab and menu events. Each DPPOstrana method pairs an editor with a property name
' through the BindXpoTextEdit, BindXpoDateEdit and BindXpoCheckEdit helpers, then calls SetFormat
' on numeric editors. The payment-method choice works differently: two check boxes are set from
' S13sposobPlatby when page 13 is prepared and written back in the BeforeEditObjectSave handler,
' so both places must change together. Several value-changed handlers queue SetEnableDisable with
' BeginInvoke, which commits pending editor input to the current item of EditCollection.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet

Namespace EcoSun.Win.Pu

    Partial Public Class EditDanovePriznanieVykaz2024
        Inherits _frmEditDetail

#Region "DPPO"
        ''' <summary>
        ''' Besides plain bindings, this method fills three defaults in EditObjectDP (attachment
        ''' count, declaration date, refund date) and sets the payment check boxes by hand from
        ''' S13sposobPlatby. It then calls VyplnFirmuAdresu(False). The defaults are written to the
        ''' object after the editors are bound.
        ''' </summary>
        Private Sub DPPOstrana13()
            ' The DIC editor is bound by a literal property name rather than NameOf, so the
            ' compiler does not check it. Every DPPOstrana method binds its own DIC editor to this
            ' same S01r01DIC property, so renaming the property means updating all five strings.
            BindXpoTextEdit(Me.BTs13dic, "S01r01DIC")
            BindXpoTextEdit(Me.BTs13priezvisko, NameOf(tDanovePriznanieVykazBase.S13Priezvisko))
            BindXpoTextEdit(Me.BTs13meno, NameOf(tDanovePriznanieVykazBase.S13Meno))
            BindXpoTextEdit(Me.BTs13titul, NameOf(tDanovePriznanieVykazBase.S13Titul))
            BindXpoTextEdit(Me.BTs13titulZa, NameOf(tDanovePriznanieVykazBase.S13TitulZa))
            BindXpoTextEdit(Me.BTs13postavenie, NameOf(tDanovePriznanieVykazBase.S13Postavenie))
            BindXpoTextEdit(Me.BTs13ulica, NameOf(tDanovePriznanieVykazBase.S13Ulica))
            BindXpoTextEdit(Me.BTs13cislo, NameOf(tDanovePriznanieVykazBase.S13Cislo))
            BindXpoTextEdit(Me.BTs13psc, NameOf(tDanovePriznanieVykazBase.S13PSC))
            BindXpoTextEdit(Me.BTs13obec, NameOf(tDanovePriznanieVykazBase.S13Obec))
            BindXpoTextEdit(Me.BTs13stat, NameOf(tDanovePriznanieVykazBase.S13stat))
            BindXpoTextEdit(Me.BTs13telefon, NameOf(tDanovePriznanieVykazBase.S13telefon))
            BindXpoTextEdit(Me.BTs13email, NameOf(tDanovePriznanieVykazBase.S13emailFax))
            BindXpoTextEdit(Me.BCs13pocetPriloh, NameOf(tDanovePriznanieVykazBase.S13pocetPriloh))
            ' The pattern ##0 shows a whole number with at least one digit, so a count of 0
            ' appears as 0 rather than blank.
            BCs13pocetPriloh.SetFormat("##0")
            ' A stored attachment count of 0 is replaced by 4 every time this method runs, so a
            ' zero count does not survive preparing the page again.
            If EditObjectDP.S13pocetPriloh = 0 Then EditObjectDP.S13pocetPriloh = 4
            BindXpoDateEdit(Me.BDs13datumVyhlasenia, NameOf(tDanovePriznanieVykazBase.S13datumVyhlasenia))
            Dim rok As String = AplikaciaData.Rok()
            ' An empty declaration date defaults to Date.Now, which includes the current time of
            ' day; an existing date is kept as it is.
            If EditObjectDP.S13datumVyhlasenia.IsEmpty() Then EditObjectDP.S13datumVyhlasenia = Date.Now
            BindXpoCheckEdit(Me.BChs13ziadam17g, NameOf(tDanovePriznanieVykazBase.S13ziadam17f))
            ' Instalments 1 to 5 follow one pattern: a date editor and an amount editor per
            ' instalment, bound to S13splatkaNdatum and S13splatkaNsuma with N from 1 to 5.
            BindXpoDateEdit(Me.BDs13splatka1datum, NameOf(tDanovePriznanieVykazBase.S13splatka1datum))
            BindXpoTextEdit(Me.BCs13splatka1suma, NameOf(tDanovePriznanieVykazBase.S13splatka1suma))
            ' The amount pattern groups integer digits in threes separated by spaces and keeps two
            ' decimals, so 1234567.5 is shown as 1 234 567.50. The same pattern is used for every
            ' money field in this file.
            BCs13splatka1suma.SetFormat("### ### ##0.00")



            BindXpoDateEdit(Me.BDs13splatka2datum, NameOf(tDanovePriznanieVykazBase.S13splatka2datum))
            BindXpoTextEdit(Me.BCs13splatka2suma, NameOf(tDanovePriznanieVykazBase.S13splatka2suma))
            BCs13splatka2suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs13splatka3datum, NameOf(tDanovePriznanieVykazBase.S13splatka3datum))
            BindXpoTextEdit(Me.BCs13splatka3suma, NameOf(tDanovePriznanieVykazBase.S13splatka3suma))
            BCs13splatka3suma.SetFormat("### ### ##0.00")



            BindXpoDateEdit(Me.BDs13splatka4datum, NameOf(tDanovePriznanieVykazBase.S13splatka4datum))
            BindXpoTextEdit(Me.BCs13splatka4suma, NameOf(tDanovePriznanieVykazBase.S13splatka4suma))
            BCs13splatka4suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs13splatka5datum, NameOf(tDanovePriznanieVykazBase.S13splatka5datum))
            BindXpoTextEdit(Me.BCs13splatka5suma, NameOf(tDanovePriznanieVykazBase.S13splatka5suma))
            BCs13splatka5suma.SetFormat("### ### ##0.00")
            BindXpoDateEdit(Me.BDs13datumPodpis, NameOf(tDanovePriznanieVykazBase.S13datumPodpis))
            If EditObjectDP.S13datumPodpis.IsEmpty() Then
            End If
            ' The refund check box is bound to VratitPreplatok. Its state is read further down to
            ' decide the refund date.
            BindXpoCheckEdit(Me.BChs13ziadamPreplatok, NameOf(tDanovePriznanieVykazBase.VratitPreplatok))
            ' The two payment check boxes are not bound, so they are set here from S13sposobPlatby
            ' and at most one ends up checked. Na_účet checks the account box, Poštovou_poukážkou
            ' checks the postal-order box, and any other value, such as Nič, clears both. The
            ' reverse mapping is in EditUctZav_BeforeEditObjectSave.
            If EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet Then
                Me.BChs13ziadamUcet.Checked = True
                Me.BChs13ziadamPoukazkou.Checked = False
            ElseIf EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                Me.BChs13ziadamUcet.Checked = False
                Me.BChs13ziadamPoukazkou.Checked = True
            Else
                Me.BChs13ziadamUcet.Checked = False
                Me.BChs13ziadamPoukazkou.Checked = False
            End If
            BindXpoTextEdit(Me.BTs13iban, NameOf(tDanovePriznanieVykazBase.S13platbaIBAN))
            BindXpoDateEdit(Me.BDs13datumstatutar, NameOf(tDanovePriznanieVykazBase.S13datumPreplatok))
            ' The refund date follows the refund check box as it stands at this point. When it is
            ' checked, an empty date becomes Date.Now and an existing date is kept. When it is
            ' unchecked, the stored date is reset to Date.MinValue, discarding any earlier value.
            If BChs13ziadamPreplatok.Checked = True Then
                If EditObjectDP.S13datumPreplatok.IsEmpty() Then EditObjectDP.S13datumPreplatok = Date.Now
            Else
                EditObjectDP.S13datumPreplatok = Date.MinValue
            End If
            ' Here the flag is False. The menu command BarButtonItemNapocetVlOrg passes True, and
            ' only after the user confirms the warning that hand-entered data will be overwritten.
            EditObjectDP.VyplnFirmuAdresu(False)

        End Sub
        ''' <summary>
        ''' Page 14 binds three amount rows of the par13 section and two text fields between them;
        ''' no defaults are filled here.
        ''' </summary>
        Private Sub DPPOstrana14()
            BindXpoTextEdit(Me.BTs14dic, "S01r01DIC")
            BindXpoTextEdit(Me.BCs14par13r01, NameOf(tDanovePriznanieVykazBase.S14par13r01))
            BCs14par13r01.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs14par13softver, NameOf(tDanovePriznanieVykazBase.S14par13softver))
            BindXpoTextEdit(Me.BCs14par13r02, NameOf(tDanovePriznanieVykazBase.S14par13r02))
            BCs14par13r02.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs14par13cislo, NameOf(tDanovePriznanieVykazBase.S14par13cislo))
            BindXpoTextEdit(Me.BCs14par13r03, NameOf(tDanovePriznanieVykazBase.S14par13r03))
            BCs14par13r03.SetFormat("### ### ##0.00")


        End Sub

        ''' <summary>
        ''' Page 15 binds a project number and a project count as whole numbers, and a realization
        ''' date. It then binds five rows r01 to r05, each with a from date, a to date, a narok
        ''' amount and an odpocet amount, followed by the amounts r06 to r09 and the ciele text.
        ''' Only bindings and formats are set; nothing is computed here.
        ''' </summary>
        Private Sub DPPOstrana15()
            BindXpoTextEdit(Me.BTs15dic, "S01r01DIC")
            BindXpoTextEdit(Me.BCs15projektCislo, NameOf(tDanovePriznanieVykazBase.S15projektCislo))
            BCs15projektCislo.SetFormat("##0")
            BindXpoTextEdit(Me.BCs15pocetProjektov, NameOf(tDanovePriznanieVykazBase.S15pocetProjektov))
            BCs15pocetProjektov.SetFormat("##0")
            BindXpoDateEdit(Me.BDs15datumRealizacie, NameOf(tDanovePriznanieVykazBase.S15datumRealizacie))
            BindXpoDateEdit(Me.BDs15datumR01s01od, NameOf(tDanovePriznanieVykazBase.S15datumr01s01Od))
            BindXpoDateEdit(Me.BDs15datumR01s01do, NameOf(tDanovePriznanieVykazBase.S15datumr01s01Do))
            BindXpoTextEdit(Me.BCs15r01s02narok, NameOf(tDanovePriznanieVykazBase.S15r01s02narok))
            BCs15r01s02narok.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs15r01s03odpocet, NameOf(tDanovePriznanieVykazBase.S15r01s03odpocet))
            BCs15r01s03odpocet.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs15datumr02s01od, NameOf(tDanovePriznanieVykazBase.S15datumr02s01Od))
            BindXpoDateEdit(Me.BDs15datumr02s01do, NameOf(tDanovePriznanieVykazBase.S15datumr02s01Do))
            BindXpoTextEdit(Me.BCs15r02s02narok, NameOf(tDanovePriznanieVykazBase.S15r02s02narok))
            BCs15r02s02narok.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs15r02s03odpocet, NameOf(tDanovePriznanieVykazBase.S15r02s03odpocet))
            BCs15r02s03odpocet.SetFormat("### ### ##0.00")


            BindXpoDateEdit(Me.BDs15datumR03s01od, NameOf(tDanovePriznanieVykazBase.S15datumr03s01Od))
            BindXpoDateEdit(Me.BDs15datumR03s01do, NameOf(tDanovePriznanieVykazBase.S15datumr03s01Do))
            BindXpoTextEdit(Me.BCs15r03s02narok, NameOf(tDanovePriznanieVykazBase.S15r03s02narok))
            BCs15r03s02narok.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs15r03s03odpocet, NameOf(tDanovePriznanieVykazBase.S15r03s03odpocet))
            BCs15r03s03odpocet.SetFormat("### ### ##0.00")


            ' From row r04 on, the editor names switch to an upper-case R while the property names
            ' stay lower case. Match editors to rows by the property name when changing them.
            BindXpoDateEdit(Me.BDs15datumR04s01od, NameOf(tDanovePriznanieVykazBase.S15datumr04s01Od))
            BindXpoDateEdit(Me.BDs15datumR04s01do, NameOf(tDanovePriznanieVykazBase.S15datumr04s01Do))
            BindXpoTextEdit(Me.BCs15R04s02narok, NameOf(tDanovePriznanieVykazBase.S15r04s02narok))
            BCs15R04s02narok.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs15R04s03odpocet, NameOf(tDanovePriznanieVykazBase.S15r04s03odpocet))
            BCs15R04s03odpocet.SetFormat("### ### ##0.00")



            BindXpoDateEdit(Me.BDs15datumR05s01od, NameOf(tDanovePriznanieVykazBase.S15datumr05s01Od))
            BindXpoDateEdit(Me.BDs15datumR05s01do, NameOf(tDanovePriznanieVykazBase.S15datumr05s01Do))
            BindXpoTextEdit(Me.BCs15R05s02narok, NameOf(tDanovePriznanieVykazBase.S15r05s02narok))
            BCs15R05s02narok.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs15R05s03odpocet, NameOf(tDanovePriznanieVykazBase.S15r05s03odpocet))
            BCs15R05s03odpocet.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs15R06, NameOf(tDanovePriznanieVykazBase.S15r06))
            BCs15R06.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs15cieleProjektu, NameOf(tDanovePriznanieVykazBase.S15ciele))


            BindXpoTextEdit(Me.BCs15R07, NameOf(tDanovePriznanieVykazBase.S15r07))
            BCs15R07.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs15R08, NameOf(tDanovePriznanieVykazBase.S15r08))
            BCs15R08.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs15R09, NameOf(tDanovePriznanieVykazBase.S15r09))
            BCs15R09.SetFormat("### ### ##0.00")
        End Sub
        ''' <summary>
        ''' Page 16 binds ten rows r01 to r10, each with a from date, a to date and three amounts
        ''' s02, s03 and s04, followed by the amounts r11 and r12. Every row uses the same naming
        ''' pattern, BDs16datumrNNs01od/do for dates and BCs16rNNs0M for amounts, so an added row
        ''' needs editors and properties named the same way.
        ''' </summary>
        Private Sub DPPOstrana16()
            BindXpoTextEdit(Me.BTs16dic, "S01r01DIC")
            BindXpoDateEdit(Me.BDs16datumr01s01od, NameOf(tDanovePriznanieVykazBase.S16datumr01s01Od))
            BindXpoDateEdit(Me.BDs16datumr01s01do, NameOf(tDanovePriznanieVykazBase.S16datumr01s01Do))
            BindXpoTextEdit(Me.BCs16r01s02, NameOf(tDanovePriznanieVykazBase.S16r01s02))
            BCs16r01s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r01s03, NameOf(tDanovePriznanieVykazBase.S16r01s03))
            BCs16r01s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r01s04, NameOf(tDanovePriznanieVykazBase.S16r01s04))
            BCs16r01s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr02s01od, NameOf(tDanovePriznanieVykazBase.S16datumr02s01Od))
            BindXpoDateEdit(Me.BDs16datumr02s01do, NameOf(tDanovePriznanieVykazBase.S16datumr02s01Do))
            BindXpoTextEdit(Me.BCs16r02s02, NameOf(tDanovePriznanieVykazBase.S16r02s02))
            BCs16r02s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r02s03, NameOf(tDanovePriznanieVykazBase.S16r02s03))
            BCs16r02s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r02s04, NameOf(tDanovePriznanieVykazBase.S16r02s04))
            BCs16r02s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr03s01od, NameOf(tDanovePriznanieVykazBase.S16datumr03s01Od))
            BindXpoDateEdit(Me.BDs16datumr03s01do, NameOf(tDanovePriznanieVykazBase.S16datumr03s01Do))
            BindXpoTextEdit(Me.BCs16r03s02, NameOf(tDanovePriznanieVykazBase.S16r03s02))
            BCs16r03s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r03s03, NameOf(tDanovePriznanieVykazBase.S16r03s03))
            BCs16r03s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r03s04, NameOf(tDanovePriznanieVykazBase.S16r03s04))
            BCs16r03s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr04s01od, NameOf(tDanovePriznanieVykazBase.S16datumr04s01Od))
            BindXpoDateEdit(Me.BDs16datumr04s01do, NameOf(tDanovePriznanieVykazBase.S16datumr04s01Do))
            BindXpoTextEdit(Me.BCs16r04s02, NameOf(tDanovePriznanieVykazBase.S16r04s02))
            BCs16r04s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r04s03, NameOf(tDanovePriznanieVykazBase.S16r04s03))
            BCs16r04s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r04s04, NameOf(tDanovePriznanieVykazBase.S16r04s04))
            BCs16r04s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr05s01od, NameOf(tDanovePriznanieVykazBase.S16datumr05s01Od))
            BindXpoDateEdit(Me.BDs16datumr05s01do, NameOf(tDanovePriznanieVykazBase.S16datumr05s01Do))
            BindXpoTextEdit(Me.BCs16r05s02, NameOf(tDanovePriznanieVykazBase.S16r05s02))
            BCs16r05s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r05s03, NameOf(tDanovePriznanieVykazBase.S16r05s03))
            BCs16r05s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r05s04, NameOf(tDanovePriznanieVykazBase.S16r05s04))
            BCs16r05s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr06s01od, NameOf(tDanovePriznanieVykazBase.S16datumr06s01Od))
            BindXpoDateEdit(Me.BDs16datumr06s01do, NameOf(tDanovePriznanieVykazBase.S16datumr06s01Do))
            BindXpoTextEdit(Me.BCs16r06s02, NameOf(tDanovePriznanieVykazBase.S16r06s02))
            BCs16r06s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r06s03, NameOf(tDanovePriznanieVykazBase.S16r06s03))
            BCs16r06s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r06s04, NameOf(tDanovePriznanieVykazBase.S16r06s04))
            BCs16r06s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr07s01od, NameOf(tDanovePriznanieVykazBase.S16datumr07s01Od))
            BindXpoDateEdit(Me.BDs16datumr07s01do, NameOf(tDanovePriznanieVykazBase.S16datumr07s01Do))
            BindXpoTextEdit(Me.BCs16r07s02, NameOf(tDanovePriznanieVykazBase.S16r07s02))
            BCs16r07s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r07s03, NameOf(tDanovePriznanieVykazBase.S16r07s03))
            BCs16r07s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r07s04, NameOf(tDanovePriznanieVykazBase.S16r07s04))
            BCs16r07s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr08s01od, NameOf(tDanovePriznanieVykazBase.S16datumr08s01Od))
            BindXpoDateEdit(Me.BDs16datumr08s01do, NameOf(tDanovePriznanieVykazBase.S16datumr08s01Do))
            BindXpoTextEdit(Me.BCs16r08s02, NameOf(tDanovePriznanieVykazBase.S16r08s02))
            BCs16r08s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r08s03, NameOf(tDanovePriznanieVykazBase.S16r08s03))
            BCs16r08s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r08s04, NameOf(tDanovePriznanieVykazBase.S16r08s04))
            BCs16r08s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr09s01od, NameOf(tDanovePriznanieVykazBase.S16datumr09s01Od))
            BindXpoDateEdit(Me.BDs16datumr09s01do, NameOf(tDanovePriznanieVykazBase.S16datumr09s01Do))
            BindXpoTextEdit(Me.BCs16r09s02, NameOf(tDanovePriznanieVykazBase.S16r09s02))
            BCs16r09s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r09s03, NameOf(tDanovePriznanieVykazBase.S16r09s03))
            BCs16r09s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r09s04, NameOf(tDanovePriznanieVykazBase.S16r09s04))
            BCs16r09s04.SetFormat("### ### ##0.00")

            BindXpoDateEdit(Me.BDs16datumr10s01od, NameOf(tDanovePriznanieVykazBase.S16datumr10s01Od))
            BindXpoDateEdit(Me.BDs16datumr10s01do, NameOf(tDanovePriznanieVykazBase.S16datumr10s01Do))
            BindXpoTextEdit(Me.BCs16r10s02, NameOf(tDanovePriznanieVykazBase.S16r10s02))
            BCs16r10s02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r10s03, NameOf(tDanovePriznanieVykazBase.S16r10s03))
            BCs16r10s03.SetFormat("### ### ##0.00")

            BindXpoTextEdit(Me.BCs16r10s04, NameOf(tDanovePriznanieVykazBase.S16r10s04))
            BCs16r10s04.SetFormat("### ### ##0.00")

            ' r11 and r12 are bound like the row amounts. Nothing in this method sums the rows
            ' into them.
            BindXpoTextEdit(Me.BCs16r11, NameOf(tDanovePriznanieVykazBase.S16r11))
            BCs16r11.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BCs16r12, NameOf(tDanovePriznanieVykazBase.S16r12))
            BCs16r12.SetFormat("### ### ##0.00")
        End Sub
        ''' <summary>
        ''' Page 17 binds three recipients. Each has an order number shown as a whole number, an
        ''' amount, and text fields for ico, forma, meno and the address parts. Although the editors
        ''' sit on page 17, both the editor names and the property names carry the S16 prefix, so
        ''' search under S16prijimatel when changing them.
        ''' </summary>
        Private Sub DPPOstrana17()
            BindXpoTextEdit(Me.BTs17dic, "S01r01DIC")
            BindXpoTextEdit(Me.BCs16prijimatel1poradie, NameOf(tDanovePriznanieVykazBase.S16prijimatel1poradie))
            BCs16prijimatel1poradie.SetFormat("##0")
            BindXpoTextEdit(Me.BCs16prijimatel1suma, NameOf(tDanovePriznanieVykazBase.S16prijimatel1Suma))
            BCs16prijimatel1suma.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs16prijimatel1ico, NameOf(tDanovePriznanieVykazBase.S16prijimatel1ico))
            BindXpoTextEdit(Me.BTs16prijimatel1forma, NameOf(tDanovePriznanieVykazBase.S16prijimatel1forma))
            BindXpoTextEdit(Me.BTs16prijimatel1meno, NameOf(tDanovePriznanieVykazBase.S16prijimatel1meno))
            BindXpoTextEdit(Me.BTs16prijimatel1ulica, NameOf(tDanovePriznanieVykazBase.S16prijimatel1ulica))
            BindXpoTextEdit(Me.BTs16prijimatel1cislo, NameOf(tDanovePriznanieVykazBase.S16prijimatel1cislo))
            BindXpoTextEdit(Me.BTs16prijimatel1psc, NameOf(tDanovePriznanieVykazBase.S16prijimatel1psc))
            BindXpoTextEdit(Me.BTs16prijimatel1obec, NameOf(tDanovePriznanieVykazBase.S16prijimatel1obec))
            BindXpoTextEdit(Me.BCs16prijimatel2poradie, NameOf(tDanovePriznanieVykazBase.S16prijimatel2poradie))
            BCs16prijimatel2poradie.SetFormat("##0")
            BindXpoTextEdit(Me.BCs16prijimatel2suma, NameOf(tDanovePriznanieVykazBase.S16prijimatel2Suma))
            BCs16prijimatel2suma.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs16prijimatel2ico, NameOf(tDanovePriznanieVykazBase.S16prijimatel2ico))
            BindXpoTextEdit(Me.BTs16prijimatel2forma, NameOf(tDanovePriznanieVykazBase.S16prijimatel2forma))
            BindXpoTextEdit(Me.BTs16prijimatel2meno, NameOf(tDanovePriznanieVykazBase.S16prijimatel2meno))
            BindXpoTextEdit(Me.BTs16prijimatel2ulica, NameOf(tDanovePriznanieVykazBase.S16prijimatel2ulica))
            BindXpoTextEdit(Me.BTs16prijimatel2cislo, NameOf(tDanovePriznanieVykazBase.S16prijimatel2cislo))
            BindXpoTextEdit(Me.BTs16prijimatel2psc, NameOf(tDanovePriznanieVykazBase.S16prijimatel2psc))
            BindXpoTextEdit(Me.BTs16prijimatel2obec, NameOf(tDanovePriznanieVykazBase.S16prijimatel2obec))
            BindXpoTextEdit(Me.BCs16prijimatel3poradie, NameOf(tDanovePriznanieVykazBase.S16prijimatel3poradie))
            BCs16prijimatel3poradie.SetFormat("##0")
            BindXpoTextEdit(Me.BCs16prijimatel3suma, NameOf(tDanovePriznanieVykazBase.S16prijimatel3Suma))
            BCs16prijimatel3suma.SetFormat("### ### ##0.00")
            BindXpoTextEdit(Me.BTs16prijimatel3ico, NameOf(tDanovePriznanieVykazBase.S16prijimatel3ico))
            BindXpoTextEdit(Me.BTs16prijimatel3forma, NameOf(tDanovePriznanieVykazBase.S16prijimatel3forma))
            BindXpoTextEdit(Me.BTs16prijimatel3meno, NameOf(tDanovePriznanieVykazBase.S16prijimatel3meno))
            BindXpoTextEdit(Me.BTs16prijimatel3ulica, NameOf(tDanovePriznanieVykazBase.S16prijimatel3ulica))
            BindXpoTextEdit(Me.BTs16prijimatel3cislo, NameOf(tDanovePriznanieVykazBase.S16prijimatel3cislo))
            BindXpoTextEdit(Me.BTs16prijimatel3psc, NameOf(tDanovePriznanieVykazBase.S16prijimatel3psc))
            BindXpoTextEdit(Me.BTs16prijimatel3obec, NameOf(tDanovePriznanieVykazBase.S16prijimatel3obec))

        End Sub

#End Region
        ''' <summary>
        ''' Commits whatever the bound editors currently hold into the current item of
        ''' EditCollection by calling EndCurrentEdit on its binding manager. It runs once when the
        ''' form is shown and, through BeginInvoke, after certain value changes.
        ''' </summary>
        Private Sub SetEnableDisable()
            Me.BindingContext.Item(Me.EditCollection).EndCurrentEdit()
        End Sub
        ''' <summary>
        ''' Commits pending editor values once the form is first displayed, after all bindings and
        ''' defaults are in place.
        ''' </summary>
        Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            SetEnableDisable()
            If Me.EditMod = ObneDor.Fw.Win.EditMod.eTlac Then
            End If

        End Sub
        ''' <summary>
        ''' A parameterless delegate type, so that SetEnableDisable can be queued on the form's
        ''' message loop with BeginInvoke.
        ''' </summary>
        Public Delegate Sub InvokeDelegate()
        ''' <summary>
        ''' BeginInvoke defers the commit until the current value-changed event has returned, rather
        ''' than running it inside the change notification. This handler has no Handles clause, so
        ''' it runs only if it is attached with AddHandler.
        ''' </summary>
        Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub
        ''' <summary>
        ''' This handler has no Handles clause, so it runs only if it is attached with AddHandler.
        ''' </summary>
        Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
        End Sub
        Private Sub NastavPopis()
        End Sub
        ''' <summary>
        ''' Translates the payment check boxes back into S13sposobPlatby before the object is saved,
        ''' because the boxes are not bound. The account box is tested first, so if both are checked
        ''' the result is Na_účet; if neither is checked the value is Nič.
        ''' </summary>
        Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
            If BChs13ziadamUcet.Checked Then
                EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet
            ElseIf BChs13ziadamPoukazkou.Checked Then
                EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou
            Else
                EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Nič
            End If
        End Sub
        ''' <summary>
        ''' Wired with Handles, unlike the other value-changed handlers here. The commit is deferred
        ''' the same way, through BeginInvoke.
        ''' </summary>
        Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub
        ''' <summary>
        ''' This handler has no Handles clause. When attached, it calls NastavPopis directly and
        ''' queues the commit for after the event.
        ''' </summary>
        Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub


        Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            If napocet = True Then
            End If
        End Sub
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            Call LayoutUpgradeReset(sender, e)
        End Sub
        ''' <summary>
        ''' NapocetzHK runs only after the user confirms that hand-entered data will be overwritten.
        ''' The strings passed to Info.Oznam afterwards only describe which table rows are filled
        ''' from which account groups; they take no part in the calculation.
        ''' </summary>
        Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
            If Info.Yn(New String() {"Načítať údaje z hlavnej knihy?", "Pozor, prepíšu sa ručne zadané údaje!"}) Then
                EditObjectDP.NapocetzHK()
                Dim s1 As String = "Tabuľka F r1 ... 6-tkové účty"
                Dim s2 As String = "Tabuľka F r2 ... 5-tkové účty"
                Dim s3 As String = "Tabuľka B r1 ... 551 účet"
                Dim s4 As String = "Tabuľka A r6 ... 513 účet"
                Dim s5 As String = "Tabuľka A r8 ... 543 účet"
                Dim s6 As String = "Strana1 r180 ... 545 účet"
                Dim s7 As String = "Strana1 r210 ... 662 účet"
                Info.Oznam(New String() {s1, s2, s3, s4, s5, s6, s7})

            End If
        End Sub

        ''' <summary>
        ''' Refills the organization data with the flag True, and only after the user accepts the
        ''' overwrite warning.
        ''' </summary>
        Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
            If Info.Yn(New String() {"Načítať údaje z vlastnej organizácie?", "Pozor, prepíšu sa ručne zadané údaje!"}) Then
                EditObjectDP.VyplnFirmuAdresu(True)
            End If
        End Sub

        ''' <summary>
        ''' The wait cursor set while a tab page is changing is reset to the default in
        ''' SelectedPageChanged, so the two handlers must stay paired.
        ''' </summary>
        Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
            Me.Cursor = Cursors.WaitCursor
        End Sub

        Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
            Me.Cursor = Cursors.Default
        End Sub


    End Class
End Namespace
