' Connects the numeric, date, check-box and text editors of five form pages to members of
' EditObjectDP, one Private Sub per page, and gives each numeric editor a display pattern. Each
' editor is paired with a member through the string argument of BindXpoTextEdit, BindXpoDateEdit
' or BindXpoCheckEdit, so that string, not the control's name, decides which value the editor
' shows. Every page method also binds its own editor to "S01r01DIC", so five editors share one
' member. Only DPPOstrana13 does more than bind: it writes defaults into empty or zero members,
' sets two check boxes from S13sposobPlatby and finally calls VyplnFirmuAdresu.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds the page-9 editors; the S09tabKr rows at the end follow one repeated shape, and the
    ''' last row is shorter.
    ''' </summary>
    Private Sub DPPOstrana09()
        ' The same "S01r01DIC" member is also bound in DPPOstrana10 through DPPOstrana13, each
        ' time to that page's own editor.
        BindXpoTextEdit(BTs09dic, "S01r01DIC")
        ' These BCs09tabHr editors point at S08tab members, so although the controls sit on page 9
        ' they edit S08 data; the string is what counts.
        BindXpoTextEdit(BCs09tabHr08prijmy, "S08tabHr08prijmy")

        ' Amount fields use this two-decimal pattern one call at a time, so changing how amounts
        ' display means editing every SetFormat call across all five methods.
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

        ' Hr11 has a single editor, unlike Hr08 to Hr10, which each pair prijmy with vydavky.
        BindXpoTextEdit(BCs09tabHr11, "S08tabHr11")
        BCs09tabHr11.SetFormat("## ### ### ##0.00")

        ' Ir01 to Ir03 each pair naklady with vynosy, while Ir04 to Ir07 pair obstaranie with
        ' vynosy; each half of a pair is bound and formatted separately.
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

        ' The control name has no leading zero but the member name does; the compiler does not
        ' check binding strings, so a misspelled member name is not caught at build time.
        BindXpoTextEdit(BCs09tabJr1, "S09tabJr01")
        BCs09tabJr1.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs09tabJr2, "S09tabJr02")
        BCs09tabJr2.SetFormat("## ### ### ##0.00")

        ' Each of Kr01 to Kr04 has a date range (od and do, bound with BindXpoDateEdit and given
        ' no format) followed by four amounts, s02 to s05.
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

        ' Kr05 binds only the s04 and s05 amounts, with no date range and no s02 or s03.
        BindXpoTextEdit(BCs09tabKr05s04, "S09tabKr05s04")
        BCs09tabKr05s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr05s05, "S09tabKr05s05")
        BCs09tabKr05s05.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds page 10: rows Fr01 to Fr06 and Fr14 to Fr19 have two columns, s1 and s2, and rows Fr07
    ''' to Fr13 and Fr20 to Fr23 have one editor each.
    ''' </summary>
    Private Sub DPPOstrana10()
        BindXpoTextEdit(BTs10dic, "S01r01DIC")

        BindXpoTextEdit(BCs10par17Fr01s1, "S10par17Fr01s1")
        BCs10par17Fr01s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10par17Fr01s2, "S10par17Fr01s2")
        BCs10par17Fr01s2.SetFormat("## ### ### ##0.00")

        ' The lowercase "fr" in the control name still refers to the same field, because Visual
        ' Basic identifiers are not case-sensitive; the member string uses "Fr".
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
    ''' Binds page 11, which continues the S10par17 numbering from page 10 and then adds the
    ''' S11podiely rows.
    ''' </summary>
    Private Sub DPPOstrana11()
        BindXpoTextEdit(BTs11dic, "S01r01DIC")

        ' The editors carry the s11 prefix but are bound to S10par17Fr24 to Fr31, the rows that
        ' follow Fr23 from DPPOstrana10.
        BindXpoTextEdit(BCs11par17Fr24, "S10par17Fr24")
        BCs11par17Fr24.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr25, "S10par17Fr25")
        BCs11par17Fr25.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr26, "S10par17Fr26")
        BCs11par17Fr26.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr27, "S10par17Fr27")
        BCs11par17Fr27.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr28, "S10par17Fr28")
        ' Fr28 uses "#0", a whole-number pattern with no group spacing, unlike the two-decimal
        ' amounts around it.
        BCs11par17Fr28.SetFormat("#0")
        BindXpoTextEdit(BCs11par17Fr29, "S10par17Fr29")
        BCs11par17Fr29.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr30, "S10par17Fr30")
        BCs11par17Fr30.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr31, "S10par17Fr31")
        BCs11par17Fr31.SetFormat("## ### ### ##0.00")

        ' The podiely rows run from R01 to R09; only R04 to R06 are split into s1 and s2 columns.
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
        ' R08 is shown as a whole number with "#0", like Fr28 above.
        BCs11podielyR08.SetFormat("#0")
        BindXpoTextEdit(BCs11podielyR09, "S11podielyR09")
        BCs11podielyR09.SetFormat("## ### ### ##0.00")
    End Sub


    ''' <summary>
    ''' Binds page 12: two check boxes, five c4 rows, one set of recipient fields and one text
    ''' field.
    ''' </summary>
    Private Sub DPPOstrana12()
        BindXpoTextEdit(BTs12dic, "S01r01DIC")

        ' Check boxes are bound with BindXpoCheckEdit and get no format.
        BindXpoCheckEdit(BChs12c4par50, "S12c4par50")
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
        ' Row r5 uses "# ##0", a whole-number pattern with group spacing and no decimals, unlike
        ' r1 to r4.
        BCs12c4r5.SetFormat("# ##0")

        ' The "1" in the control name has no match in the member name; only this one recipient set
        ' is bound here.
        BindXpoTextEdit(BCs12prijimatel1suma, "S12prijimatelSuma")
        BCs12prijimatel1suma.SetFormat("## ### ### ##0.00")

        ' The recipient fields are plain text editors with no SetFormat, so the identifier and
        ' postal-code values keep whatever text the member holds.
        BindXpoTextEdit(BTs12prijimatelICO, "S12prijimatelICO")
        ' The control names are shortened forms of their members: Pravna is bound to PravnaForma,
        ' and Meno to ObchodneMeno.
        BindXpoTextEdit(BTs12prijimatelPravna, "S12prijimatelPravnaForma")
        BindXpoTextEdit(BTs12prijimatelMeno, "S12prijimatelObchodneMeno")
        BindXpoTextEdit(BTs12prijimatelUlica, "S12prijimatelUlica")
        BindXpoTextEdit(BTs12prijimatelCislo, "S12prijimatelCislo")
        BindXpoTextEdit(BTs12prijimatelPSC, "S12prijimatelPSC")
        BindXpoTextEdit(BTs12prijimatelObec, "S12prijimatelObec")


        ' The editor name drops the "osobitne" part that the member name has.
        BindXpoTextEdit(BTs12Zaznamy, "S12osobitneZaznamy")
    End Sub

    ''' <summary>
    ''' Binds page 13 and also sets some values: it fills defaults into empty members, sets the
    ''' payment-method boxes by hand, and ends with VyplnFirmuAdresu.
    ''' </summary>
    Private Sub DPPOstrana13()
        BindXpoTextEdit(BTs13dic, "S01r01DIC")
        ' Name, address and contact fields are bound as plain text with no display pattern.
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
        BindXpoTextEdit(BCs13pocetPriloh, "S13pocetPriloh")
        ' The attachment count is shown as a whole number with "##0".
        BCs13pocetPriloh.SetFormat("##0")
        ' This runs after binding, on every call, so a stored count of 0 cannot survive: it
        ' becomes 2 each time the page is set up, while any other value, including negatives, is
        ' left alone.
        If EditObjectDP.S13pocetPriloh = 0 Then
            EditObjectDP.S13pocetPriloh = 2
        End If

        BindXpoDateEdit(BDs13datumVyhlasenia, "S13datumVyhlasenia")
        ' The CType cast throws an InvalidCastException unless AplikaciaData is an
        ' AplikaciaDataEcosun, so the page cannot be set up under any other application data type.
        Dim rok As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok()
        ' An empty date is replaced with DateTime.Now, which includes the current time of day, not
        ' just the date.
        If EditObjectDP.S13datumVyhlasenia.IsEmpty Then
            EditObjectDP.S13datumVyhlasenia = DateTime.Now
        End If
        ' The control name ends in "17g" but the member string ends in "17f"; the string decides
        ' which member is edited.
        BindXpoCheckEdit(BChs13ziadam17g, "S13ziadam17f")


        ' There are five installment rows, each with a date and an amount; the amounts use a
        ' shorter pattern, "### ### ##0.00", than the other pages.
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

        BindXpoDateEdit(BDs13datumPodpis, "S13datumPodpis")
        If (EditObjectDP.S13datumPodpis.IsEmpty()) Then
        End If
        ' This box is bound to VratitPreplatok, a member without the S13 prefix.
        BindXpoCheckEdit(BChs13ziadamPreplatok, "VratitPreplatok")
        ' The two payment-method boxes are not bound; they are set once from S13sposobPlatby, so
        ' ticking them does not change S13sposobPlatby within this method.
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
        BindXpoTextEdit(BTs13iban, "S13platbaIBAN")
        ' The editor named datumstatutar edits S13datumPreplatok, which, like S13datumVyhlasenia,
        ' defaults to the current date and time when it is empty.
        BindXpoDateEdit(BDs13datumstatutar, "S13datumPreplatok")
        If EditObjectDP.S13datumPreplatok.IsEmpty Then
            EditObjectDP.S13datumPreplatok = DateTime.Now
        End If

        ' This is called only after every page-13 binding and default is in place, and it is
        ' called with False.
        EditObjectDP.VyplnFirmuAdresu(False)
    End Sub

End Class
End Namespace
