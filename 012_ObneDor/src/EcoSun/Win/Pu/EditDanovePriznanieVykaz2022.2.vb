' Pairs the editors of four form pages with data members named by string, one private method per
' page, numbered 06 to 09. Amount boxes are bound as text editors and then given one shared
' display mask. Period bounds are bound as date editors, and there is a single check editor. The
' same identifier member is bound on every page, so all four pages show one value. Several member
' prefixes name a different page than the one holding the control, so the strings, not the control
' names, decide where data goes. Each method calls methods on its editor fields, so it must run
' only after those controls exist.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits _frmEditDetail

    ''' <summary>
    ''' Binds page 06: the identifier, table C in two six-row columns, and rows 1 to 3 of table D.
    ''' Each row of table D has three amount cells; rows 2 and 3 also have a from and to date.
    ''' </summary>
    Private Sub DPPOstrana06()

        ' The identifier is bound without a mask, so it stays plain text. The same member is bound
        ' again on pages 07, 08 and 09.
        BindXpoTextEdit(BTs06DIC, "S01r01DIC")
        ' Control suffixes are not zero-padded, but member names are (r1 goes to r01). The
        ' compiler doesn't check these strings, so a mismatch shows up only when the binding runs.
        BindXpoTextEdit(BCs06tabC1r1, "S06tabC1r01") : BCs06tabC1r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r2, "S06tabC1r02") : BCs06tabC1r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r3, "S06tabC1r03") : BCs06tabC1r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r4, "S06tabC1r04") : BCs06tabC1r4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r5, "S06tabC1r05") : BCs06tabC1r5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r6, "S06tabC1r06") : BCs06tabC1r6.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r1, "S06tabC2r01") : BCs06tabC2r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r2, "S06tabC2r02") : BCs06tabC2r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r3, "S06tabC2r03") : BCs06tabC2r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r4, "S06tabC2r04") : BCs06tabC2r4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r5, "S06tabC2r05") : BCs06tabC2r5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r6, "S06tabC2r06") : BCs06tabC2r6.SetFormat("## ### ### ##0.00")
        ' Row 1 of table D has no date pair, unlike rows 2 to 8. Only its three amounts s1 to s3
        ' are bound.
        BindXpoTextEdit(BCs06tabDr1s1, "S06tabDr1s1") : BCs06tabDr1s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr1s2, "S06tabDr1s2") : BCs06tabDr1s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr1s3, "S06tabDr1s3") : BCs06tabDr1s3.SetFormat("## ### ### ##0.00")
        ' Each date row takes a from (Od) and a to (Do) member. Both bounds are bound separately
        ' and get no mask.
        BindXpoDateEdit(BDs06tabDr2datumOd, "S06tabDr2datumOd")
        BindXpoDateEdit(BDs06tabDr2datumDo, "S06tabDr2datumDo")
        BindXpoTextEdit(BCs06tabDr2s1, "S06tabDr2s1") : BCs06tabDr2s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr2s2, "S06tabDr2s2") : BCs06tabDr2s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr2s3, "S06tabDr2s3") : BCs06tabDr2s3.SetFormat("## ### ### ##0.00")
        BindXpoDateEdit(BDs06tabDr3datumOd, "S06tabDr3datumOd")
        BindXpoDateEdit(BDs06tabDr3datumDo, "S06tabDr3datumDo")
        BindXpoTextEdit(BCs06tabDr3s1, "S06tabDr3s1") : BCs06tabDr3s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr3s2, "S06tabDr3s2") : BCs06tabDr3s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr3s3, "S06tabDr3s3") : BCs06tabDr3s3.SetFormat("## ### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Binds page 07: table D rows 4 to 9, the check box that heads table E, and the ten rows of
    ''' table E. Table D continues here from page 06.
    ''' </summary>
    Private Sub DPPOstrana07()

        BindXpoTextEdit(BTs07dic, "S01r01DIC")
        ' The controls for rows 4 to 6 sit on page 07, but their members keep the S06 prefix.
        ' Renaming a member to match its page would break the link to data bound under the old
        ' name.
        BindXpoDateEdit(BDs07tabDr4datumOd, "S06tabDr4datumOd")
        BindXpoDateEdit(BDs07tabDr4datumDo, "S06tabDr4datumDo")
        BindXpoTextEdit(BCs07tabDr4s1, "S06tabDr4s1") : BCs07tabDr4s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr4s2, "S06tabDr4s2") : BCs07tabDr4s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr4s3, "S06tabDr4s3") : BCs07tabDr4s3.SetFormat("## ### ### ##0.00")
        BindXpoDateEdit(BDs07tabDr5datumOd, "S06tabDr5datumOd")
        BindXpoDateEdit(BDs07tabDr5datumDo, "S06tabDr5datumDo")
        BindXpoTextEdit(BCs07tabDr5s1, "S06tabDr5s1") : BCs07tabDr5s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr5s2, "S06tabDr5s2") : BCs07tabDr5s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr5s3, "S06tabDr5s3") : BCs07tabDr5s3.SetFormat("## ### ### ##0.00")
        BindXpoDateEdit(BDs07tabDr6datumOd, "S06tabDr6datumOd")
        BindXpoDateEdit(BDs07tabDr6datumDo, "S06tabDr6datumDo")
        BindXpoTextEdit(BCs07tabDr6s1, "S06tabDr6s1") : BCs07tabDr6s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr6s2, "S06tabDr6s2") : BCs07tabDr6s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr6s3, "S06tabDr6s3") : BCs07tabDr6s3.SetFormat("## ### ### ##0.00")
        ' From row 7 on, the member prefix switches to S07 while the layout stays the same: two
        ' dates, then three amounts.
        BindXpoDateEdit(BDs07tabDr7datumOd, "S07tabDr7datumOd")
        BindXpoDateEdit(BDs07tabDr7datumDo, "S07tabDr7datumDo")
        BindXpoTextEdit(BCs07tabDr7s1, "S07tabDr7s1") : BCs07tabDr7s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr7s2, "S07tabDr7s2") : BCs07tabDr7s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr7s3, "S07tabDr7s3") : BCs07tabDr7s3.SetFormat("## ### ### ##0.00")
        BindXpoDateEdit(BDs07tabDr8datumOd, "S07tabDr8datumOd")
        BindXpoDateEdit(BDs07tabDr8datumDo, "S07tabDr8datumDo")
        BindXpoTextEdit(BCs07tabDr8s1, "S07tabDr8s1") : BCs07tabDr8s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr8s2, "S07tabDr8s2") : BCs07tabDr8s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr8s3, "S07tabDr8s3") : BCs07tabDr8s3.SetFormat("## ### ### ##0.00")

        ' The row 9 amounts are bound and masked like the others but set to ReadOnly. The user
        ' can't type into them, and they show only what the bound member holds.
        BindXpoTextEdit(BCs07tabDr9s1, "S07tabDr9s1") : BCs07tabDr9s1.SetFormat("## ### ### ##0.00") : BCs07tabDr9s1.ReadOnly = True
        BindXpoTextEdit(BCs07tabDr9s2, "S07tabDr9s2") : BCs07tabDr9s2.SetFormat("## ### ### ##0.00") : BCs07tabDr9s2.ReadOnly = True
        BindXpoTextEdit(BCs07tabDr9s3, "S07tabDr9s3") : BCs07tabDr9s3.SetFormat("## ### ### ##0.00") : BCs07tabDr9s3.ReadOnly = True

        ' A member with the S01 prefix is shown here on page 07 through a check editor. It is the
        ' only check binding in these four methods.
        BindXpoCheckEdit(BChs01_polLicencieE, "S01_polLicencie")
        ' Control names pad the row to two digits (Er01), but the member strings don't
        ' (S07tabEr1). For row 10 the two forms match.
        BindXpoTextEdit(BCs07tabEr01, "S07tabEr1") : BCs07tabEr01.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr02, "S07tabEr2") : BCs07tabEr02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr03, "S07tabEr3") : BCs07tabEr03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr04, "S07tabEr4") : BCs07tabEr04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr05, "S07tabEr5") : BCs07tabEr05.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr06, "S07tabEr6") : BCs07tabEr06.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr07, "S07tabEr7") : BCs07tabEr07.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr08, "S07tabEr8") : BCs07tabEr08.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr09, "S07tabEr9") : BCs07tabEr09.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr10, "S07tabEr10") : BCs07tabEr10.SetFormat("## ### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds page 08: the identifier, table F with three rows, table G in three groups, and rows 1
    ''' to 7 of table H.
    ''' </summary>
    Private Sub DPPOstrana08()

        BindXpoTextEdit(BTs08dic, "S01r01DIC")

        ' Table F rows have no date or split columns: one amount member per row.
        BindXpoTextEdit(BCs08tabFr1, "S08tabFr1") : BCs08tabFr1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabFr2, "S08tabFr2") : BCs08tabFr2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabFr3, "S08tabFr3") : BCs08tabFr3.SetFormat("## ### ### ##0.00")

        ' Groups G1 and G2 have three rows each, and G3 has four. The member string repeats the
        ' group and row numbers given in the control name.
        BindXpoTextEdit(BCs08tabG1r1, "S08tabG1r1") : BCs08tabG1r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG1r2, "S08tabG1r2") : BCs08tabG1r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG1r3, "S08tabG1r3") : BCs08tabG1r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG2r1, "S08tabG2r1") : BCs08tabG2r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG2r2, "S08tabG2r2") : BCs08tabG2r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG2r3, "S08tabG2r3") : BCs08tabG2r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r1, "S08tabG3r1") : BCs08tabG3r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r2, "S08tabG3r2") : BCs08tabG3r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r3, "S08tabG3r3") : BCs08tabG3r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r4, "S08tabG3r4") : BCs08tabG3r4.SetFormat("## ### ### ##0.00")

        ' Row 1 of table H is a single amount. Rows 2 to 10 each split into a prijmy member and a
        ' vydavky member, and row 11 goes back to a single amount.
        BindXpoTextEdit(BCs08tabHr01, "S08tabHr01") : BCs08tabHr01.SetFormat("## ### ### ##0.00")
        ' Each split row binds its two columns as separate members. Both get the same mask, so
        ' they display in the same way.
        BindXpoTextEdit(BCs08tabHr02prijmy, "S08tabHr02prijmy") : BCs08tabHr02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr02vydavky, "S08tabHr02vydavky") : BCs08tabHr02vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr03prijmy, "S08tabHr03prijmy") : BCs08tabHr03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr03vydavky, "S08tabHr03vydavky") : BCs08tabHr03vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr04prijmy, "S08tabHr04prijmy") : BCs08tabHr04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr04vydavky, "S08tabHr04vydavky") : BCs08tabHr04vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr05prijmy, "S08tabHr05prijmy") : BCs08tabHr05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr05vydavky, "S08tabHr05vydavky") : BCs08tabHr05vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr06prijmy, "S08tabHr06prijmy") : BCs08tabHr06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr06vydavky, "S08tabHr06vydavky") : BCs08tabHr06vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr07prijmy, "S08tabHr07prijmy") : BCs08tabHr07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr07vydavky, "S08tabHr07vydavky") : BCs08tabHr07vydavky.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds page 09: the rest of table H, table I, table J, and table K. Page 09 controls are tied
    ''' to members with both the S08 and S09 prefixes.
    ''' </summary>
    Private Sub DPPOstrana09()

        BindXpoTextEdit(BTs09dic, "S01r01DIC")

        ' Rows 8 to 11 of table H sit on page 09 but keep the S08 prefix, continuing the rows
        ' bound by DPPOstrana08.
        BindXpoTextEdit(BCs09tabHr08prijmy, "S08tabHr08prijmy") : BCs09tabHr08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabHr08vydavky, "S08tabHr08vydavky") : BCs09tabHr08vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabHr09prijmy, "S08tabHr09prijmy") : BCs09tabHr09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabHr09vydavky, "S08tabHr09vydavky") : BCs09tabHr09vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabHr10prijmy, "S08tabHr10prijmy") : BCs09tabHr10prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabHr10vydavky, "S08tabHr10vydavky") : BCs09tabHr10vydavky.SetFormat("## ### ### ##0.00")
        ' Row 11 closes table H with one unsplit amount, like row 1.
        BindXpoTextEdit(BCs09tabHr11, "S08tabHr11") : BCs09tabHr11.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs09tabIr01naklady, "S09tabIr01naklady") : BCs09tabIr01naklady.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr01vynosy, "S09tabIr01vynosy") : BCs09tabIr01vynosy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr02naklady, "S09tabIr02naklady") : BCs09tabIr02naklady.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr02vynosy, "S09tabIr02vynosy") : BCs09tabIr02vynosy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr03naklady, "S09tabIr03naklady") : BCs09tabIr03naklady.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr03vynosy, "S09tabIr03vynosy") : BCs09tabIr03vynosy.SetFormat("## ### ### ##0.00")
        ' From row 4 to row 7, the first column member is obstaranie instead of naklady. The
        ' second column stays vynosy.
        BindXpoTextEdit(BCs09tabIr04obstaranie, "S09tabIr04obstaranie") : BCs09tabIr04obstaranie.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr04vynosy, "S09tabIr04vynosy") : BCs09tabIr04vynosy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr05obstaranie, "S09tabIr05obstaranie") : BCs09tabIr05obstaranie.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr05vynosy, "S09tabIr05vynosy") : BCs09tabIr05vynosy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr06obstaranie, "S09tabIr06obstaranie") : BCs09tabIr06obstaranie.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr06vynosy, "S09tabIr06vynosy") : BCs09tabIr06vynosy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr07obstaranie, "S09tabIr07obstaranie") : BCs09tabIr07obstaranie.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabIr07vynosy, "S09tabIr07vynosy") : BCs09tabIr07vynosy.SetFormat("## ### ### ##0.00")

        ' Control names for table J are not padded (Jr1), but the members are (S09tabJr01). This
        ' is the reverse of table E on page 07.
        BindXpoTextEdit(BCs09tabJr1, "S09tabJr01") : BCs09tabJr1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabJr2, "S09tabJr02") : BCs09tabJr2.SetFormat("## ### ### ##0.00")


        ' Rows 1 to 4 of table K each bind an od and a do date for column s01, then four amounts
        ' in s02 to s05.
        BindXpoDateEdit(BDs09tabKr01s01od, "S09tabKr01s01od")
        BindXpoDateEdit(BDs09tabKr01s01do, "S09tabKr01s01do")
        BindXpoTextEdit(BCs09tabKr01s02, "S09tabKr01s02") : BCs09tabKr01s02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr01s03, "S09tabKr01s03") : BCs09tabKr01s03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr01s04, "S09tabKr01s04") : BCs09tabKr01s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr01s05, "S09tabKr01s05") : BCs09tabKr01s05.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs09tabKr02s01od, "S09tabKr02s01od")
        BindXpoDateEdit(BDs09tabKr02s01do, "S09tabKr02s01do")
        BindXpoTextEdit(BCs09tabKr02s02, "S09tabKr02s02") : BCs09tabKr02s02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr02s03, "S09tabKr02s03") : BCs09tabKr02s03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr02s04, "S09tabKr02s04") : BCs09tabKr02s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr02s05, "S09tabKr02s05") : BCs09tabKr02s05.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs09tabKr03s01od, "S09tabKr03s01od")
        BindXpoDateEdit(BDs09tabKr03s01do, "S09tabKr03s01do")
        BindXpoTextEdit(BCs09tabKr03s02, "S09tabKr03s02") : BCs09tabKr03s02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr03s03, "S09tabKr03s03") : BCs09tabKr03s03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr03s04, "S09tabKr03s04") : BCs09tabKr03s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr03s05, "S09tabKr03s05") : BCs09tabKr03s05.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs09tabKr04s01od, "S09tabKr04s01od")
        BindXpoDateEdit(BDs09tabKr04s01do, "S09tabKr04s01do")
        BindXpoTextEdit(BCs09tabKr04s02, "S09tabKr04s02") : BCs09tabKr04s02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr04s03, "S09tabKr04s03") : BCs09tabKr04s03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr04s04, "S09tabKr04s04") : BCs09tabKr04s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr04s05, "S09tabKr04s05") : BCs09tabKr04s05.SetFormat("## ### ### ##0.00")

        ' Row 5 of table K binds only columns s04 and s05. It has no dates and no s02 or s03
        ' members.
        BindXpoTextEdit(BCs09tabKr05s04, "S09tabKr05s04") : BCs09tabKr05s04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09tabKr05s05, "S09tabKr05s05") : BCs09tabKr05s05.SetFormat("## ### ### ##0.00")

    End Sub

End Class
End Namespace
