' Each routine here pairs editor controls on one numbered page of a multi-page form (pages 9 to
' 13) with property names on the edited object, using BindXpoTextEdit, BindXpoDateEdit or
' BindXpoCheckEdit, and then sets a display mask on numeric editors with SetFormat. Every page
' binds its own identifier box to the same S01r01DIC property, so each page header shows one
' shared value. Apart from one lookup of AplikaciaData, the routines use no state other than the
' form's controls and EditObjectDP. The page-13 routine also writes default values into
' EditObjectDP and sets two payment-method check boxes by hand from an enum value. It ends by
' calling VyplnFirmuAdresu, after all of its bindings and defaults are done.
#Region " Imports "

Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.SelneRix.Data.enums
Imports DevExpress.XtraLayout

Imports ObneDor.SelneRix.Win


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns


#End Region

Namespace EcoSun.Win.Pu

    Partial Public Class EditDanovePriznanieVykaz2021
        Inherits _frmEditDetail


        ''' <summary>
        ''' Binds page 9. The H-table controls are named with s09 but bind to S08tabHr… properties,
        ''' while the I, J and K tables bind to S09… properties. The property string is what links a
        ''' control to data, so any renaming has to keep these strings as they are.
        ''' </summary>
        Private Sub DPPOstrana09()

            BindXpoTextEdit(BTs09dic, "S01r01DIC")

            ' Rows 08 to 10 of the H table each have an income and an expense column. Row 11 has a
            ' single value.
            BindXpoTextEdit(BCs09tabHr08prijmy, "S08tabHr08prijmy")
            ' The mask puts a space between groups of three digit positions and ends in ".00", so
            ' amounts show two decimal places. Every amount field on this page uses this same
            ' mask.
            BCs09tabHr08prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabHr08vydavky, "S08tabHr08vydavky")
            BCs09tabHr08vydavky.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabHr09prijmy, "S08tabHr09prijmy")
            BCs09tabHr09prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabHr09vydavky, "S08tabHr09vydavky")
            BCs09tabHr09vydavky.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabHr10prijmy, "S08tabHr10prijmy")
            BCs09tabHr10prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabHr10vydavky, "S08tabHr10vydavky")
            BCs09tabHr10vydavky.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabHr11, "S08tabHr11")
            BCs09tabHr11.SetFormat("## ### ### ##0.00")


            BindXpoTextEdit(BCs09tabIr01naklady, "S09tabIr01naklady")
            BCs09tabIr01naklady.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr01vynosy, "S09tabIr01vynosy")
            BCs09tabIr01vynosy.SetFormat("## ### ### ##0.00")


            BindXpoTextEdit(BCs09tabIr02naklady, "S09tabIr02naklady")
            BCs09tabIr02naklady.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr02vynosy, "S09tabIr02vynosy")
            BCs09tabIr02vynosy.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabIr03naklady, "S09tabIr03naklady")
            BCs09tabIr03naklady.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr03vynosy, "S09tabIr03vynosy")
            BCs09tabIr03vynosy.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabIr04obstaranie, "S09tabIr04obstaranie")
            BCs09tabIr04obstaranie.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr04vynosy, "S09tabIr04vynosy")
            BCs09tabIr04vynosy.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabIr05obstaranie, "S09tabIr05obstaranie")
            BCs09tabIr05obstaranie.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr05vynosy, "S09tabIr05vynosy")
            BCs09tabIr05vynosy.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabIr06obstaranie, "S09tabIr06obstaranie")
            BCs09tabIr06obstaranie.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr06vynosy, "S09tabIr06vynosy")
            BCs09tabIr06vynosy.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs09tabIr07obstaranie, "S09tabIr07obstaranie")
            BCs09tabIr07obstaranie.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabIr07vynosy, "S09tabIr07vynosy")
            BCs09tabIr07vynosy.SetFormat("## ### ### ##0.00")

            ' The J-table control names use one-digit row numbers (Jr1, Jr2), but the property
            ' names are zero-padded (S09tabJr01, S09tabJr02).
            BindXpoTextEdit(BCs09tabJr1, "S09tabJr01")
            BCs09tabJr1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabJr2, "S09tabJr02")
            BCs09tabJr2.SetFormat("## ### ### ##0.00")

            ' Rows 01 to 04 of the K table each have a from/to date pair in column s01 and four
            ' amount columns, s02 to s05.
            BindXpoDateEdit(BDs09tabKr01s01od, "S09tabKr01s01od")
            BindXpoDateEdit(BDs09tabKr01s01do, "S09tabKr01s01do")
            BindXpoTextEdit(BCs09tabKr01s02, "S09tabKr01s02")
            BCs09tabKr01s02.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr01s03, "S09tabKr01s03")
            BCs09tabKr01s03.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr01s04, "S09tabKr01s04")
            BCs09tabKr01s04.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr01s05, "S09tabKr01s05")
            BCs09tabKr01s05.SetFormat("## ### ### ##0.00")

            BindXpoDateEdit(BDs09tabKr02s01od, "S09tabKr02s01od")
            BindXpoDateEdit(BDs09tabKr02s01do, "S09tabKr02s01do")
            BindXpoTextEdit(BCs09tabKr02s02, "S09tabKr02s02")
            BCs09tabKr02s02.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr02s03, "S09tabKr02s03")
            BCs09tabKr02s03.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr02s04, "S09tabKr02s04")
            BCs09tabKr02s04.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr02s05, "S09tabKr02s05")
            BCs09tabKr02s05.SetFormat("## ### ### ##0.00")

            BindXpoDateEdit(BDs09tabKr03s01od, "S09tabKr03s01od")
            BindXpoDateEdit(BDs09tabKr03s01do, "S09tabKr03s01do")
            BindXpoTextEdit(BCs09tabKr03s02, "S09tabKr03s02")
            BCs09tabKr03s02.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr03s03, "S09tabKr03s03")
            BCs09tabKr03s03.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr03s04, "S09tabKr03s04")
            BCs09tabKr03s04.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr03s05, "S09tabKr03s05")
            BCs09tabKr03s05.SetFormat("## ### ### ##0.00")

            BindXpoDateEdit(BDs09tabKr04s01od, "S09tabKr04s01od")
            BindXpoDateEdit(BDs09tabKr04s01do, "S09tabKr04s01do")
            BindXpoTextEdit(BCs09tabKr04s02, "S09tabKr04s02")
            BCs09tabKr04s02.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr04s03, "S09tabKr04s03")
            BCs09tabKr04s03.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr04s04, "S09tabKr04s04")
            BCs09tabKr04s04.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr04s05, "S09tabKr04s05")
            BCs09tabKr04s05.SetFormat("## ### ### ##0.00")


            ' Row 05 of the K table binds only columns s04 and s05. It has no date pair and no s02
            ' or s03 amounts.
            BindXpoTextEdit(BCs09tabKr05s04, "S09tabKr05s04")
            BCs09tabKr05s04.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs09tabKr05s05, "S09tabKr05s05")
            BCs09tabKr05s05.SetFormat("## ### ### ##0.00")

        End Sub


        ''' <summary>
        ''' Binds page 10, the first 23 rows of the F table. Some rows have two columns, s1 and s2.
        ''' Rows 07 to 13 and 20 to 23 have a single value. All amount fields share the same
        ''' two-decimal mask.
        ''' </summary>
        Private Sub DPPOstrana10()

            BindXpoTextEdit(BTs10dic, "S01r01DIC")

            BindXpoTextEdit(BCs10par17Fr01s1, "S10par17Fr01s1")
            BCs10par17Fr01s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr01s2, "S10par17Fr01s2")
            BCs10par17Fr01s2.SetFormat("## ### ### ##0.00")

            ' The control name here uses a lowercase "fr", but the property name uses "Fr" like
            ' its neighbours. The quoted property string is what selects the data.
            BindXpoTextEdit(BCs10par17fr02s1, "S10par17Fr02s1")
            BCs10par17fr02s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr02s2, "S10par17Fr02s2")
            BCs10par17Fr02s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr03s1, "S10par17Fr03s1")
            BCs10par17Fr03s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr03s2, "S10par17Fr03s2")
            BCs10par17Fr03s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr04s1, "S10par17Fr04s1")
            BCs10par17Fr04s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr04s2, "S10par17Fr04s2")
            BCs10par17Fr04s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr05s1, "S10par17Fr05s1")
            BCs10par17Fr05s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr05s2, "S10par17Fr05s2")
            BCs10par17Fr05s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr06s1, "S10par17Fr06s1")
            BCs10par17Fr06s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr06s2, "S10par17Fr06s2")
            BCs10par17Fr06s2.SetFormat("## ### ### ##0.00")

            ' Rows 07 to 13 are single-column rows, so each binds one property without an s1/s2
            ' suffix.
            BindXpoTextEdit(BCs10par17Fr07, "S10par17Fr07")
            BCs10par17Fr07.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr08, "S10par17Fr08")
            BCs10par17Fr08.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr09, "S10par17Fr09")
            BCs10par17Fr09.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr10, "S10par17Fr10")
            BCs10par17Fr10.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr11, "S10par17Fr11")
            BCs10par17Fr11.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr12, "S10par17Fr12")
            BCs10par17Fr12.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr13, "S10par17Fr13")
            BCs10par17Fr13.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr14s1, "S10par17Fr14s1")
            BCs10par17Fr14s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr14s2, "S10par17Fr14s2")
            BCs10par17Fr14s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr15s1, "S10par17Fr15s1")
            BCs10par17Fr15s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr15s2, "S10par17Fr15s2")
            BCs10par17Fr15s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr16s1, "S10par17Fr16s1")
            BCs10par17Fr16s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr16s2, "S10par17Fr16s2")
            BCs10par17Fr16s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr17s1, "S10par17Fr17s1")
            BCs10par17Fr17s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr17s2, "S10par17Fr17s2")
            BCs10par17Fr17s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr18s1, "S10par17Fr18s1")
            BCs10par17Fr18s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr18s2, "S10par17Fr18s2")
            BCs10par17Fr18s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr19s1, "S10par17Fr19s1")
            BCs10par17Fr19s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr19s2, "S10par17Fr19s2")
            BCs10par17Fr19s2.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs10par17Fr20, "S10par17Fr20")
            BCs10par17Fr20.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr21, "S10par17Fr21")
            BCs10par17Fr21.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr22, "S10par17Fr22")
            BCs10par17Fr22.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs10par17Fr23, "S10par17Fr23")
            BCs10par17Fr23.SetFormat("## ### ### ##0.00")

        End Sub


        ''' <summary>
        ''' Binds page 11. Its first block continues the F table from page 10: the controls are
        ''' named s11, but they bind to S10par17Fr24 to S10par17Fr31. The second block binds the
        ''' S11podiely rows.
        ''' </summary>
        Private Sub DPPOstrana11()

            BindXpoTextEdit(BTs11dic, "S01r01DIC")

            BindXpoTextEdit(BCs11par17Fr24, "S10par17Fr24")
            BCs11par17Fr24.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr25, "S10par17Fr25")
            BCs11par17Fr25.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr26, "S10par17Fr26")
            BCs11par17Fr26.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr27, "S10par17Fr27")
            BCs11par17Fr27.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr28, "S10par17Fr28")
            ' Row 28 uses the "#0" mask, so it shows a whole number with no group spaces or
            ' decimals, unlike the amount rows around it.
            BCs11par17Fr28.SetFormat("#0")
            BindXpoTextEdit(BCs11par17Fr29, "S10par17Fr29")
            BCs11par17Fr29.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr30, "S10par17Fr30")
            BCs11par17Fr30.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11par17Fr31, "S10par17Fr31")
            BCs11par17Fr31.SetFormat("## ### ### ##0.00")


            ' Rows 01 to 03, 07 and 09 are single amounts. Rows 04 to 06 each have two columns, s1
            ' and s2.
            BindXpoTextEdit(BCs11podielyR01, "S11podielyR01")
            BCs11podielyR01.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR02, "S11podielyR02")
            BCs11podielyR02.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR03, "S11podielyR03")
            BCs11podielyR03.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR04s1, "S11podielyR04s1")
            BCs11podielyR04s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR04s2, "S11podielyR04s2")
            BCs11podielyR04s2.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR05s1, "S11podielyR05s1")
            BCs11podielyR05s1.SetFormat("## ### ### ##0.00")

            BindXpoTextEdit(BCs11podielyR05s2, "S11podielyR05s2")
            BCs11podielyR05s2.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR06s1, "S11podielyR06s1")
            BCs11podielyR06s1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR06s2, "S11podielyR06s2")
            BCs11podielyR06s2.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR07, "S11podielyR07")
            BCs11podielyR07.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs11podielyR08, "S11podielyR08")
            ' Row 08 is also masked as a plain whole number ("#0"), like F-table row 28.
            BCs11podielyR08.SetFormat("#0")
            BindXpoTextEdit(BCs11podielyR09, "S11podielyR09")
            BCs11podielyR09.SetFormat("## ### ### ##0.00")

        End Sub


        ''' <summary>
        ''' Binds page 12. It covers the C.4 block (two check boxes and five rows), a recipient
        ''' block of one amount and seven text fields, and a free-text notes field.
        ''' </summary>
        Private Sub DPPOstrana12()

            BindXpoTextEdit(BTs12dic, "S01r01DIC")

            'C.4 – Informácia o zamestnancovi, ktorému zamestnávateľ poskytol zamestnanecké prémie alebo zamestnanecký požitok (ďalej len „odmena“) podľa § 5 ods. 13 zákona o dani
            BindXpoCheckEdit(BChs12c4par50, "S12c4par50")
            ' Both C.4 check boxes bind to properties, so their checked state is read from and
            ' kept on EditObjectDP. The two payment boxes on page 13 work differently.
            BindXpoCheckEdit(BChs12c4suhlas, "S12c4suhlas")
            BindXpoTextEdit(BCs12c4r1, "S12c4r1")
            BCs12c4r1.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs12c4r2, "S12c4r2")
            BCs12c4r2.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs12c4r3, "S12c4r3")
            BCs12c4r3.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs12c4r4, "S12c4r4")
            BCs12c4r4.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(BCs12c4r5, "S12c4r5")
            ' Row 5 uses "# ##0", a whole-number mask with one space before the last three digits.
            ' The other C.4 rows are two-decimal amounts.
            BCs12c4r5.SetFormat("# ##0")

            ' The control name carries a "1", but the property S12prijimatelSuma does not. This is
            ' the only numeric field in the recipient block.
            BindXpoTextEdit(BCs12prijimatel1suma, "S12prijimatelSuma")
            BCs12prijimatel1suma.SetFormat("## ### ### ##0.00")
            ' The recipient identifier, legal form, name and address fields are bound as text with
            ' no mask. Their values pass through as typed.
            BindXpoTextEdit(BTs12prijimatelICO, "S12prijimatelICO")
            BindXpoTextEdit(BTs12prijimatelPravna, "S12prijimatelPravnaForma")
            BindXpoTextEdit(BTs12prijimatelMeno, "S12prijimatelObchodneMeno")
            BindXpoTextEdit(BTs12prijimatelUlica, "S12prijimatelUlica")
            BindXpoTextEdit(BTs12prijimatelCislo, "S12prijimatelCislo")
            BindXpoTextEdit(BTs12prijimatelPSC, "S12prijimatelPSC")
            BindXpoTextEdit(BTs12prijimatelObec, "S12prijimatelObec")

            ' The notes field binds to S12osobitneZaznamy with no mask.
            BindXpoTextEdit(BTs12Zaznamy, "S12osobitneZaznamy")

        End Sub


        ''' <summary>
        ''' Binds page 13: signatory details, attachment count, dates, five instalment rows and
        ''' refund settings. Unlike the other pages, it also writes defaults into EditObjectDP and
        ''' sets the payment-method check boxes from an enum. It ends by calling VyplnFirmuAdresu.
        ''' </summary>
        Private Sub DPPOstrana13()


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

            ' The "##0" mask shows the attachment count as a whole number with no decimals.
            BindXpoTextEdit(BCs13pocetPriloh, "S13pocetPriloh")
            BCs13pocetPriloh.SetFormat("##0")
            ' A count of 0 is replaced with 3 every time this page is bound. A count the user
            ' deliberately set to 0 therefore also comes back as 3 on the next load.
            If EditObjectDP.S13pocetPriloh = 0 Then
                EditObjectDP.S13pocetPriloh = 3
            End If
            BindXpoDateEdit(BDs13datumVyhlasenia, "S13datumVyhlasenia")

            ' The conversion requires AplikaciaData to be an AplikaciaDataSelnerix instance. If it
            ' is some other type, CType throws. If it is Nothing, reading Rok throws.
            Dim rok As String = CType(Me.AplikaciaData, AplikaciaDataSelnerix).Rok

            ' If the declaration date is still empty when the page is bound, it is set to the
            ' current date and time. A saved date is left unchanged.
            If EditObjectDP.S13datumVyhlasenia.IsEmpty Then
                EditObjectDP.S13datumVyhlasenia = DateTime.Now
            End If

            ' The control name ends in 17g, but it binds to S13ziadam17f. The property string is
            ' what decides which value the box shows and changes.
            BindXpoCheckEdit(BChs13ziadam17g, "S13ziadam17f")

            ' Five instalment rows follow, each a date plus an amount. They use "### ### ##0.00",
            ' which has one fewer group of digit positions than the amount mask on pages 9 to 12.
            BindXpoDateEdit(BDs13splatka1datum, "S13splatka1datum")
            BindXpoTextEdit(BCs13splatka1suma, "S13splatka1suma")
            BCs13splatka1suma.SetFormat("### ### ##0.00")


            BindXpoDateEdit(BDs13splatka2datum, "S13splatka2datum")
            BindXpoTextEdit(BCs13splatka2suma, "S13splatka2suma")
            BCs13splatka2suma.SetFormat("### ### ##0.00")


            BindXpoDateEdit(BDs13splatka3datum, "S13splatka3datum")
            BindXpoTextEdit(BCs13splatka3suma, "S13splatka3suma")
            BCs13splatka3suma.SetFormat("### ### ##0.00")


            BindXpoDateEdit(BDs13splatka4datum, "S13splatka4datum")
            BindXpoTextEdit(BCs13splatka4suma, "S13splatka4suma")
            BCs13splatka4suma.SetFormat("### ### ##0.00")


            BindXpoDateEdit(BDs13splatka5datum, "S13splatka5datum")
            BindXpoTextEdit(BCs13splatka5suma, "S13splatka5suma")
            BCs13splatka5suma.SetFormat("### ### ##0.00")

            ' Unlike the declaration date and the refund date, the signature date gets no default
            ' value in this routine.
            BindXpoDateEdit(BDs13datumPodpis, "S13datumPodpis")
            If EditObjectDP.S13datumPodpis.IsEmpty Then
            End If

            ' The refund-request box binds to VratitPreplatok, a property name without the S13
            ' prefix used by the rest of this page.
            BindXpoCheckEdit(BChs13ziadamPreplatok, "VratitPreplatok")

            ' The two payment-method boxes are not bound. They are set once here from
            ' S13sposobPlatby: Na_účet checks only the account box, Poštovou_poukážkou checks only
            ' the postal-slip box, and any other value clears both.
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

            ' The IBAN field binds as plain text with no mask.
            BindXpoTextEdit(BTs13iban, "S13platbaIBAN")

            ' The control is named for a statutory date but binds to S13datumPreplatok. Like the
            ' declaration date, it defaults to the current date and time when empty.
            BindXpoDateEdit(BDs13datumstatutar, "S13datumPreplatok")
            If EditObjectDP.S13datumPreplatok.IsEmpty Then
                EditObjectDP.S13datumPreplatok = DateTime.Now
            End If

            ' This call runs last, after every binding and default on this page has been applied
            ' to EditObjectDP.
            EditObjectDP.VyplnFirmuAdresu(False)
        End Sub

    End Class

End Namespace
