' Connects the editor controls on several pages of the EditDanovePriznanieVykazJU_2025 form to
' named properties, with one private method per page from DPFOBstrana03 to DPFOBstrana07. Each
' method passes a control and a property-name string to BindXpoTextEdit, BindXpoCheckEdit or
' BindXpoDateEdit, and for numeric text boxes it then sets a display pattern through SetFormat.
' The one piece of state the pages share is the "S01r01DIC" property: every page binds its own
' text box to it, so a single stored value appears on each page. No method here reads another
' page's controls or needs another method to have run first.
Imports System.IO.Compression

Imports ObneDor.EcoSun.Win.Party

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Party
Imports ObneDor.EcoSun.Data.Pu

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Utils

Namespace EcoSun.Win.Pu
    Partial Public Class EditDanovePriznanieVykazJU_2025
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Binds the s03 controls: the r35 group (a check box, two numbers and two dates), the
        ''' single amounts r036, r036a, r037 and r038, and thirteen prijmy/vydavky row pairs of
        ''' tab1. The property string in each call decides where a value is stored, and the compiler
        ''' never checks it, so a misspelt name only shows up at run time.
        ''' </summary>
        Private Sub DPFOBstrana03()
            ' Rozpis úveru použitého na kúpu obytného domu
            BindXpoTextEdit(Me.BTs03dic, "S01r01DIC")
            ' The r35 group mixes editor kinds, and each kind goes through its own helper: check
            ' box, amount, month count and two dates. Swapping a control for another editor type
            ' means changing the helper that binds it as well.
            BindXpoCheckEdit(Me.BCs03r35danovyBonus, "S03r35danovyBonus")
            ' This amount pattern is repeated on every money field in the file. It has eleven
            ' integer digit places, split by spaces into groups, with a mandatory units digit and
            ' two fixed decimals, so changing the width or separator means editing every SetFormat
            ' call.
            BindXpoTextEdit(Me.BCs03r35zaplateneUroky, "S03r35zaplateneUroky") : Me.BCs03r35zaplateneUroky.SetFormat("## ### ### ##0.00")
            ' Months use "#0" rather than the amount pattern, so the count shows as a whole number
            ' with at least one digit and no decimals.
            BindXpoTextEdit(Me.BCs03r35mesiace, "S03r35mesiace") : Me.BCs03r35mesiace.SetFormat("#0")
            ' Date fields get no SetFormat call. The control name and the property name differ in
            ' wording, and only the property string affects storage.
            BindXpoDateEdit(Me.BDs03r35datumUrocenieUveru, "S03r35datumUveru")
            BindXpoDateEdit(Me.BDs03r35datumZmluvaUver, "S03r35datumZmluvaUver")
            BindXpoTextEdit(Me.BCs03r36, "S03r036") : Me.BCs03r36.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03r36a, "S03r036a") : Me.BCs03r36a.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03r37, "S03r037") : Me.BCs03r37.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03r38, "S03r038") : Me.BCs03r38.SetFormat("## ### ### ##0.00")
            ' Table rows come in pairs bound to S03tab1rNNprijmy and S03tab1rNNvydavky, with NN
            ' running from 01 to 13. Adding a row takes two controls and two bind-and-format
            ' lines.
            BindXpoTextEdit(Me.BCs03tab1r01prijmy, "S03tab1r01prijmy") : Me.BCs03tab1r01prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r01vydavky, "S03tab1r01vydavky") : Me.BCs03tab1r01vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r02prijmy, "S03tab1r02prijmy") : Me.BCs03tab1r02prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r02vydavky, "S03tab1r02vydavky") : Me.BCs03tab1r02vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r03prijmy, "S03tab1r03prijmy") : Me.BCs03tab1r03prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r03vydavky, "S03tab1r03vydavky") : Me.BCs03tab1r03vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r04prijmy, "S03tab1r04prijmy") : Me.BCs03tab1r04prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r04vydavky, "S03tab1r04vydavky") : Me.BCs03tab1r04vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r05prijmy, "S03tab1r05prijmy") : Me.BCs03tab1r05prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r05vydavky, "S03tab1r05vydavky") : Me.BCs03tab1r05vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r06prijmy, "S03tab1r06prijmy") : Me.BCs03tab1r06prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r06vydavky, "S03tab1r06vydavky") : Me.BCs03tab1r06vydavky.SetFormat("## ### ### ##0.00")
            ' The row 07 controls carry an s04 or S04 prefix in their names but bind to the
            ' S03tab1r07 properties. Visual Basic identifiers are case-insensitive, so BCS04 and
            ' BCs04 differ only in spelling.
            BindXpoTextEdit(Me.BCs04tab1r07prijmy, "S03tab1r07prijmy") : Me.BCs04tab1r07prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCS04tab1r07vydavky, "S03tab1r07vydavky") : Me.BCS04tab1r07vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r08prijmy, "S03tab1r08prijmy") : Me.BCs03tab1r08prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r08vydavky, "S03tab1r08vydavky") : Me.BCs03tab1r08vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r09prijmy, "S03tab1r09prijmy") : Me.BCs03tab1r09prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r09vydavky, "S03tab1r09vydavky") : Me.BCs03tab1r09vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r10prijmy, "S03tab1r10prijmy") : Me.BCs03tab1r10prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r10vydavky, "S03tab1r10vydavky") : Me.BCs03tab1r10vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r11prijmy, "S03tab1r11prijmy") : Me.BCs03tab1r11prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r11vydavky, "S03tab1r11vydavky") : Me.BCs03tab1r11vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r12prijmy, "S03tab1r12prijmy") : Me.BCs03tab1r12prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r12vydavky, "S03tab1r12vydavky") : Me.BCs03tab1r12vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r13prijmy, "S03tab1r13prijmy") : Me.BCs03tab1r13prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs03tab1r13vydavky, "S03tab1r13vydavky") : Me.BCs03tab1r13vydavky.SetFormat("## ### ### ##0.00")
        End Sub

        ''' <summary>
        ''' Binds the s04 controls: ten check boxes, one amount (S04poistne), six zaciatok/koniec
        ''' pairs in tab1a and two pairs in tab1b. Every value passes through the bind helpers, and
        ''' no calculation happens here.
        ''' </summary>
        Private Sub DPFOBstrana04()
            ' All five pages bind their own DIC text box to "S01r01DIC", so editing it on one page
            ' changes the value the others show. Renaming that property means updating every one
            ' of these calls.
            BindXpoTextEdit(Me.BTs04DIC, "S01r01DIC")
            ' Informácia o uplatnení paušálnych výdavkov 
            BindXpoCheckEdit(Me.BCs04mikrodanovnik, "S04mikrodanovnik")
            ' The check boxes from here to S04vydavkyPercPar6ods4 are bound one by one. This
            ' method sets no rule between them, so several can be ticked together as far as this
            ' code is concerned.
            BindXpoCheckEdit(Me.BCs04vydavkyPar6ods12, "S04vydavkyPar6ods12")
            BindXpoCheckEdit(Me.BCs04vydavkyPar6ods3, "S04vydavkyPar6ods3")
            BindXpoCheckEdit(Me.BCs04vydavkyPar6ods4, "S04vydavkyPar6ods4")
            BindXpoCheckEdit(Me.BCs04vydavkyPercPar6ods12, "S04vydavkyPercPar6ods12")
            BindXpoCheckEdit(Me.BCs04vydavkyPercPar6ods4, "S04vydavkyPercPar6ods4")
            BindXpoTextEdit(Me.BCs04poistne, "S04poistne") : Me.BCs04poistne.SetFormat("## ### ### ##0.00")
            ' The uplatnujem and ukoncujem check boxes, split into Par6ods12 and Par6ods34, are
            ' also independent bindings with no link made between them here.
            BindXpoCheckEdit(Me.BCs04uplatnujemKRPar6ods12, "S04uplatnujemKRPar6ods12")
            BindXpoCheckEdit(Me.BCs04uplatnujemKRPar6ods34, "S04uplatnujemKRPar6ods34")
            BindXpoCheckEdit(Me.BCs04ukoncujemKRPar6ods12, "S04ukoncujemKRPar6ods12")
            BindXpoCheckEdit(Me.BCs04ukoncujemKRPar6ods34, "S04ukoncujemKRPar6ods34")
            ' Table tab1a rows 01 to 06 each bind a zaciatok and a koniec amount. The capital T in
            ' BCs04Tab1ar01koniec on the next line makes no difference, because identifier case is
            ' ignored.
            BindXpoTextEdit(Me.BCs04tab1ar01zaciatok, "S04tab1ar01zaciatok") : Me.BCs04tab1ar01zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04Tab1ar01koniec, "S04tab1ar01koniec") : Me.BCs04Tab1ar01koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar02zaciatok, "S04tab1ar02zaciatok") : Me.BCs04tab1ar02zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar02koniec, "S04tab1ar02koniec") : Me.BCs04tab1ar02koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar03zaciatok, "S04tab1ar03zaciatok") : Me.BCs04tab1ar03zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar03koniec, "S04tab1ar03koniec") : Me.BCs04tab1ar03koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar04zaciatok, "S04tab1ar04zaciatok") : Me.BCs04tab1ar04zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar04koniec, "S04tab1ar04koniec") : Me.BCs04tab1ar04koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar05zaciatok, "S04tab1ar05zaciatok") : Me.BCs04tab1ar05zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar05koniec, "S04tab1ar05koniec") : Me.BCs04tab1ar05koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar06zaciatok, "S04tab1ar06zaciatok") : Me.BCs04tab1ar06zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1ar06koniec, "S04tab1ar06koniec") : Me.BCs04tab1ar06koniec.SetFormat("## ### ### ##0.00")
            ' Table tab1b has only rows 01 and 02, bound in the same zaciatok/koniec form as
            ' tab1a.
            BindXpoTextEdit(Me.BCs04tab1br01zaciatok, "S04tab1br01zaciatok") : Me.BCs04tab1br01zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1br01koniec, "S04tab1br01koniec") : Me.BCs04tab1br01koniec.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1br02zaciatok, "S04tab1br02zaciatok") : Me.BCs04tab1br02zaciatok.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs04tab1br02koniec, "S04tab1br02koniec") : Me.BCs04tab1br02koniec.SetFormat("## ### ### ##0.00")
        End Sub

        ''' <summary>
        ''' Binds the s05 controls: single amounts S05r039 to S05r046, a grid of rows r047 to r050a
        ''' with _02strata, _03odpocet and _04odpocet columns, and then S05r051 to S05r055 plus
        ''' S05r054a.
        ''' </summary>
        Private Sub DPFOBstrana05()
            BindXpoTextEdit(Me.BTs05dic, "S01r01DIC")
            ' These eight rows each have one amount control bound to the property with the same
            ' three-digit row number.
            BindXpoTextEdit(Me.BCs05r039, "S05r039") : Me.BCs05r039.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r040, "S05r040") : Me.BCs05r040.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r041, "S05r041") : Me.BCs05r041.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r042, "S05r042") : Me.BCs05r042.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r043, "S05r043") : Me.BCs05r043.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r044, "S05r044") : Me.BCs05r044.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r045, "S05r045") : Me.BCs05r045.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r046, "S05r046") : Me.BCs05r046.SetFormat("## ### ### ##0.00")
            ' In the grid, property names use three-digit rows (S05r047_02strata) while control
            ' names use two (BCs05r47_02strata). The property string therefore cannot be built
            ' from the control name.
            BindXpoTextEdit(Me.BCs05r47_02strata, "S05r047_02strata") : Me.BCs05r47_02strata.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r47_03odpocet, "S05r047_03odpocet") : Me.BCs05r47_03odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r47_04odpocet, "S05r047_04odpocet") : Me.BCs05r47_04odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r48_02strata, "S05r048_02strata") : Me.BCs05r48_02strata.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r48_03odpocet, "S05r048_03odpocet") : Me.BCs05r48_03odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r48_04odpocet, "S05r048_04odpocet") : Me.BCs05r48_04odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r49_02strata, "S05r049_02strata") : Me.BCs05r49_02strata.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r49_03odpocet, "S05r049_03odpocet") : Me.BCs05r49_03odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r49_04odpocet, "S05r049_04odpocet") : Me.BCs05r49_04odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r50_02strata, "S05r050_02strata") : Me.BCs05r50_02strata.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r50_03odpocet, "S05r050_03odpocet") : Me.BCs05r50_03odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r50_04odpocet, "S05r050_04odpocet") : Me.BCs05r50_04odpocet.SetFormat("## ### ### ##0.00")
            ' Row 050a binds two columns here, _02strata and _04odpocet. Its control names keep
            ' the "50a" suffix and its property names use "050a".
            BindXpoTextEdit(Me.BCs05r50a_02strata, "S05r050a_02strata") : Me.BCs05r50a_02strata.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r50a_04odpocet, "S05r050a_04odpocet") : Me.BCs05r50a_04odpocet.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r051, "S05r051") : Me.BCs05r051.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r052, "S05r052") : Me.BCs05r052.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r053, "S05r053") : Me.BCs05r053.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r054, "S05r054") : Me.BCs05r054.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs05r055, "S05r055") : Me.BCs05r055.SetFormat("## ### ### ##0.00")
            ' S05r054a is bound after S05r055. Each call in the shown code stands alone, so the
            ' order of calls inside a method does not follow row numbering.
            BindXpoTextEdit(Me.BCs05r054a, "S05r054a") : Me.BCs05r054a.SetFormat("## ### ### ##0.00")
        End Sub

        ''' <summary>
        ''' Binds the s06 controls: ten single amounts from S06r056 to S06r065, then rows 01 to 05
        ''' of tab2 as prijmy/vydavky pairs. The rest of tab2 is bound in DPFOBstrana07.
        ''' </summary>
        Private Sub DPFOBstrana06()
            BindXpoTextEdit(Me.BTs06DIC, "S01r01DIC")
            BindXpoTextEdit(Me.BCs06r056, "S06r056") : Me.BCs06r056.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r057, "S06r057") : Me.BCs06r057.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r058, "S06r058") : Me.BCs06r058.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r059, "S06r059") : Me.BCs06r059.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r060, "S06r060") : Me.BCs06r060.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r061, "S06r061") : Me.BCs06r061.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r062, "S06r062") : Me.BCs06r062.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r063, "S06r063") : Me.BCs06r063.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r064, "S06r064") : Me.BCs06r064.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r065, "S06r065") : Me.BCs06r065.SetFormat("## ### ### ##0.00")
            ' Table tab2 is split across two methods. Rows 01 to 05 are bound here and rows 06 to
            ' 12 in DPFOBstrana07, so a change to the table's columns or naming has to be made in
            ' both.
            BindXpoTextEdit(Me.BCs06tab2r01prijmy, "S06tab2r01prijmy") : Me.BCs06tab2r01prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r01vydavky, "S06tab2r01vydavky") : Me.BCs06tab2r01vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r02prijmy, "S06tab2r02prijmy") : Me.BCs06tab2r02prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r02vydavky, "S06tab2r02vydavky") : Me.BCs06tab2r02vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r03prijmy, "S06tab2r03prijmy") : Me.BCs06tab2r03prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r03vydavky, "S06tab2r03vydavky") : Me.BCs06tab2r03vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r04prijmy, "S06tab2r04prijmy") : Me.BCs06tab2r04prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r04vydavky, "S06tab2r04vydavky") : Me.BCs06tab2r04vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r05prijmy, "S06tab2r05prijmy") : Me.BCs06tab2r05prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r05vydavky, "S06tab2r05vydavky") : Me.BCs06tab2r05vydavky.SetFormat("## ### ### ##0.00")
        End Sub

        ''' <summary>
        ''' Binds the s07 page: its DIC box, the remaining tab2 rows 06 to 12, the S06r066 to
        ''' S06r068 amounts, and tab3 rows 01 to 09. The S06-prefixed properties are bound here even
        ''' though their names match the previous page.
        ''' </summary>
        Private Sub DPFOBstrana07()
            BindXpoTextEdit(Me.BTs07dic, "S01r01DIC")
            ' These tab2 rows continue the S06tab2rNN naming from DPFOBstrana06. Their controls
            ' sit on this page, which is why they are bound here.
            BindXpoTextEdit(Me.BCs06tab2r06prijmy, "S06tab2r06prijmy") : Me.BCs06tab2r06prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r06vydavky, "S06tab2r06vydavky") : Me.BCs06tab2r06vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r07prijmy, "S06tab2r07prijmy") : Me.BCs06tab2r07prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r07vydavky, "S06tab2r07vydavky") : Me.BCs06tab2r07vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r08prijmy, "S06tab2r08prijmy") : Me.BCs06tab2r08prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r08vydavky, "S06tab2r08vydavky") : Me.BCs06tab2r08vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r09prijmy, "S06tab2r09prijmy") : Me.BCs06tab2r09prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r09vydavky, "S06tab2r09vydavky") : Me.BCs06tab2r09vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r10prijmy, "S06tab2r10prijmy") : Me.BCs06tab2r10prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r10vydavky, "S06tab2r10vydavky") : Me.BCs06tab2r10vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r11prijmy, "S06tab2r11prijmy") : Me.BCs06tab2r11prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06tab2r11vydavky, "S06tab2r11vydavky") : Me.BCs06tab2r11vydavky.SetFormat("## ### ### ##0.00")
            ' Row 12 of tab2 binds only its prijmy control in this method.
            BindXpoTextEdit(Me.BCs06tab2r12prijmy, "S06tab2r12prijmy") : Me.BCs06tab2r12prijmy.SetFormat("## ### ### ##0.00")
            ' S06r066 to S06r068 follow the tab2 rows. The middle control is named BCs06s067 but
            ' binds to "S06r067", and only the property string sets where the value goes.
            BindXpoTextEdit(Me.BCs06r066, "S06r066") : Me.BCs06r066.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06s067, "S06r067") : Me.BCs06s067.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs06r068, "S06r068") : Me.BCs06r068.SetFormat("## ### ### ##0.00")
            ' Table tab3 uses the S07tab3rNNprijmy and S07tab3rNNvydavky names for rows 01 to 09,
            ' all with the shared amount pattern.
            BindXpoTextEdit(Me.BCs07tab3r01prijmy, "S07tab3r01prijmy") : Me.BCs07tab3r01prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r01vydavky, "S07tab3r01vydavky") : Me.BCs07tab3r01vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r02prijmy, "S07tab3r02prijmy") : Me.BCs07tab3r02prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r02vydavky, "S07tab3r02vydavky") : Me.BCs07tab3r02vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r03prijmy, "S07tab3r03prijmy") : Me.BCs07tab3r03prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r03vydavky, "S07tab3r03vydavky") : Me.BCs07tab3r03vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r04prijmy, "S07tab3r04prijmy") : Me.BCs07tab3r04prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r04vydavky, "S07tab3r04vydavky") : Me.BCs07tab3r04vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r05prijmy, "S07tab3r05prijmy") : Me.BCs07tab3r05prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r05vydavky, "S07tab3r05vydavky") : Me.BCs07tab3r05vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r06prijmy, "S07tab3r06prijmy") : Me.BCs07tab3r06prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r06vydavky, "S07tab3r06vydavky") : Me.BCs07tab3r06vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r07prijmy, "S07tab3r07prijmy") : Me.BCs07tab3r07prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r07vydavky, "S07tab3r07vydavky") : Me.BCs07tab3r07vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r08prijmy, "S07tab3r08prijmy") : Me.BCs07tab3r08prijmy.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r08vydavky, "S07tab3r08vydavky") : Me.BCs07tab3r08vydavky.SetFormat("## ### ### ##0.00")
            BindXpoTextEdit(Me.BCs07tab3r09prijmy, "S07tab3r09prijmy") : Me.BCs07tab3r09prijmy.SetFormat("## ### ### ##0.00")
            ' Row 09 is the last tab3 pair bound here. Adding a row means appending another
            ' prijmy/vydavky pair after it.
            BindXpoTextEdit(Me.BCs07tab3r09vydavky, "S07tab3r09vydavky") : Me.BCs07tab3r09vydavky.SetFormat("## ### ### ##0.00")
        End Sub

    End Class
End Namespace
