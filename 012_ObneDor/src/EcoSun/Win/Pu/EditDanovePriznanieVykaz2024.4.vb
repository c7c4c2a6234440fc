' Connects the editor controls of one form to properties of its bound record, naming each property
' as a string. The connection uses the BindXpoTextEdit, BindXpoDateEdit and BindXpoCheckEdit
' helpers inherited from _frmEditDetail. Each private routine handles one group of controls. It
' first binds a text edit to "S01r01DIC", so that one value is shown in every group. It then binds
' amount edits in row order and gives each the same display mask, with date edits and a check edit
' placed between the amounts. The routines share only the form's controls and call neither each
' other nor anything else shown here, so this code imposes no order among them. Property names are
' plain strings, so the compiler cannot catch a misspelt or renamed property.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024

    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds the identifier plus the rows from 810 to 1190. Control and property names match suffix
    ''' for suffix here (BCs04r1061 goes to "S04r1061"), so a new row needs the same two calls: a
    ''' bind to "S04r" plus the row number, then SetFormat on that control.
    ''' </summary>
    Private Sub DPPOstrana04()

        ' Each of the five routines binds its own text edit (BTs04DIC, BTs05dic, BTs06DIC,
        ' BTs07dic, BTs08DIC) to this same "S01r01DIC" property, so all five controls point at one
        ' property.
        BindXpoTextEdit(BTs04DIC, "S01r01DIC")
        BindXpoTextEdit(BCs04r810, "S04r810")
        ' Every amount edit in this file gets this identical mask string right after its bind
        ' call. A change to how amounts are displayed therefore means editing each SetFormat call,
        ' not one shared setting.
        BCs04r810.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r820, "S04r820")
        BCs04r820.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r830, "S04r830")
        BCs04r830.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r840, "S04r840")
        BCs04r840.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r900, "S04r900")
        BCs04r900.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r910, "S04r910")
        BCs04r910.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r920, "S04r920")
        BCs04r920.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r1000, "S04r1000")
        BCs04r1000.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r1010, "S04r1010")
        BCs04r1010.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1020, "S04r1020")
        BCs04r1020.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1030, "S04r1030")
        BCs04r1030.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1040, "S04r1040")
        BCs04r1040.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1050, "S04r1050")
        BCs04r1050.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1060, "S04r1060")
        BCs04r1060.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1061, "S04r1061")
        BCs04r1061.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1062, "S04r1062")
        BCs04r1062.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1070, "S04r1070")
        BCs04r1070.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1080, "S04r1080")
        BCs04r1080.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1090, "S04r1090")
        BCs04r1090.SetFormat("## ### ### ##0.00")

        ' Row 1101 sits between 1100 and 1110, just as 1061 and 1062 follow 1060. Property names
        ' carry the row number exactly, so the numbers need not be consecutive.
        BindXpoTextEdit(BCs04r1100, "S04r1100")
        BCs04r1100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1101, "S04r1101")
        BCs04r1101.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r1110, "S04r1110")
        BCs04r1110.SetFormat("## ### ### ##0.00")
        ' This date edit sits between amount rows 1110 and 1120. It is bound through
        ' BindXpoDateEdit to "S04ddpDatum" and gets no SetFormat call, unlike the amount edits
        ' around it.
        BindXpoDateEdit(BDs04ddpDatum, "S04ddpDatum")

        BindXpoTextEdit(BCs04r1120, "S04r1120")
        BCs04r1120.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1130, "S04r1130")
        BCs04r1130.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1140, "S04r1140")
        BCs04r1140.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1150, "S04r1150")
        BCs04r1150.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1160, "S04r1160")
        BCs04r1160.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1170, "S04r1170")
        BCs04r1170.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1180, "S04r1180")
        BCs04r1180.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1190, "S04r1190")
        BCs04r1190.SetFormat("## ### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds the identifier and then two runs of amounts. The A run covers rows 01 to 17 and the B
    ''' run covers rows 01 to 06, all formatted with the common mask.
    ''' </summary>
    Private Sub DPPOstrana05()

        BindXpoTextEdit(BTs05dic, "S01r01DIC")

        ' In the A run the control suffix equals the property suffix (BCs05tabAr01 goes to
        ' "S05tabAr01"). Control and property names can therefore be derived from each other in
        ' this run.
        BindXpoTextEdit(BCs05tabAr01, "S05tabAr01")
        BCs05tabAr01.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr02, "S05tabAr02")
        BCs05tabAr02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr03, "S05tabAr03")
        BCs05tabAr03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr04, "S05tabAr04")
        BCs05tabAr04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr05, "S05tabAr05")
        BCs05tabAr05.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr06, "S05tabAr06")
        BCs05tabAr06.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr07, "S05tabAr07")
        BCs05tabAr07.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr08, "S05tabAr08")
        BCs05tabAr08.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr09, "S05tabAr09")
        BCs05tabAr09.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr10, "S05tabAr10")
        BCs05tabAr10.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr11, "S05tabAr11")
        BCs05tabAr11.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr12, "S05tabAr12")
        BCs05tabAr12.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr13, "S05tabAr13")
        BCs05tabAr13.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr14, "S05tabAr14")
        BCs05tabAr14.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr15, "S05tabAr15")
        BCs05tabAr15.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr16, "S05tabAr16")
        BCs05tabAr16.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabAr17, "S05tabAr17")
        BCs05tabAr17.SetFormat("## ### ### ##0.00")


        ' In the B run the control names for rows 1 to 5 have no leading zero, but the properties
        ' do (BCs05tabBr1 goes to "S05tabBr01"). Row 06 has the zero in both names, so neither
        ' name can be built from the other by a single rule.
        BindXpoTextEdit(BCs05tabBr1, "S05tabBr01")
        BCs05tabBr1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabBr2, "S05tabBr02")
        BCs05tabBr2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabBr3, "S05tabBr03")
        BCs05tabBr3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabBr4, "S05tabBr04")
        BCs05tabBr4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabBr5, "S05tabBr05")
        BCs05tabBr5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05tabBr06, "S05tabBr06")
        BCs05tabBr06.SetFormat("## ### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds the identifier and then the C1 and C2 runs of six rows each. It then binds rows 1 to 3
    ''' of table D, each with three amount columns s1 to s3; rows 2 and 3 also carry a from/to date
    ''' pair.
    ''' </summary>
    Private Sub DPPOstrana06()

        BindXpoTextEdit(BTs06DIC, "S01r01DIC")

        ' The C1 and C2 controls drop the leading zero that their properties keep (BCs06tabC1r1
        ' goes to "S06tabC1r01"). Both names must be looked up when adding or renaming a row.
        BindXpoTextEdit(BCs06tabC1r1, "S06tabC1r01")
        BCs06tabC1r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r2, "S06tabC1r02")
        BCs06tabC1r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r3, "S06tabC1r03")
        BCs06tabC1r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r4, "S06tabC1r04")
        BCs06tabC1r4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r5, "S06tabC1r05")
        BCs06tabC1r5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC1r6, "S06tabC1r06")
        BCs06tabC1r6.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs06tabC2r1, "S06tabC2r01")
        BCs06tabC2r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r2, "S06tabC2r02")
        BCs06tabC2r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r3, "S06tabC2r03")
        BCs06tabC2r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r4, "S06tabC2r04")
        BCs06tabC2r4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r5, "S06tabC2r05")
        BCs06tabC2r5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabC2r6, "S06tabC2r06")
        BCs06tabC2r6.SetFormat("## ### ### ##0.00")


        ' Row 1 of table D binds only the three amount columns and has no date pair, unlike rows 2
        ' to 8.
        BindXpoTextEdit(BCs06tabDr1s1, "S06tabDr1s1")
        BCs06tabDr1s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr1s2, "S06tabDr1s2")
        BCs06tabDr1s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr1s3, "S06tabDr1s3")
        BCs06tabDr1s3.SetFormat("## ### ### ##0.00")

        ' Each dated D row binds its two date edits before its three amounts. Both dates go
        ' through BindXpoDateEdit and get no mask.
        BindXpoDateEdit(BDs06tabDr2datumOd, "S06tabDr2datumOd")
        BindXpoDateEdit(BDs06tabDr2datumDo, "S06tabDr2datumDo")
        BindXpoTextEdit(BCs06tabDr2s1, "S06tabDr2s1")
        BCs06tabDr2s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr2s2, "S06tabDr2s2")
        BCs06tabDr2s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr2s3, "S06tabDr2s3")
        BCs06tabDr2s3.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs06tabDr3datumOd, "S06tabDr3datumOd")
        BindXpoDateEdit(BDs06tabDr3datumDo, "S06tabDr3datumDo")
        BindXpoTextEdit(BCs06tabDr3s1, "S06tabDr3s1")
        BCs06tabDr3s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr3s2, "S06tabDr3s2")
        BCs06tabDr3s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tabDr3s3, "S06tabDr3s3")
        BCs06tabDr3s3.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Continues table D with rows 4 to 9, then binds one check edit and the E run of ten amounts.
    ''' All of this follows the identifier bind like the other routines.
    ''' </summary>
    Private Sub DPPOstrana07()

        BindXpoTextEdit(BTs07dic, "S01r01DIC")

        ' The controls for rows 4 to 6 carry s07 in their names but are bound to properties
        ' prefixed "S06tabDr", the same prefix used for rows 1 to 3 in DPPOstrana06. The property
        ' prefix therefore does not follow the control prefix here.
        BindXpoDateEdit(BDs07tabDr4datumOd, "S06tabDr4datumOd")
        BindXpoDateEdit(BDs07tabDr4datumDo, "S06tabDr4datumDo")
        BindXpoTextEdit(BCs07tabDr4s1, "S06tabDr4s1")
        BCs07tabDr4s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr4s2, "S06tabDr4s2")
        BCs07tabDr4s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr4s3, "S06tabDr4s3")
        BCs07tabDr4s3.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs07tabDr5datumOd, "S06tabDr5datumOd")
        BindXpoDateEdit(BDs07tabDr5datumDo, "S06tabDr5datumDo")
        BindXpoTextEdit(BCs07tabDr5s1, "S06tabDr5s1")
        BCs07tabDr5s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr5s2, "S06tabDr5s2")
        BCs07tabDr5s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr5s3, "S06tabDr5s3")
        BCs07tabDr5s3.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs07tabDr6datumOd, "S06tabDr6datumOd")
        BindXpoDateEdit(BDs07tabDr6datumDo, "S06tabDr6datumDo")
        BindXpoTextEdit(BCs07tabDr6s1, "S06tabDr6s1")
        BCs07tabDr6s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr6s2, "S06tabDr6s2")
        BCs07tabDr6s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr6s3, "S06tabDr6s3")
        BCs07tabDr6s3.SetFormat("## ### ### ##0.00")

        ' From row 7 onward the property prefix becomes "S07tabDr", matching the control names
        ' again. Rows 7 and 8 each bind a date pair and three amounts, like rows 4 to 6.
        BindXpoDateEdit(BDs07tabDr7datumOd, "S07tabDr7datumOd")
        BindXpoDateEdit(BDs07tabDr7datumDo, "S07tabDr7datumDo")
        BindXpoTextEdit(BCs07tabDr7s1, "S07tabDr7s1")
        BCs07tabDr7s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr7s2, "S07tabDr7s2")
        BCs07tabDr7s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr7s3, "S07tabDr7s3")
        BCs07tabDr7s3.SetFormat("## ### ### ##0.00")

        BindXpoDateEdit(BDs07tabDr8datumOd, "S07tabDr8datumOd")
        BindXpoDateEdit(BDs07tabDr8datumDo, "S07tabDr8datumDo")
        BindXpoTextEdit(BCs07tabDr8s1, "S07tabDr8s1")
        BCs07tabDr8s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr8s2, "S07tabDr8s2")
        BCs07tabDr8s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabDr8s3, "S07tabDr8s3")
        BCs07tabDr8s3.SetFormat("## ### ### ##0.00")

        ' Row 9 has no date pair. Each of its three amount edits is set ReadOnly after binding and
        ' formatting, so the user cannot type into these boxes; they only show what the bound
        ' properties hold.
        BindXpoTextEdit(BCs07tabDr9s1, "S07tabDr9s1")
        BCs07tabDr9s1.SetFormat("## ### ### ##0.00")
        BCs07tabDr9s1.ReadOnly = True
        BindXpoTextEdit(BCs07tabDr9s2, "S07tabDr9s2")
        BCs07tabDr9s2.SetFormat("## ### ### ##0.00")
        BCs07tabDr9s2.ReadOnly = True
        BindXpoTextEdit(BCs07tabDr9s3, "S07tabDr9s3")
        BCs07tabDr9s3.SetFormat("## ### ### ##0.00")
        BCs07tabDr9s3.ReadOnly = True

        ' The only check edit in this file, bound through BindXpoCheckEdit to "S01_polLicencie".
        ' It is wired in this routine between table D and table E.
        BindXpoCheckEdit(BChs01_polLicencieE, "S01_polLicencie")

        ' The E controls are zero-padded (BCs07tabEr01), but their properties are not
        ' ("S07tabEr1"). This is the reverse of the B and C runs, so each property string has to
        ' be checked by hand.
        BindXpoTextEdit(BCs07tabEr01, "S07tabEr1")
        BCs07tabEr01.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr02, "S07tabEr2")
        BCs07tabEr02.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr03, "S07tabEr3")
        BCs07tabEr03.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr04, "S07tabEr4")
        BCs07tabEr04.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr05, "S07tabEr5")
        BCs07tabEr05.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr06, "S07tabEr6")
        BCs07tabEr06.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr07, "S07tabEr7")
        BCs07tabEr07.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr08, "S07tabEr8")
        BCs07tabEr08.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr09, "S07tabEr9")
        BCs07tabEr09.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tabEr10, "S07tabEr10")
        BCs07tabEr10.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds the identifier, the three F rows, the G1, G2 and G3 groups, and the H rows 01 to 07.
    ''' Every field here is an amount edit with the common mask, and there are no date or check
    ''' edits.
    ''' </summary>
    Private Sub DPPOstrana08()

        BindXpoTextEdit(BTs08DIC, "S01r01DIC")

        BindXpoTextEdit(BCs08tabFr1, "S08tabFr1")
        BCs08tabFr1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabFr2, "S08tabFr2")
        BCs08tabFr2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabFr3, "S08tabFr3")
        BCs08tabFr3.SetFormat("## ### ### ##0.00")

        ' G1 and G2 hold three rows each, while G3 holds four. Control and property suffixes match
        ' throughout this block (BCs08tabG3r4 goes to "S08tabG3r4").
        BindXpoTextEdit(BCs08tabG1r1, "S08tabG1r1")
        BCs08tabG1r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG1r2, "S08tabG1r2")
        BCs08tabG1r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG1r3, "S08tabG1r3")
        BCs08tabG1r3.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabG2r1, "S08tabG2r1")
        BCs08tabG2r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG2r2, "S08tabG2r2")
        BCs08tabG2r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG2r3, "S08tabG2r3")
        BCs08tabG2r3.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabG3r1, "S08tabG3r1")
        BCs08tabG3r1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r2, "S08tabG3r2")
        BCs08tabG3r2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r3, "S08tabG3r3")
        BCs08tabG3r3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabG3r4, "S08tabG3r4")
        BCs08tabG3r4.SetFormat("## ### ### ##0.00")

        ' H row 01 binds a single amount, while each later H row binds two.
        BindXpoTextEdit(BCs08tabHr01, "S08tabHr01")
        BCs08tabHr01.SetFormat("## ### ### ##0.00")

        ' From row 02 to row 07 each H row binds a "prijmy" edit and then a "vydavky" edit, each
        ' to the property with the same suffix. A new H row needs all four calls: two binds and
        ' two SetFormat calls.
        BindXpoTextEdit(BCs08tabHr02prijmy, "S08tabHr02prijmy")
        BCs08tabHr02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr02vydavky, "S08tabHr02vydavky")
        BCs08tabHr02vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabHr03prijmy, "S08tabHr03prijmy")
        BCs08tabHr03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr03vydavky, "S08tabHr03vydavky")
        BCs08tabHr03vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabHr04prijmy, "S08tabHr04prijmy")
        BCs08tabHr04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr04vydavky, "S08tabHr04vydavky")
        BCs08tabHr04vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabHr05prijmy, "S08tabHr05prijmy")
        BCs08tabHr05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr05vydavky, "S08tabHr05vydavky")
        BCs08tabHr05vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08tabHr06prijmy, "S08tabHr06prijmy")
        BCs08tabHr06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr06vydavky, "S08tabHr06vydavky")
        BCs08tabHr06vydavky.SetFormat("## ### ### ##0.00")

        ' Row 07 is the last H row bound here, and the routine ends with it.
        BindXpoTextEdit(BCs08tabHr07prijmy, "S08tabHr07prijmy")
        BCs08tabHr07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08tabHr07vydavky, "S08tabHr07vydavky")
        BCs08tabHr07vydavky.SetFormat("## ### ### ##0.00")
    End Sub


End Class
End Namespace
