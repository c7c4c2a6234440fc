' Binds the editors of pages Strana 5 to Strana 8 of this partial form, which derives from
' _frmEditDetail, to properties named by strings. Each editor goes to the base class's
' BindXpoTextEdit or BindXpoDateEdit, and every amount editor then gets the same SetFormat
' pattern. The four page methods share no state beyond the form's controls, and nothing between
' them fixes the order in which they run. None of this code reads, checks or computes a value; it
' only wires up editors and sets display options.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits _frmEditDetail

#Region "Strana 5"

    ''' <summary>
    ''' Wires page 5: one tax-number editor plus seventeen Table A rows and six Table B rows, all
    ''' bound as text editors and given the amount pattern. A property name that does not match the
    ''' bound object surfaces only inside the base binding call, which is not shown here, so a
    ''' misspelled string is not caught by the compiler.
    ''' </summary>
    Private Sub DPPOstrana05()

        ' Every page method binds its own DIC editor to the same property, S01r01DIC, so the four
        ' editors show one shared value rather than four separate ones.
        MyBase.BindXpoTextEdit(Me.BTs05dic, "S01r01DIC")

        'Tabulka A
        MyBase.BindXpoTextEdit(Me.BCs05tabAr01, "S05tabAr01")
        ' The pattern string is repeated literally for each editor rather than kept in one place,
        ' so changing the amount display means editing every SetFormat call in this file. In the
        ' usual .NET numeric pattern syntax, the "0.00" tail keeps at least one integer digit and
        ' two decimals.
        Me.BCs05tabAr01.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr02, "S05tabAr02")
        Me.BCs05tabAr02.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr03, "S05tabAr03")
        Me.BCs05tabAr03.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr04, "S05tabAr04")
        Me.BCs05tabAr04.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr05, "S05tabAr05")
        Me.BCs05tabAr05.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr06, "S05tabAr06")
        Me.BCs05tabAr06.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr07, "S05tabAr07")
        Me.BCs05tabAr07.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr08, "S05tabAr08")
        Me.BCs05tabAr08.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr09, "S05tabAr09")
        Me.BCs05tabAr09.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr10, "S05tabAr10")
        Me.BCs05tabAr10.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr11, "S05tabAr11")
        Me.BCs05tabAr11.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr12, "S05tabAr12")
        Me.BCs05tabAr12.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr13, "S05tabAr13")
        Me.BCs05tabAr13.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr14, "S05tabAr14")
        Me.BCs05tabAr14.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr15, "S05tabAr15")
        Me.BCs05tabAr15.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr16, "S05tabAr16")
        Me.BCs05tabAr16.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabAr17, "S05tabAr17")
        Me.BCs05tabAr17.SetFormat("## ### ### ##0.00")

        'Tabulka B
        MyBase.BindXpoTextEdit(Me.BCs05tabBr1, "S05tabBr01")
        Me.BCs05tabBr1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabBr2, "S05tabBr02")
        Me.BCs05tabBr2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabBr3, "S05tabBr03")
        Me.BCs05tabBr3.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabBr4, "S05tabBr04")
        Me.BCs05tabBr4.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs05tabBr5, "S05tabBr05")
        Me.BCs05tabBr5.SetFormat("## ### ### ##0.00")
        ' From row 6 on, the editor name is zero-padded like its property. Rows 1 to 5 above pair
        ' unpadded editors (BCs05tabBr1) with padded properties (S05tabBr01), so a search needs
        ' both spellings.
        MyBase.BindXpoTextEdit(Me.BCs05tabBr06, "S05tabBr06")
        Me.BCs05tabBr06.SetFormat("## ### ### ##0.00")

    End Sub

#End Region

