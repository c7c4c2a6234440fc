' Binds the editor controls used by DPPOstrana10 through DPPOstrana15 to properties of
' EditObjectDP, through BindXpoTextEdit, BindXpoCheckEdit and BindXpoDateEdit, and gives numeric
' fields a display pattern with SetFormat. All six routines read and write the same EditObjectDP
' instance, so it must be set before any of them runs. Each routine binds its own DIC control to
' the same S01r01DIC property, so every group of controls shows one shared value. DPPOstrana13
' goes further than binding: it writes defaults back into EditObjectDP, sets the payment-method
' checkboxes by hand from an enum, and finishes by calling VyplnFirmuAdresu(False).
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
    Partial Public Class EditDanovePriznanieVykaz2022
        Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Kontroly"

        ''' <summary>
        ''' Binds the S10par17 amounts numbered Fr01 to Fr23. Rows 01 to 06 and 14 to 19 come as
        ''' s1/s2 pairs with two properties each; the other rows have a single property. Every
        ''' amount gets the same two-decimal grouped pattern.
        ''' </summary>
        Private Sub DPPOstrana10()
            ' Every routine here binds a separate DIC control to S01r01DIC, so editing it in any
            ' one group changes the single shared property.
            BindXpoTextEdit(BTs10dic, NameOf(EditObjectDP.S01r01DIC))

            ' Each control is bound first and then formatted, and the same order holds for every
            ' amount below. The pattern "## ### ### ##0.00" always shows two decimals and at least
            ' one integer digit, so a value of 0 is shown as 0.00.
            BindXpoTextEdit(BCs10par17Fr01s1, NameOf(EditObjectDP.S10par17Fr01s1))
            BCs10par17Fr01s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr01s2, NameOf(EditObjectDP.S10par17Fr01s2))
            BCs10par17Fr01s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17fr02s1, NameOf(EditObjectDP.S10par17Fr02s1))
            BCs10par17fr02s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr02s2, NameOf(EditObjectDP.S10par17Fr02s2))
            BCs10par17Fr02s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr03s1, NameOf(EditObjectDP.S10par17Fr03s1))
            BCs10par17Fr03s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr03s2, NameOf(EditObjectDP.S10par17Fr03s2))
            BCs10par17Fr03s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr04s1, NameOf(EditObjectDP.S10par17Fr04s1))
            BCs10par17Fr04s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr04s2, NameOf(EditObjectDP.S10par17Fr04s2))
            BCs10par17Fr04s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr05s1, NameOf(EditObjectDP.S10par17Fr05s1))
            BCs10par17Fr05s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr05s2, NameOf(EditObjectDP.S10par17Fr05s2))
            BCs10par17Fr05s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr06s1, NameOf(EditObjectDP.S10par17Fr06s1))
            BCs10par17Fr06s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr06s2, NameOf(EditObjectDP.S10par17Fr06s2))
            BCs10par17Fr06s2.SetFormat("## ### ### ##0.00")

            ' From Fr07 on, some rows have no s1/s2 split, and each binds one control to one
            ' property.
            BindXpoTextEdit(BCs10par17Fr07, NameOf(EditObjectDP.S10par17Fr07))
            BCs10par17Fr07.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr08, NameOf(EditObjectDP.S10par17Fr08))
            BCs10par17Fr08.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr09, NameOf(EditObjectDP.S10par17Fr09))
            BCs10par17Fr09.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr10, NameOf(EditObjectDP.S10par17Fr10))
            BCs10par17Fr10.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr11, NameOf(EditObjectDP.S10par17Fr11))
            BCs10par17Fr11.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr12, NameOf(EditObjectDP.S10par17Fr12))
            BCs10par17Fr12.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr13, NameOf(EditObjectDP.S10par17Fr13))
            BCs10par17Fr13.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr14s1, NameOf(EditObjectDP.S10par17Fr14s1))
            BCs10par17Fr14s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr14s2, NameOf(EditObjectDP.S10par17Fr14s2))
            BCs10par17Fr14s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr15s1, NameOf(EditObjectDP.S10par17Fr15s1))
            BCs10par17Fr15s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr15s2, NameOf(EditObjectDP.S10par17Fr15s2))
            BCs10par17Fr15s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr16s1, NameOf(EditObjectDP.S10par17Fr16s1))
            BCs10par17Fr16s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr16s2, NameOf(EditObjectDP.S10par17Fr16s2))
            BCs10par17Fr16s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr17s1, NameOf(EditObjectDP.S10par17Fr17s1))
            BCs10par17Fr17s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr17s2, NameOf(EditObjectDP.S10par17Fr17s2))
            BCs10par17Fr17s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr18s1, NameOf(EditObjectDP.S10par17Fr18s1))
            BCs10par17Fr18s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr18s2, NameOf(EditObjectDP.S10par17Fr18s2))
            BCs10par17Fr18s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr19s1, NameOf(EditObjectDP.S10par17Fr19s1))
            BCs10par17Fr19s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr19s2, NameOf(EditObjectDP.S10par17Fr19s2))
            BCs10par17Fr19s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr20, NameOf(EditObjectDP.S10par17Fr20))
            BCs10par17Fr20.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr21, NameOf(EditObjectDP.S10par17Fr21))
            BCs10par17Fr21.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr22, NameOf(EditObjectDP.S10par17Fr22))
            BCs10par17Fr22.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr23, NameOf(EditObjectDP.S10par17Fr23))
            BCs10par17Fr23.SetFormat("## ### ### ##0.00")

        End Sub

        ''' <summary>
        ''' Continues the S10par17 numbering where DPPOstrana10 stops: controls prefixed BCs11 bind
        ''' to properties S10par17Fr24 to Fr31, and then to the S11podiely rows R01 to R09.
        ''' </summary>
        Private Sub DPPOstrana11()
            BindXpoTextEdit(BTs11dic, NameOf(EditObjectDP.S01r01DIC))
            ' The control name carries s11, but the bound property is S10par17Fr24, which follows
            ' Fr23 bound in DPPOstrana10.
            BindXpoTextEdit(BCs11par17Fr24, NameOf(EditObjectDP.S10par17Fr24))
            BCs11par17Fr24.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr25, NameOf(EditObjectDP.S10par17Fr25))
            BCs11par17Fr25.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr26, NameOf(EditObjectDP.S10par17Fr26))
            BCs11par17Fr26.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr27, NameOf(EditObjectDP.S10par17Fr27))
            BCs11par17Fr27.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr28, NameOf(EditObjectDP.S10par17Fr28))
            ' Fr28 uses "#0" instead of the two-decimal pattern, so it is shown as a whole number
            ' with no grouping.
            BCs11par17Fr28.SetFormat("#0")

            BindXpoTextEdit(BCs11par17Fr29, NameOf(EditObjectDP.S10par17Fr29))
            BCs11par17Fr29.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr30, NameOf(EditObjectDP.S10par17Fr30))
            BCs11par17Fr30.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11par17Fr31, NameOf(EditObjectDP.S10par17Fr31))
            BCs11par17Fr31.SetFormat("## ### ### ##0.00")

            ' The S11podiely rows start here. Rows R04 to R06 are s1/s2 pairs, and the others are
            ' single values.
            BindXpoTextEdit(BCs11podielyR01, NameOf(EditObjectDP.S11podielyR01))
            BCs11podielyR01.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR02, NameOf(EditObjectDP.S11podielyR02))
            BCs11podielyR02.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR03, NameOf(EditObjectDP.S11podielyR03))
            BCs11podielyR03.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR04s1, NameOf(EditObjectDP.S11podielyR04s1))
            BCs11podielyR04s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR04s2, NameOf(EditObjectDP.S11podielyR04s2))
            BCs11podielyR04s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR05s1, NameOf(EditObjectDP.S11podielyR05s1))
            BCs11podielyR05s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR05s2, NameOf(EditObjectDP.S11podielyR05s2))
            BCs11podielyR05s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR06s1, NameOf(EditObjectDP.S11podielyR06s1))
            BCs11podielyR06s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR06s2, NameOf(EditObjectDP.S11podielyR06s2))
            BCs11podielyR06s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR07, NameOf(EditObjectDP.S11podielyR07))
            BCs11podielyR07.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR08, NameOf(EditObjectDP.S11podielyR08))
            ' Like Fr28, R08 is formatted as a plain whole number with "#0", while its neighbours
            ' R07 and R09 keep two decimals.
            BCs11podielyR08.SetFormat("#0")

            BindXpoTextEdit(BCs11podielyR09, NameOf(EditObjectDP.S11podielyR09))
            BCs11podielyR09.SetFormat("## ### ### ##0.00")

        End Sub

        ''' <summary>
        ''' Binds two checkboxes and the S12c4 rows, then a single set of recipient fields: one
        ''' amount followed by text fields for identification, name, legal form, address and
        ''' free-text records.
        ''' </summary>
        Private Sub DPPOstrana12()
            BindXpoTextEdit(BTs12dic, NameOf(EditObjectDP.S01r01DIC))

            ' Checkboxes go through BindXpoCheckEdit and not BindXpoTextEdit, so their properties
            ' carry a checked state rather than text.
            BindXpoCheckEdit(BChs12c4par50, NameOf(EditObjectDP.S12c4par50))

            BindXpoCheckEdit(BChs12c4suhlas, NameOf(EditObjectDP.S12c4suhlas))
            BindXpoTextEdit(BCs12c4r1, NameOf(EditObjectDP.S12c4r1))
            BCs12c4r1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs12c4r2, NameOf(EditObjectDP.S12c4r2))
            BCs12c4r2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs12c4r3, NameOf(EditObjectDP.S12c4r3))
            BCs12c4r3.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs12c4r4, NameOf(EditObjectDP.S12c4r4))
            BCs12c4r4.SetFormat("## ### ### ##0.00")

            ' r5 uses "# ##0", which is grouped but has no decimals, unlike r1 to r4.
            BindXpoTextEdit(BCs12c4r5, NameOf(EditObjectDP.S12c4r5))
            BCs12c4r5.SetFormat("# ##0")

            ' The control name contains "1", but it binds to the un-numbered property
            ' S12prijimatelSuma, and only one recipient is bound here.
            BindXpoTextEdit(BCs12prijimatel1suma, NameOf(EditObjectDP.S12prijimatelSuma))
            BCs12prijimatel1suma.SetFormat("## ### ### ##0.00")

            ' These recipient fields are bound as plain text with no format, so digits such as the
            ' PSC or ICO are kept as typed.
            BindXpoTextEdit(BTs12prijimatelICO, NameOf(EditObjectDP.S12prijimatelICO))
            BindXpoTextEdit(BTs12prijimatelPravna, NameOf(EditObjectDP.S12prijimatelPravnaForma))
            BindXpoTextEdit(BTs12prijimatelMeno, NameOf(EditObjectDP.S12prijimatelObchodneMeno))
            BindXpoTextEdit(BTs12prijimatelUlica, NameOf(EditObjectDP.S12prijimatelUlica))
            BindXpoTextEdit(BTs12prijimatelCislo, NameOf(EditObjectDP.S12prijimatelCislo))
            BindXpoTextEdit(BTs12prijimatelPSC, NameOf(EditObjectDP.S12prijimatelPSC))
            BindXpoTextEdit(BTs12prijimatelObec, NameOf(EditObjectDP.S12prijimatelObec))
            BindXpoTextEdit(BTs12Zaznamy, NameOf(EditObjectDP.S12osobitneZaznamy))

        End Sub

        ''' <summary>
        ''' Binds the person, address, contact, attachment, date, instalment and overpayment fields.
        ''' Unlike the other routines, it also writes defaults into EditObjectDP after binding, so
        ''' running it changes the object even if the user edits nothing.
        ''' </summary>
        Private Sub DPPOstrana13()
            BindXpoTextEdit(BTs13dic, NameOf(EditObjectDP.S01r01DIC))

            BindXpoTextEdit(BTs13priezvisko, NameOf(EditObjectDP.S13Priezvisko))
            BindXpoTextEdit(BTs13meno, NameOf(EditObjectDP.S13Meno))
            BindXpoTextEdit(BTs13titul, NameOf(EditObjectDP.S13Titul))
            BindXpoTextEdit(BTs13titulZa, NameOf(EditObjectDP.S13TitulZa))
            BindXpoTextEdit(BTs13postavenie, NameOf(EditObjectDP.S13Postavenie))
            BindXpoTextEdit(BTs13ulica, NameOf(EditObjectDP.S13Ulica))
            BindXpoTextEdit(BTs13cislo, NameOf(EditObjectDP.S13Cislo))
            BindXpoTextEdit(BTs13psc, NameOf(EditObjectDP.S13PSC))
            BindXpoTextEdit(BTs13obec, NameOf(EditObjectDP.S13Obec))
            BindXpoTextEdit(BTs13stat, NameOf(EditObjectDP.S13stat))
            BindXpoTextEdit(BTs13telefon, NameOf(EditObjectDP.S13telefon))
            BindXpoTextEdit(BTs13email, NameOf(EditObjectDP.S13emailFax))

            ' "##0" shows the attachment count as a whole number.
            BindXpoTextEdit(BCs13pocetPriloh, NameOf(EditObjectDP.S13pocetPriloh))
            BCs13pocetPriloh.SetFormat("##0")
            ' A count of 0 is treated as unset and replaced with 4. A 0 stored in the property
            ' therefore never survives this routine.
            If EditObjectDP.S13pocetPriloh = 0 Then EditObjectDP.S13pocetPriloh = 4

            BindXpoDateEdit(BDs13datumVyhlasenia, NameOf(EditObjectDP.S13datumVyhlasenia))

            Dim rok As String = AplikaciaData.Rok()
            ' An empty declaration date is filled with the current date and time. A date that is
            ' already set is left alone.
            If EditObjectDP.S13datumVyhlasenia.IsEmpty Then EditObjectDP.S13datumVyhlasenia = DateTime.Now

            BindXpoCheckEdit(BChs13ziadam17g, NameOf(EditObjectDP.S13ziadam17f))

            ' Five instalments follow the same shape, one date control and one amount control
            ' each. The amounts use the shorter pattern "### ### ##0.00", which still gives two
            ' decimals.
            BindXpoDateEdit(BDs13splatka1datum, NameOf(EditObjectDP.S13splatka1datum))
            BindXpoTextEdit(BCs13splatka1suma, NameOf(EditObjectDP.S13splatka1suma))
            BCs13splatka1suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs13splatka2datum, NameOf(EditObjectDP.S13splatka2datum))
            BindXpoTextEdit(BCs13splatka2suma, NameOf(EditObjectDP.S13splatka2suma))
            BCs13splatka2suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs13splatka3datum, NameOf(EditObjectDP.S13splatka3datum))
            BindXpoTextEdit(BCs13splatka3suma, NameOf(EditObjectDP.S13splatka3suma))
            BCs13splatka3suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs13splatka4datum, NameOf(EditObjectDP.S13splatka4datum))
            BindXpoTextEdit(BCs13splatka4suma, NameOf(EditObjectDP.S13splatka4suma))
            BCs13splatka4suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs13splatka5datum, NameOf(EditObjectDP.S13splatka5datum))
            BindXpoTextEdit(BCs13splatka5suma, NameOf(EditObjectDP.S13splatka5suma))
            BCs13splatka5suma.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs13datumPodpis, NameOf(EditObjectDP.S13datumPodpis))
            If EditObjectDP.S13datumPodpis.IsEmpty Then
            End If

            ' This checkbox is bound to VratitPreplatok, and the test further down reads its
            ' Checked state, so the binding must stay ahead of that test.
            BindXpoCheckEdit(BChs13ziadamPreplatok, NameOf(EditObjectDP.VratitPreplatok))

            ' The payment method is not bound. The two checkboxes are set straight from
            ' S13sposobPlatby: Na_účet checks only the account box, Poštovou_poukážkou checks only
            ' the order box, and any other value clears both, so at most one is ever checked.
            If EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet Then
                BChs13ziadamUcet.Checked = True
                BChs13ziadamPoukazkou.Checked = False
            ElseIf EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                BChs13ziadamUcet.Checked = False
                BChs13ziadamPoukazkou.Checked = True
            Else
                BChs13ziadamUcet.Checked = False
                BChs13ziadamPoukazkou.Checked = False
            End If
            ' The IBAN and the overpayment date are bound after the checkboxes are set, and the
            ' date is then adjusted just below.
            BindXpoTextEdit(BTs13iban, NameOf(EditObjectDP.S13platbaIBAN))
            BindXpoDateEdit(BDs13datumstatutar, NameOf(EditObjectDP.S13datumPreplatok))


            ' If the overpayment box is checked, an empty S13datumPreplatok gets the current date
            ' and time, and an existing date is kept. If the box is unchecked, the date is set to
            ' Nothing, so any stored date is dropped each time this routine runs.
            If BChs13ziadamPreplatok.Checked Then
                If EditObjectDP.S13datumPreplatok.IsEmpty Then EditObjectDP.S13datumPreplatok = DateTime.Now
            Else
                EditObjectDP.S13datumPreplatok = Nothing
            End If

            ' Called last, after every binding and default in this routine has been applied. The
            ' False argument is passed as is.
            EditObjectDP.VyplnFirmuAdresu(False)
        End Sub

        ''' <summary>
        ''' Binds three amounts that alternate with two text fields. Only the amounts get the
        ''' two-decimal pattern "### ### ##0.00".
        ''' </summary>
        Private Sub DPPOstrana14()
            BindXpoTextEdit(BTs14dic, NameOf(EditObjectDP.S01r01DIC))

            BindXpoTextEdit(BCs14par13r01, NameOf(EditObjectDP.S14par13r01))
            BCs14par13r01.SetFormat("### ### ##0.00")

            ' The text fields are bound without SetFormat, so their content is stored as entered.
            BindXpoTextEdit(BTs14par13softver, NameOf(EditObjectDP.S14par13softver))

            BindXpoTextEdit(BCs14par13r02, NameOf(EditObjectDP.S14par13r02))
            BCs14par13r02.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BTs14par13cislo, NameOf(EditObjectDP.S14par13cislo))

            BindXpoTextEdit(BCs14par13r03, NameOf(EditObjectDP.S14par13r03))
            BCs14par13r03.SetFormat("### ### ##0.00")

        End Sub

        ''' <summary>
        ''' Binds two counters and a date, then five row groups r01 to r05. Each group has an Od/Do
        ''' date pair plus a narok amount and an odpocet amount. The routine ends with the single
        ''' amounts r06 to r09 and the S15ciele text.
        ''' </summary>
        Private Sub DPPOstrana15()
            BindXpoTextEdit(BTs15dic, NameOf(EditObjectDP.S01r01DIC))

            BindXpoTextEdit(BCs15projektCislo, NameOf(EditObjectDP.S15projektCislo))
            ' Both counters use "##0", a whole number with no decimals, unlike the amounts below.
            BCs15projektCislo.SetFormat("##0")

            BindXpoTextEdit(BCs15pocetProjektov, NameOf(EditObjectDP.S15pocetProjektov))
            BCs15pocetProjektov.SetFormat("##0")

            BindXpoDateEdit(BDs15datumRealizacie, NameOf(EditObjectDP.S15datumRealizacie))

            ' Each row group binds its Od and Do dates as two separate properties. Nothing here
            ' compares them, so the order of the two dates is not enforced in this routine.
            BindXpoDateEdit(BDs15datumR01s01od, NameOf(EditObjectDP.S15datumr01s01Od))
            BindXpoDateEdit(BDs15datumR01s01do, NameOf(EditObjectDP.S15datumr01s01Do))

            ' Every amount in the row groups uses the pattern "### ### ##0.00" with two decimals.
            BindXpoTextEdit(BCs15r01s02narok, NameOf(EditObjectDP.S15r01s02narok))
            BCs15r01s02narok.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15r01s03odpocet, NameOf(EditObjectDP.S15r01s03odpocet))
            BCs15r01s03odpocet.SetFormat("### ### ##0.00")


            BindXpoDateEdit(BDs15datumr02s01od, NameOf(EditObjectDP.S15datumr02s01Od))
            BindXpoDateEdit(BDs15datumr02s01do, NameOf(EditObjectDP.S15datumr02s01Do))

            BindXpoTextEdit(BCs15r02s02narok, NameOf(EditObjectDP.S15r02s02narok))
            BCs15r02s02narok.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15r02s03odpocet, NameOf(EditObjectDP.S15r02s03odpocet))
            BCs15r02s03odpocet.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs15datumR03s01od, NameOf(EditObjectDP.S15datumr03s01Od))
            BindXpoDateEdit(BDs15datumR03s01do, NameOf(EditObjectDP.S15datumr03s01Do))

            BindXpoTextEdit(BCs15r03s02narok, NameOf(EditObjectDP.S15r03s02narok))
            BCs15r03s02narok.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15r03s03odpocet, NameOf(EditObjectDP.S15r03s03odpocet))
            BCs15r03s03odpocet.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs15datumR04s01od, NameOf(EditObjectDP.S15datumr04s01Od))
            BindXpoDateEdit(BDs15datumR04s01do, NameOf(EditObjectDP.S15datumr04s01Do))

            ' From r04 on the control names switch to an upper-case R, but the bound properties
            ' keep the lower-case r04 and r05 of the earlier rows.
            BindXpoTextEdit(BCs15R04s02narok, NameOf(EditObjectDP.S15r04s02narok))
            BCs15R04s02narok.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15R04s03odpocet, NameOf(EditObjectDP.S15r04s03odpocet))
            BCs15R04s03odpocet.SetFormat("### ### ##0.00")

            BindXpoDateEdit(BDs15datumR05s01od, NameOf(EditObjectDP.S15datumr05s01Od))
            BindXpoDateEdit(BDs15datumR05s01do, NameOf(EditObjectDP.S15datumr05s01Do))

            BindXpoTextEdit(BCs15R05s02narok, NameOf(EditObjectDP.S15r05s02narok))
            BCs15R05s02narok.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15R05s03odpocet, NameOf(EditObjectDP.S15r05s03odpocet))
            BCs15R05s03odpocet.SetFormat("### ### ##0.00")

            ' After the five row groups come single values not tied to any date pair: r06, the
            ' S15ciele text, and then r07 to r09.
            BindXpoTextEdit(BCs15R06, NameOf(EditObjectDP.S15r06))
            BCs15R06.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BTs15cieleProjektu, NameOf(EditObjectDP.S15ciele))

            BindXpoTextEdit(BCs15R07, NameOf(EditObjectDP.S15r07))
            BCs15R07.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15R08, NameOf(EditObjectDP.S15r08))
            BCs15R08.SetFormat("### ### ##0.00")

            BindXpoTextEdit(BCs15R09, NameOf(EditObjectDP.S15r09))
            BCs15R09.SetFormat("### ### ##0.00")

        End Sub

#End Region

    End Class

End Namespace
