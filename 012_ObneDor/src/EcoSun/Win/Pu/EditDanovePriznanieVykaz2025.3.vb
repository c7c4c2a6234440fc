' Connects the editors on page 09 of the tax-return detail form to properties of the edited
' object, by passing each control and a property name string to the base form's bind helpers.
' Amount editors, prefixed BC, go through BindXpoTextEdit and then get a grouped two-decimal
' pattern through SetFormat. Plain text editors, prefixed BT, are bound without a pattern. Date
' editors, prefixed BD, go through BindXpoDateEdit. The section comments Veta H, I, J and K group
' the calls, and within each group rows are bound in ascending row order.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits Global.ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Makes only bind and format calls and holds no state of its own, so adding a field here also
    ''' needs a control field of the same name on the class, or the file will not compile. Each
    ''' property name is a plain string. The compiler does not check it, so a misspelt name still
    ''' builds.
    ''' </summary>
    Private Sub DPPOstrana09()

        '  USt Priznanie

        Me.BindXpoTextEdit(Me.BTs09dic, "S01r01DIC")

        '  Veta H

        Me.BindXpoTextEdit(Me.BCs09tabHr08prijmy, "S08tabHr08prijmy")
        ' These Veta H controls carry the s09 prefix, but the property strings use S08, so a
        ' search by control name and a search by property name lead to different prefixes. Each
        ' amount field is bound first and formatted right after, and this order holds for every BC
        ' control in the method.
        Me.BCs09tabHr08prijmy.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BCs09tabHr08vydavky, "S08tabHr08vydavky")
        Me.BCs09tabHr08vydavky.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BCs09tabHr09prijmy, "S08tabHr09prijmy")
        Me.BCs09tabHr09prijmy.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BCs09tabHr09vydavky, "S08tabHr09vydavky")
        Me.BCs09tabHr09vydavky.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BCs09tabHr10prijmy, "S08tabHr10prijmy")
        Me.BCs09tabHr10prijmy.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BCs09tabHr10vydavky, "S08tabHr10vydavky")
        Me.BCs09tabHr10vydavky.SetFormat("## ### ### ##0.00")

        ' Rows 08 to 10 each bind a prijmy and a vydavky amount, while row 11 binds one amount
        ' with no such split.
        Me.BindXpoTextEdit(Me.BCs09tabHr11, "S08tabHr11")
        Me.BCs09tabHr11.SetFormat("## ### ### ##0.00")

        '  Veta I

        Me.BindXpoTextEdit(Me.BCs09tabIr01naklady, "S09tabIr01naklady")
        Me.BCs09tabIr01naklady.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr01vynosy, "S09tabIr01vynosy")
        Me.BCs09tabIr01vynosy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr02naklady, "S09tabIr02naklady")
        Me.BCs09tabIr02naklady.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr02vynosy, "S09tabIr02vynosy")
        Me.BCs09tabIr02vynosy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr03naklady, "S09tabIr03naklady")
        Me.BCs09tabIr03naklady.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr03vynosy, "S09tabIr03vynosy")
        Me.BCs09tabIr03vynosy.SetFormat("## ### ### ##0.00")

        ' From row 04 to row 07 the first amount of each pair is bound to an obstaranie property
        ' instead of naklady, while the second stays vynosy.
        Me.BindXpoTextEdit(Me.BCs09tabIr04obstaranie, "S09tabIr04obstaranie")
        Me.BCs09tabIr04obstaranie.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr04vynosy, "S09tabIr04vynosy")
        Me.BCs09tabIr04vynosy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr05obstaranie, "S09tabIr05obstaranie")
        Me.BCs09tabIr05obstaranie.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr05vynosy, "S09tabIr05vynosy")
        Me.BCs09tabIr05vynosy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr06obstaranie, "S09tabIr06obstaranie")
        Me.BCs09tabIr06obstaranie.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr06vynosy, "S09tabIr06vynosy")
        Me.BCs09tabIr06vynosy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr07obstaranie, "S09tabIr07obstaranie")
        Me.BCs09tabIr07obstaranie.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabIr07vynosy, "S09tabIr07vynosy")
        Me.BCs09tabIr07vynosy.SetFormat("## ### ### ##0.00")

        Me.BindXpoTextEdit(Me.BTs09tabIr01druh, "S09tabIr01druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr01vplyv, "S09tabIr01vplyv")
        Me.BCs09tabIr01vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr01nazov, "S09tabIr01nazov")
        ' The control name ends in Stat, but the property string ends in lowercase stat. The
        ' string has to match the property on the bound object, not the control, and the same
        ' holds for every row below.
        Me.BindXpoTextEdit(Me.BTs09tabIr01Stat, "S09tabIr01stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr02druh, "S09tabIr02druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr02vplyv, "S09tabIr02vplyv")
        Me.BCs09tabIr02vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr02nazov, "S09tabIr02nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr02Stat, "S09tabIr02stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr03druh, "S09tabIr03druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr03vplyv, "S09tabIr03vplyv")
        Me.BCs09tabIr03vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr03nazov, "S09tabIr03nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr03Stat, "S09tabIr03stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr04druh, "S09tabIr04druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr04vplyv, "S09tabIr04vplyv")
        Me.BCs09tabIr04vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr04nazov, "S09tabIr04nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr04Stat, "S09tabIr04stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr05druh, "S09tabIr05druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr05vplyv, "S09tabIr05vplyv")
        Me.BCs09tabIr05vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr05nazov, "S09tabIr05nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr05Stat, "S09tabIr05stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr06druh, "S09tabIr06druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr06vplyv, "S09tabIr06vplyv")
        Me.BCs09tabIr06vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr06nazov, "S09tabIr06nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr06Stat, "S09tabIr06stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr07druh, "S09tabIr07druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr07vplyv, "S09tabIr07vplyv")
        Me.BCs09tabIr07vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr07nazov, "S09tabIr07nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr07Stat, "S09tabIr07stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr08druh, "S09tabIr08druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr08vplyv, "S09tabIr08vplyv")
        Me.BCs09tabIr08vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr08nazov, "S09tabIr08nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr08Stat, "S09tabIr08stat")
        ' Row 09 follows row 08 with no blank line, yet it binds the same four fields in the same
        ' order.
        Me.BindXpoTextEdit(Me.BTs09tabIr09druh, "S09tabIr09druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr09vplyv, "S09tabIr09vplyv")
        Me.BCs09tabIr09vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr09nazov, "S09tabIr09nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr09Stat, "S09tabIr09stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr10druh, "S09tabIr10druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr10vplyv, "S09tabIr10vplyv")
        Me.BCs09tabIr10vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr10nazov, "S09tabIr10nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr10Stat, "S09tabIr10stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr11druh, "S09tabIr11druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr11vplyv, "S09tabIr11vplyv")
        Me.BCs09tabIr11vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr11nazov, "S09tabIr11nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr11Stat, "S09tabIr11stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr12druh, "S09tabIr12druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr12vplyv, "S09tabIr12vplyv")
        Me.BCs09tabIr12vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr12nazov, "S09tabIr12nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr12Stat, "S09tabIr12stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr13druh, "S09tabIr13druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr13vplyv, "S09tabIr13vplyv")
        Me.BCs09tabIr13vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr13nazov, "S09tabIr13nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr13Stat, "S09tabIr13stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr14druh, "S09tabIr14druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr14vplyv, "S09tabIr14vplyv")
        Me.BCs09tabIr14vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr14nazov, "S09tabIr14nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr14Stat, "S09tabIr14stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr15druh, "S09tabIr15druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr15vplyv, "S09tabIr15vplyv")
        Me.BCs09tabIr15vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr15nazov, "S09tabIr15nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr15Stat, "S09tabIr15stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr16druh, "S09tabIr16druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr16vplyv, "S09tabIr16vplyv")
        Me.BCs09tabIr16vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr16nazov, "S09tabIr16nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr16Stat, "S09tabIr16stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr17druh, "S09tabIr17druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr17vplyv, "S09tabIr17vplyv")
        Me.BCs09tabIr17vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr17nazov, "S09tabIr17nazov")
        Me.BindXpoTextEdit(Me.BTs09tabIr17Stat, "S09tabIr17stat")

        Me.BindXpoTextEdit(Me.BTs09tabIr18druh, "S09tabIr18druh")
        Me.BindXpoTextEdit(Me.BCs09tabIr18vplyv, "S09tabIr18vplyv")
        Me.BCs09tabIr18vplyv.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs09tabIr18nazov, "S09tabIr18nazov")
        ' Row 18 is the last row of the second set. A further row needs its four control fields on
        ' the class and the vplyv SetFormat line, or that amount will show without the pattern.
        Me.BindXpoTextEdit(Me.BTs09tabIr18Stat, "S09tabIr18stat")


        '  Veta J

        Me.BindXpoTextEdit(Me.BCs09tabJr1, "S09tabJr01")
        ' The control names here are not zero-padded, Jr1 and Jr2, while the property strings are
        ' S09tabJr01 and S09tabJr02, so row numbers match only by value.
        Me.BCs09tabJr1.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabJr2, "S09tabJr02")
        Me.BCs09tabJr2.SetFormat("## ### ### ##0.00")
        ' Dates are bound through BindXpoDateEdit and get no SetFormat call, unlike the amounts.
        Me.BindXpoDateEdit(Me.BDs09tabJdatumOd, "S09tabJdatumOd")
        ' The property string ends in lowercase datumdo even though the control name and the
        ' matching from-date string use capitals.
        Me.BindXpoDateEdit(Me.BDs09tabJdatumDo, "S09tabJdatumdo")
        ' Bound as plain text with no pattern, so whatever is typed goes to the property as
        ' written.
        Me.BindXpoTextEdit(Me.BTs09tabJtin, "S09tabJtin")


        '  Veta K

        Me.BindXpoDateEdit(Me.BDs09tabKr01s01od, "S09tabKr01s01od")
        ' Each Veta K row 01 to 04 binds an od/do date pair for column s01, then four formatted
        ' amounts for columns s02 to s05, all in that order.
        Me.BindXpoDateEdit(Me.BDs09tabKr01s01do, "S09tabKr01s01do")
        Me.BindXpoTextEdit(Me.BCs09tabKr01s02, "S09tabKr01s02")
        Me.BCs09tabKr01s02.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr01s03, "S09tabKr01s03")
        Me.BCs09tabKr01s03.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr01s04, "S09tabKr01s04")
        Me.BCs09tabKr01s04.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr01s05, "S09tabKr01s05")
        Me.BCs09tabKr01s05.SetFormat("## ### ### ##0.00")

        Me.BindXpoDateEdit(Me.BDs09tabKr02s01od, "S09tabKr02s01od")
        Me.BindXpoDateEdit(Me.BDs09tabKr02s01do, "S09tabKr02s01do")
        Me.BindXpoTextEdit(Me.BCs09tabKr02s02, "S09tabKr02s02")
        Me.BCs09tabKr02s02.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr02s03, "S09tabKr02s03")
        Me.BCs09tabKr02s03.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr02s04, "S09tabKr02s04")
        Me.BCs09tabKr02s04.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr02s05, "S09tabKr02s05")
        Me.BCs09tabKr02s05.SetFormat("## ### ### ##0.00")


        Me.BindXpoDateEdit(Me.BDs09tabKr03s01od, "S09tabKr03s01od")
        Me.BindXpoDateEdit(Me.BDs09tabKr03s01do, "S09tabKr03s01do")
        Me.BindXpoTextEdit(Me.BCs09tabKr03s02, "S09tabKr03s02")
        Me.BCs09tabKr03s02.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr03s03, "S09tabKr03s03")
        Me.BCs09tabKr03s03.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr03s04, "S09tabKr03s04")
        Me.BCs09tabKr03s04.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr03s05, "S09tabKr03s05")
        Me.BCs09tabKr03s05.SetFormat("## ### ### ##0.00")

        Me.BindXpoDateEdit(Me.BDs09tabKr04s01od, "S09tabKr04s01od")
        Me.BindXpoDateEdit(Me.BDs09tabKr04s01do, "S09tabKr04s01do")
        Me.BindXpoTextEdit(Me.BCs09tabKr04s02, "S09tabKr04s02")
        Me.BCs09tabKr04s02.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr04s03, "S09tabKr04s03")
        Me.BCs09tabKr04s03.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr04s04, "S09tabKr04s04")
        Me.BCs09tabKr04s04.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr04s05, "S09tabKr04s05")
        Me.BCs09tabKr04s05.SetFormat("## ### ### ##0.00")

        ' Row 05 binds only the s04 and s05 amounts. It has no date pair and no s02 or s03, so
        ' these two controls stand without the rest of a row's fields.
        Me.BindXpoTextEdit(Me.BCs09tabKr05s04, "S09tabKr05s04")
        Me.BCs09tabKr05s04.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs09tabKr05s05, "S09tabKr05s05")
        ' The s05 amount of row 05 is the last binding. Any later page setup therefore sees all of
        ' page 09 already bound, provided it runs after this method.
        Me.BCs09tabKr05s05.SetFormat("## ### ### ##0.00")

    End Sub

End Class
End Namespace
