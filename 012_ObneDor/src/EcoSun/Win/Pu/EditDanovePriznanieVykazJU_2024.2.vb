' Binds the edit controls of five consecutive form pages to properties of
' XPDanPriznanieVykazJU_2024, with one private method per page. Each property name is passed
' through NameOf, so a renamed or removed property fails at compile time rather than as a wrong
' string at runtime. Text, check and date controls go through BindXpoTextEdit, BindXpoCheckEdit
' and BindXpoDateEdit by control kind, and nearly every amount control then gets the same display
' pattern through SetFormat. Each page method starts by binding its own DIC text box to the single
' property S01r01DIC, so the five boxes share one source value. Tables do not always stop at a
' page boundary: tab2 rows 06 to 12 are bound in DPFOBstrana07, not in DPFOBstrana06.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds page three. It covers the shared DIC box and the row 35 block of one flag, an amount,
    ''' a month count and two dates. It also binds the amounts for rows 036, 036a, 037 and 038, and
    ''' thirteen tab1 rows, each made of a prijmy amount and a vydavky amount.
    ''' </summary>
    Private Sub DPFOBstrana03()
        ' This DIC box is tied to S01r01DIC, the same property that the DIC boxes of pages four to
        ' seven are bound to, so all five show one value rather than a copy per page.
        BindXpoTextEdit(BTs03dic, NameOf(XPDanPriznanieVykazJU_2024.S01r01DIC))

        ' The row 35 block mixes control kinds: a check box for the flag, numeric text boxes for
        ' the amount and the month count, and date edits for the two dates, each bound through the
        ' helper that matches its kind.
        BindXpoCheckEdit(BCs03r35danovyBonus, NameOf(XPDanPriznanieVykazJU_2024.S03r35danovyBonus))
        BindXpoTextEdit(BCs03r35zaplateneUroky, NameOf(XPDanPriznanieVykazJU_2024.S03r35zaplateneUroky))
        ' The pattern has eleven integer digit positions in space-separated groups, a mandatory
        ' final 0 and exactly two decimals, so zero reads as 0.00 and 1234567.5 falls into the
        ' groups 1, 234 and 567 followed by .50. The same literal string is repeated at every
        ' amount control in this class, so changing the display means editing each SetFormat call.
        BCs03r35zaplateneUroky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r35mesiace, NameOf(XPDanPriznanieVykazJU_2024.S03r35mesiace))
        ' #0 keeps the month count a whole number with at least one digit, so a count of 0 shows
        ' as 0 rather than blank and 12 shows as 12.
        BCs03r35mesiace.SetFormat("#0")
        ' Binding follows the property string, not the control name. BDs03r35datumUrocenieUveru is
        ' tied to S03r35datumUveru, so trace where a value is edited by searching for the property
        ' name.
        BindXpoDateEdit(BDs03r35datumUrocenieUveru, NameOf(XPDanPriznanieVykazJU_2024.S03r35datumUveru))
        BindXpoDateEdit(BDs03r35datumZmluvaUver, NameOf(XPDanPriznanieVykazJU_2024.S03r35datumZmluvaUver))

        ' Rows 036 and 036a are separate properties on separate controls. This method computes
        ' neither amount from the other; it only binds and formats them.
        BindXpoTextEdit(BCs03r36, NameOf(XPDanPriznanieVykazJU_2024.S03r036))
        BCs03r36.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r36a, NameOf(XPDanPriznanieVykazJU_2024.S03r036a))
        BCs03r36a.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r37, NameOf(XPDanPriznanieVykazJU_2024.S03r037))
        BCs03r37.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r38, NameOf(XPDanPriznanieVykazJU_2024.S03r038))
        BCs03r38.SetFormat("## ### ### ##0.00")

        ' Every tab1 row from 01 to 13 has the same shape: a prijmy control and a vydavky control,
        ' each bound and then given the two-decimal pattern. Adding a row therefore needs a new
        ' pair of properties, a pair of controls and four lines here.
        BindXpoTextEdit(BCs03tab1r01prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r01prijmy))
        BCs03tab1r01prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r01vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r01vydavky))
        BCs03tab1r01vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r02prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r02prijmy))
        BCs03tab1r02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r02vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r02vydavky))
        BCs03tab1r02vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r03prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r03prijmy))
        BCs03tab1r03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r03vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r03vydavky))
        BCs03tab1r03vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r04prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r04prijmy))
        BCs03tab1r04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r04vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r04vydavky))
        BCs03tab1r04vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r05prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r05prijmy))
        BCs03tab1r05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r05vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r05vydavky))
        BCs03tab1r05vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r06prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r06prijmy))
        BCs03tab1r06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r06vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r06vydavky))
        BCs03tab1r06vydavky.SetFormat("## ### ### ##0.00")

        ' Row 07 uses controls named with an s04 prefix but binds them to the S03 tab1 row 07
        ' properties, like its neighbours. Visual Basic ignores identifier case, so
        ' BCS04tab1r07vydavky refers to the same control whatever case its declaration uses.
        BindXpoTextEdit(BCs04tab1r07prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r07prijmy))
        BCs04tab1r07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCS04tab1r07vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r07vydavky))
        BCS04tab1r07vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r08prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r08prijmy))
        BCs03tab1r08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r08vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r08vydavky))
        BCs03tab1r08vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r09prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r09prijmy))
        BCs03tab1r09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r09vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r09vydavky))
        BCs03tab1r09vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r10prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r10prijmy))
        BCs03tab1r10prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r10vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r10vydavky))
        BCs03tab1r10vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r11prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r11prijmy))
        BCs03tab1r11prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r11vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r11vydavky))
        BCs03tab1r11vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r12prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r12prijmy))
        BCs03tab1r12prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r12vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r12vydavky))
        BCs03tab1r12vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03tab1r13prijmy, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r13prijmy))
        BCs03tab1r13prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03tab1r13vydavky, NameOf(XPDanPriznanieVykazJU_2024.S03tab1r13vydavky))
        BCs03tab1r13vydavky.SetFormat("## ### ### ##0.00")
    End Sub


    ''' <summary>
    ''' Binds page four. It covers the shared DIC box, a set of S04 check boxes and one amount,
    ''' S04poistne. It also binds the tab1a and tab1b tables, whose rows each hold a zaciatok amount
    ''' and a koniec amount: six rows in tab1a and two in tab1b.
    ''' </summary>
    Private Sub DPFOBstrana04()
        BindXpoTextEdit(BTs04DIC, NameOf(XPDanPriznanieVykazJU_2024.S01r01DIC))

        ' Each flag is its own property with its own check box. The binding sets no exclusion
        ' between them, so this method does not stop two flags from being set together.
        BindXpoCheckEdit(BCs04mikrodanovnik, NameOf(XPDanPriznanieVykazJU_2024.S04mikrodanovnik))
        BindXpoCheckEdit(BCs04vydavkyPar6ods12, NameOf(XPDanPriznanieVykazJU_2024.S04vydavkyPar6ods12))

        BindXpoCheckEdit(BCs04vydavkyPar6ods3, NameOf(XPDanPriznanieVykazJU_2024.S04vydavkyPar6ods3))
        BindXpoCheckEdit(BCs04vydavkyPar6ods4, NameOf(XPDanPriznanieVykazJU_2024.S04vydavkyPar6ods4))
        BindXpoCheckEdit(BCs04vydavkyPercPar6ods12, NameOf(XPDanPriznanieVykazJU_2024.S04vydavkyPercPar6ods12))
        BindXpoCheckEdit(BCs04vydavkyPercPar6ods4, NameOf(XPDanPriznanieVykazJU_2024.S04vydavkyPercPar6ods4))

        BindXpoTextEdit(BCs04poistne, NameOf(XPDanPriznanieVykazJU_2024.S04poistne))
        BCs04poistne.SetFormat("## ### ### ##0.00")


        ' The KR flags are four independent check boxes, uplatnujem and ukoncujem each for
        ' Par6ods12 and Par6ods34, bound one to one.
        BindXpoCheckEdit(BCs04uplatnujemKRPar6ods12, NameOf(XPDanPriznanieVykazJU_2024.S04uplatnujemKRPar6ods12))
        BindXpoCheckEdit(BCs04uplatnujemKRPar6ods34, NameOf(XPDanPriznanieVykazJU_2024.S04uplatnujemKRPar6ods34))
        BindXpoCheckEdit(BCs04ukoncujemKRPar6ods12, NameOf(XPDanPriznanieVykazJU_2024.S04ukoncujemKRPar6ods12))
        BindXpoCheckEdit(BCs04ukoncujemKRPar6ods34, NameOf(XPDanPriznanieVykazJU_2024.S04ukoncujemKRPar6ods34))


        ' Each tab1a row pairs a zaciatok amount with a koniec amount. The row 01 koniec control
        ' is spelled BCs04Tab1ar01koniec, which Visual Basic resolves regardless of case.
        BindXpoTextEdit(BCs04tab1ar01zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar01zaciatok))
        BCs04tab1ar01zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04Tab1ar01koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar01koniec))
        BCs04Tab1ar01koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1ar02zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar02zaciatok))
        BCs04tab1ar02zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1ar02koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar02koniec))
        BCs04tab1ar02koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1ar03zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar03zaciatok))
        BCs04tab1ar03zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1ar03koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar03koniec))
        BCs04tab1ar03koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1ar04zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar04zaciatok))
        BCs04tab1ar04zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1ar04koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar04koniec))
        BCs04tab1ar04koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1ar05zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar05zaciatok))
        BCs04tab1ar05zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1ar05koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar05koniec))
        BCs04tab1ar05koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1ar06zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar06zaciatok))
        BCs04tab1ar06zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1ar06koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1ar06koniec))
        BCs04tab1ar06koniec.SetFormat("## ### ### ##0.00")

        ' Tab1b holds only rows 01 and 02, bound with the same zaciatok and koniec shape and the
        ' same pattern as tab1a.
        BindXpoTextEdit(BCs04tab1br01zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1br01zaciatok))
        BCs04tab1br01zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1br01koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1br01koniec))
        BCs04tab1br01koniec.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04tab1br02zaciatok, NameOf(XPDanPriznanieVykazJU_2024.S04tab1br02zaciatok))
        BCs04tab1br02zaciatok.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04tab1br02koniec, NameOf(XPDanPriznanieVykazJU_2024.S04tab1br02koniec))
        BCs04tab1br02koniec.SetFormat("## ### ### ##0.00")
    End Sub


    ''' <summary>
    ''' Binds page five. It covers the shared DIC box and single amounts for rows 039 to 046 and 051
    ''' to 055. Rows 047 to 050 are each split into three amounts, with the suffixes _02strata,
    ''' _03odpocet and _04odpocet.
    ''' </summary>
    Private Sub DPFOBstrana05()
        BindXpoTextEdit(BTs05dic, NameOf(XPDanPriznanieVykazJU_2024.S01r01DIC))
        ' Rows 039 through 046 each get one amount control, bound to the S05 property with the
        ' same number and given the two-decimal pattern.
        BindXpoTextEdit(BCs05r039, NameOf(XPDanPriznanieVykazJU_2024.S05r039))
        BCs05r039.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r040, NameOf(XPDanPriznanieVykazJU_2024.S05r040))
        BCs05r040.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r041, NameOf(XPDanPriznanieVykazJU_2024.S05r041))
        BCs05r041.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r042, NameOf(XPDanPriznanieVykazJU_2024.S05r042))
        BCs05r042.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r043, NameOf(XPDanPriznanieVykazJU_2024.S05r043))
        BCs05r043.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r044, NameOf(XPDanPriznanieVykazJU_2024.S05r044))
        BCs05r044.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r045, NameOf(XPDanPriznanieVykazJU_2024.S05r045))
        BCs05r045.SetFormat("## ### ### ##0.00")



        BindXpoTextEdit(BCs05r046, NameOf(XPDanPriznanieVykazJU_2024.S05r046))
        BCs05r046.SetFormat("## ### ### ##0.00")


        ' Rows 047 to 050 are three-column rows. The control names drop the leading zero
        ' (BCs05r47_...) while the properties keep it (S05r047_...), so match controls to
        ' properties by row number and suffix, not by exact text.
        BindXpoTextEdit(BCs05r47_02strata, NameOf(XPDanPriznanieVykazJU_2024.S05r047_02strata))
        BCs05r47_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r47_03odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r047_03odpocet))
        BCs05r47_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r47_04odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r047_04odpocet))
        BCs05r47_04odpocet.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r48_02strata, NameOf(XPDanPriznanieVykazJU_2024.S05r048_02strata))
        BCs05r48_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r48_03odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r048_03odpocet))
        BCs05r48_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r48_04odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r048_04odpocet))
        BCs05r48_04odpocet.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r49_02strata, NameOf(XPDanPriznanieVykazJU_2024.S05r049_02strata))
        BCs05r49_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r49_03odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r049_03odpocet))
        BCs05r49_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r49_04odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r049_04odpocet))
        BCs05r49_04odpocet.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r50_02strata, NameOf(XPDanPriznanieVykazJU_2024.S05r050_02strata))
        BCs05r50_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r50_03odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r050_03odpocet))
        BCs05r50_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r50_04odpocet, NameOf(XPDanPriznanieVykazJU_2024.S05r050_04odpocet))
        BCs05r50_04odpocet.SetFormat("## ### ### ##0.00")


        ' Rows 051 to 055 go back to one amount control per row, after the three-column rows.
        BindXpoTextEdit(BCs05r051, NameOf(XPDanPriznanieVykazJU_2024.S05r051))
        BCs05r051.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r052, NameOf(XPDanPriznanieVykazJU_2024.s05r052))
        BCs05r052.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r053, NameOf(XPDanPriznanieVykazJU_2024.S05r053))
        BCs05r053.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r054, NameOf(XPDanPriznanieVykazJU_2024.S05r054))
        BCs05r054.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r055, NameOf(XPDanPriznanieVykazJU_2024.S05r055))
        BCs05r055.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds page six: the shared DIC box, the amounts for rows 056 to 065, and only rows 01 to 05
    ''' of the S06 tab2 table. The later tab2 rows are bound in DPFOBstrana07.
    ''' </summary>
    Private Sub DPFOBstrana06()


        BindXpoTextEdit(BTs06DIC, NameOf(XPDanPriznanieVykazJU_2024.S01r01DIC))

        ' Rows 056 to 065 are ten consecutive single amounts, each control bound to the S06
        ' property with the same number.
        BindXpoTextEdit(BCs06r056, NameOf(XPDanPriznanieVykazJU_2024.S06r056))
        BCs06r056.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r057, NameOf(XPDanPriznanieVykazJU_2024.S06r057))
        BCs06r057.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r058, NameOf(XPDanPriznanieVykazJU_2024.S06r058))
        BCs06r058.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r059, NameOf(XPDanPriznanieVykazJU_2024.S06r059))
        BCs06r059.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r060, NameOf(XPDanPriznanieVykazJU_2024.S06r060))
        BCs06r060.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r061, NameOf(XPDanPriznanieVykazJU_2024.S06r061))
        BCs06r061.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r062, NameOf(XPDanPriznanieVykazJU_2024.S06r062))
        BCs06r062.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r063, NameOf(XPDanPriznanieVykazJU_2024.S06r063))
        BCs06r063.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r064, NameOf(XPDanPriznanieVykazJU_2024.S06r064))
        BCs06r064.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r065, NameOf(XPDanPriznanieVykazJU_2024.S06r065))
        BCs06r065.SetFormat("## ### ### ##0.00")


        ' Tab2 rows pair a prijmy amount with a vydavky amount, like tab1 on page three. The table
        ' continues in DPFOBstrana07 from row 06, so any change to the tab2 layout touches both
        ' methods.
        BindXpoTextEdit(BCs06tab2r01prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r01prijmy))
        BCs06tab2r01prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r01vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r01vydavky))
        BCs06tab2r01vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r02prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r02prijmy))
        BCs06tab2r02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r02vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r02vydavky))
        BCs06tab2r02vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r03prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r03prijmy))
        BCs06tab2r03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r03vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r03vydavky))
        BCs06tab2r03vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r04prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r04prijmy))
        BCs06tab2r04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r04vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r04vydavky))
        BCs06tab2r04vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r05prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r05prijmy))
        BCs06tab2r05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r05vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r05vydavky))
        BCs06tab2r05vydavky.SetFormat("## ### ### ##0.00")


    End Sub
    ''' <summary>
    ''' Binds page seven. It covers the shared DIC box, tab2 rows 06 to 12 carried over from page
    ''' six, and the amounts for rows 066 to 068, which keep their S06 property names. It also binds
    ''' tab3 rows 01 to 09 under S07 names.
    ''' </summary>
    Private Sub DPFOBstrana07()


        BindXpoTextEdit(BTs07dic, NameOf(XPDanPriznanieVykazJU_2024.S01r01DIC))


        ' These controls and properties carry the S06 prefix even though this is the page seven
        ' method. They continue the tab2 table that DPFOBstrana06 starts.
        BindXpoTextEdit(BCs06tab2r06prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r06prijmy))
        BCs06tab2r06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r06vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r06vydavky))
        BCs06tab2r06vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r07prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r07prijmy))
        BCs06tab2r07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r07vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r07vydavky))
        BCs06tab2r07vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r08prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r08prijmy))
        BCs06tab2r08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r08vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r08vydavky))
        BCs06tab2r08vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r09prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r09prijmy))
        BCs06tab2r09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r09vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r09vydavky))
        BCs06tab2r09vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r10prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r10prijmy))
        BCs06tab2r10prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r10vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r10vydavky))
        BCs06tab2r10vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06tab2r11prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r11prijmy))
        BCs06tab2r11prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r11vydavky, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r11vydavky))
        BCs06tab2r11vydavky.SetFormat("## ### ### ##0.00")

        ' Row 12 of tab2 has only a prijmy amount bound; this method binds no vydavky control for
        ' that row.
        BindXpoTextEdit(BCs06tab2r12prijmy, NameOf(XPDanPriznanieVykazJU_2024.S06tab2r12prijmy))
        BCs06tab2r12prijmy.SetFormat("## ### ### ##0.00")


        ' Rows 066 to 068 are S06 properties placed after the end of tab2 on this page, each a
        ' single amount with the two-decimal pattern.
        BindXpoTextEdit(BCs06r066, NameOf(XPDanPriznanieVykazJU_2024.S06r066))
        BCs06r066.SetFormat("## ### ### ##0.00")


        ' The control BCs06s067 is bound to S06r067; as elsewhere, the property name passed in
        ' decides where the value is stored.
        BindXpoTextEdit(BCs06s067, NameOf(XPDanPriznanieVykazJU_2024.S06r067))
        BCs06s067.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs06r068, NameOf(XPDanPriznanieVykazJU_2024.S06r068))
        BCs06r068.SetFormat("## ### ### ##0.00")

        '--tab 3

        BindXpoTextEdit(BCs07tab3r01prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r01prijmy))
        BCs07tab3r01prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r01vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r01vydavky))
        BCs07tab3r01vydavky.SetFormat("## ### ### ##0.00")

        ' Tab3 rows 02 to 09 repeat the prijmy and vydavky pair used in tab1 and tab2, with S07
        ' property names and the same amount pattern on both columns.
        BindXpoTextEdit(BCs07tab3r02prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r02prijmy))
        BCs07tab3r02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r02vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r02vydavky))
        BCs07tab3r02vydavky.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs07tab3r03prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r03prijmy))
        BCs07tab3r03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r03vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r03vydavky))
        BCs07tab3r03vydavky.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs07tab3r04prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r04prijmy))
        BCs07tab3r04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r04vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r04vydavky))
        BCs07tab3r04vydavky.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs07tab3r05prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r05prijmy))
        BCs07tab3r05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r05vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r05vydavky))
        BCs07tab3r05vydavky.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs07tab3r06prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r06prijmy))
        BCs07tab3r06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r06vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r06vydavky))
        BCs07tab3r06vydavky.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs07tab3r07prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r07prijmy))
        BCs07tab3r07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r07vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r07vydavky))
        BCs07tab3r07vydavky.SetFormat("## ### ### ##0.00")


        BindXpoTextEdit(BCs07tab3r08prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r08prijmy))
        BCs07tab3r08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r08vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r08vydavky))
        BCs07tab3r08vydavky.SetFormat("## ### ### ##0.00")


        ' Row 09 is the last tab3 row bound. Both its prijmy and vydavky amounts are present,
        ' unlike the last tab2 row bound earlier in this method.
        BindXpoTextEdit(BCs07tab3r09prijmy, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r09prijmy))
        BCs07tab3r09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r09vydavky, NameOf(XPDanPriznanieVykazJU_2024.S07tab3r09vydavky))
        BCs07tab3r09vydavky.SetFormat("## ### ### ##0.00")

    End Sub

End Class

End Namespace