#Region "Strana 6"

    ''' <summary>
    ''' Wires page 6: Tables C1 and C2 with six rows each, then rows 1 to 3 of Table D. Here the
    ''' editor names drop the zero padding that the property names use, for example BCs06tabC1r1
    ''' against S06tabC1r01.
    ''' </summary>
    Private Sub DPPOstrana06()

        ' This is a separate editor on the shared S01r01DIC property. Editing it changes the value
        ' that the other pages' DIC editors display.
        MyBase.BindXpoTextEdit(Me.BTs06DIC, "S01r01DIC")

        ' Table C1 rows 1 to 6 map one to one to S06tabC1r01 through S06tabC1r06.
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r1, "S06tabC1r01")
        Me.BCs06tabC1r1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r2, "S06tabC1r02")
        Me.BCs06tabC1r2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r3, "S06tabC1r03")
        Me.BCs06tabC1r3.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r4, "S06tabC1r04")
        Me.BCs06tabC1r4.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r5, "S06tabC1r05")
        Me.BCs06tabC1r5.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC1r6, "S06tabC1r06")
        Me.BCs06tabC1r6.SetFormat("## ### ### ##0.00")

        ' Table C2 follows the same six-row layout as C1, with the prefix C2 in both editor and
        ' property names.
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r1, "S06tabC2r01")
        Me.BCs06tabC2r1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r2, "S06tabC2r02")
        Me.BCs06tabC2r2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r3, "S06tabC2r03")
        Me.BCs06tabC2r3.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r4, "S06tabC2r04")
        Me.BCs06tabC2r4.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r5, "S06tabC2r05")
        Me.BCs06tabC2r5.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabC2r6, "S06tabC2r06")
        Me.BCs06tabC2r6.SetFormat("## ### ### ##0.00")

        ' Table D row 1 has three amount columns, s1 to s3, and unlike rows 2 to 8 it has no pair
        ' of dates.
        MyBase.BindXpoTextEdit(Me.BCs06tabDr1s1, "S06tabDr1s1")
        Me.BCs06tabDr1s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr1s2, "S06tabDr1s2")
        Me.BCs06tabDr1s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr1s3, "S06tabDr1s3")
        Me.BCs06tabDr1s3.SetFormat("## ### ### ##0.00")

        ' Each Table D row from 2 to 8 has a datumOd and datumDo pair bound through
        ' BindXpoDateEdit. No SetFormat call follows these, so date display is left to the base
        ' binding.
        MyBase.BindXpoDateEdit(Me.BDs06tabDr2datumOd, "S06tabDr2datumOd")
        MyBase.BindXpoDateEdit(Me.BDs06tabDr2datumDo, "S06tabDr2datumDo")

        MyBase.BindXpoTextEdit(Me.BCs06tabDr2s1, "S06tabDr2s1")
        Me.BCs06tabDr2s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr2s2, "S06tabDr2s2")
        Me.BCs06tabDr2s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr2s3, "S06tabDr2s3")
        Me.BCs06tabDr2s3.SetFormat("## ### ### ##0.00")

        ' Row 3 repeats row 2's pattern: a date pair, then three amount columns.
        MyBase.BindXpoDateEdit(Me.BDs06tabDr3datumOd, "S06tabDr3datumOd")
        MyBase.BindXpoDateEdit(Me.BDs06tabDr3datumDo, "S06tabDr3datumDo")

        MyBase.BindXpoTextEdit(Me.BCs06tabDr3s1, "S06tabDr3s1")
        Me.BCs06tabDr3s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr3s2, "S06tabDr3s2")
        Me.BCs06tabDr3s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs06tabDr3s3, "S06tabDr3s3")
        Me.BCs06tabDr3s3.SetFormat("## ### ### ##0.00")
    End Sub

#End Region

#Region "Strana 7"

    ''' <summary>
    ''' Wires page 7, which continues Table D with rows 4 to 9 and then has ten rows of Table E.
    ''' Editor names use the s07 prefix throughout, but the property prefix changes partway through,
    ''' as noted below.
    ''' </summary>
    Private Sub DPPOstrana07()
        'Strana 7

        MyBase.BindXpoTextEdit(Me.BTs07dic, "S01r01DIC")

        ' Rows 4 to 6 appear on page 7 but bind to properties with the S06 prefix
        ' (S06tabDr4datumOd and onward). Renaming these controls or properties to match the page
        ' would break the binding strings.
        MyBase.BindXpoDateEdit(Me.BDs07tabDr4datumOd, "S06tabDr4datumOd")
        MyBase.BindXpoDateEdit(Me.BDs07tabDr4datumDo, "S06tabDr4datumDo")

        MyBase.BindXpoTextEdit(Me.BCs07tabDr4s1, "S06tabDr4s1")
        Me.BCs07tabDr4s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr4s2, "S06tabDr4s2")
        Me.BCs07tabDr4s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr4s3, "S06tabDr4s3")
        Me.BCs07tabDr4s3.SetFormat("## ### ### ##0.00")

        MyBase.BindXpoDateEdit(Me.BDs07tabDr5datumOd, "S06tabDr5datumOd")
        MyBase.BindXpoDateEdit(Me.BDs07tabDr5datumDo, "S06tabDr5datumDo")

        MyBase.BindXpoTextEdit(Me.BCs07tabDr5s1, "S06tabDr5s1")
        Me.BCs07tabDr5s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr5s2, "S06tabDr5s2")
        Me.BCs07tabDr5s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr5s3, "S06tabDr5s3")
        Me.BCs07tabDr5s3.SetFormat("## ### ### ##0.00")

        MyBase.BindXpoDateEdit(Me.BDs07tabDr6datumOd, "S06tabDr6datumOd")
        MyBase.BindXpoDateEdit(Me.BDs07tabDr6datumDo, "S06tabDr6datumDo")

        MyBase.BindXpoTextEdit(Me.BCs07tabDr6s1, "S06tabDr6s1")
        Me.BCs07tabDr6s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr6s2, "S06tabDr6s2")
        Me.BCs07tabDr6s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr6s3, "S06tabDr6s3")
        Me.BCs07tabDr6s3.SetFormat("## ### ### ##0.00")

        ' From row 7 on, the property names switch to the S07 prefix, matching the editor names.
        MyBase.BindXpoDateEdit(Me.BDs07tabDr7datumOd, "S07tabDr7datumOd")
        MyBase.BindXpoDateEdit(Me.BDs07tabDr7datumDo, "S07tabDr7datumDo")

        MyBase.BindXpoTextEdit(Me.BCs07tabDr7s1, "S07tabDr7s1")
        Me.BCs07tabDr7s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr7s2, "S07tabDr7s2")
        Me.BCs07tabDr7s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr7s3, "S07tabDr7s3")
        Me.BCs07tabDr7s3.SetFormat("## ### ### ##0.00")

        MyBase.BindXpoDateEdit(Me.BDs07tabDr8datumOd, "S07tabDr8datumOd")
        MyBase.BindXpoDateEdit(Me.BDs07tabDr8datumDo, "S07tabDr8datumDo")

        MyBase.BindXpoTextEdit(Me.BCs07tabDr8s1, "S07tabDr8s1")
        Me.BCs07tabDr8s1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr8s2, "S07tabDr8s2")
        Me.BCs07tabDr8s2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabDr8s3, "S07tabDr8s3")
        Me.BCs07tabDr8s3.SetFormat("## ### ### ##0.00")

        ' Row 9 has no date pair, and its three editors are made read-only after binding. The user
        ' can see what the bound S07tabDr9 properties hold but cannot type into them.
        MyBase.BindXpoTextEdit(Me.BCs07tabDr9s1, "S07tabDr9s1")
        Me.BCs07tabDr9s1.SetFormat("## ### ### ##0.00")
        Me.BCs07tabDr9s1.ReadOnly = True
        MyBase.BindXpoTextEdit(Me.BCs07tabDr9s2, "S07tabDr9s2")
        Me.BCs07tabDr9s2.SetFormat("## ### ### ##0.00")
        Me.BCs07tabDr9s2.ReadOnly = True
        MyBase.BindXpoTextEdit(Me.BCs07tabDr9s3, "S07tabDr9s3")
        Me.BCs07tabDr9s3.SetFormat("## ### ### ##0.00")
        Me.BCs07tabDr9s3.ReadOnly = True

        ' Table E reverses the padding found elsewhere: editors are padded (BCs07tabEr01) while
        ' properties are not (S07tabEr1), up to row 10, where both use two digits.
        MyBase.BindXpoTextEdit(Me.BCs07tabEr01, "S07tabEr1")
        Me.BCs07tabEr01.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr02, "S07tabEr2")
        Me.BCs07tabEr02.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr03, "S07tabEr3")
        Me.BCs07tabEr03.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr04, "S07tabEr4")
        Me.BCs07tabEr04.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr05, "S07tabEr5")
        Me.BCs07tabEr05.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr06, "S07tabEr6")
        Me.BCs07tabEr06.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr07, "S07tabEr7")
        Me.BCs07tabEr07.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr08, "S07tabEr8")
        Me.BCs07tabEr08.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr09, "S07tabEr9")
        Me.BCs07tabEr09.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs07tabEr10, "S07tabEr10")
        Me.BCs07tabEr10.SetFormat("## ### ### ##0.00")
    End Sub

#End Region

#Region "Strana 8"

    ''' <summary>
    ''' Wires page 8: Table F with three rows, Table G in three groups (G1 and G2 with three rows,
    ''' G3 with four), and Table H. The tax-number editor on this page again binds to the shared
    ''' S01r01DIC property.
    ''' </summary>
    Private Sub DPPOstrana08()

        MyBase.BindXpoTextEdit(Me.BTs08dic, "S01r01DIC")

        ' Table F rows 1 to 3 use unpadded numbers in both editor and property names.
        MyBase.BindXpoTextEdit(Me.BCs08tabFr1, "S08tabFr1")
        Me.BCs08tabFr1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabFr2, "S08tabFr2")
        Me.BCs08tabFr2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabFr3, "S08tabFr3")
        Me.BCs08tabFr3.SetFormat("## ### ### ##0.00")

        ' Group G1 binds three rows. G2 and G3 below follow the same naming scheme, with G3 adding
        ' a fourth row.
        MyBase.BindXpoTextEdit(Me.BCs08tabG1r1, "S08tabG1r1")
        Me.BCs08tabG1r1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG1r2, "S08tabG1r2")
        Me.BCs08tabG1r2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG1r3, "S08tabG1r3")
        Me.BCs08tabG1r3.SetFormat("## ### ### ##0.00")

        MyBase.BindXpoTextEdit(Me.BCs08tabG2r1, "S08tabG2r1")
        Me.BCs08tabG2r1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG2r2, "S08tabG2r2")
        Me.BCs08tabG2r2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG2r3, "S08tabG2r3")
        Me.BCs08tabG2r3.SetFormat("## ### ### ##0.00")

        MyBase.BindXpoTextEdit(Me.BCs08tabG3r1, "S08tabG3r1")
        Me.BCs08tabG3r1.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG3r2, "S08tabG3r2")
        Me.BCs08tabG3r2.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG3r3, "S08tabG3r3")
        Me.BCs08tabG3r3.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabG3r4, "S08tabG3r4")
        Me.BCs08tabG3r4.SetFormat("## ### ### ##0.00")

        ' Table H row 1 is a single amount. Rows 2 to 7 each have two editors, prijmy and vydavky,
        ' bound to properties carrying the same suffix.
        MyBase.BindXpoTextEdit(Me.BCs08tabHr01, "S08tabHr01")
        Me.BCs08tabHr01.SetFormat("## ### ### ##0.00")
        ' Each row from 2 to 7 binds prijmy first and vydavky second. Every editor in the pair
        ' gets its own SetFormat call, so a new row needs both calls for both editors.
        MyBase.BindXpoTextEdit(Me.BCs08tabHr02prijmy, "S08tabHr02prijmy")
        Me.BCs08tabHr02prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr02vydavky, "S08tabHr02vydavky")
        Me.BCs08tabHr02vydavky.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr03prijmy, "S08tabHr03prijmy")
        Me.BCs08tabHr03prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr03vydavky, "S08tabHr03vydavky")
        Me.BCs08tabHr03vydavky.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr04prijmy, "S08tabHr04prijmy")
        Me.BCs08tabHr04prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr04vydavky, "S08tabHr04vydavky")
        Me.BCs08tabHr04vydavky.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr05prijmy, "S08tabHr05prijmy")
        Me.BCs08tabHr05prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr05vydavky, "S08tabHr05vydavky")
        Me.BCs08tabHr05vydavky.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr06prijmy, "S08tabHr06prijmy")
        Me.BCs08tabHr06prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr06vydavky, "S08tabHr06vydavky")
        Me.BCs08tabHr06vydavky.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr07prijmy, "S08tabHr07prijmy")
        Me.BCs08tabHr07prijmy.SetFormat("## ### ### ##0.00")
        MyBase.BindXpoTextEdit(Me.BCs08tabHr07vydavky, "S08tabHr07vydavky")
        Me.BCs08tabHr07vydavky.SetFormat("## ### ### ##0.00")
    End Sub

#End Region

End Class
End Namespace
