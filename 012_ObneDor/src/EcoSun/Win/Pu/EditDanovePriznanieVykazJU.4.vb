' Binds the edit controls on pages five to nine of a form, a partial class derived from
' ObneDor.Fw.Win._frmEditDetail, to named properties of the edited object, and gives each amount
' field one display pattern. Each page has its own method, and each method pairs a BindXpoTextEdit
' call with a SetFormat call on the same control. The link between control and data is only the
' property name passed as a string, so the compiler never checks these names against the bound
' object. Every method calls members on its controls, so it must run only after those controls
' have been created; otherwise the first call on a control that is still Nothing throws a
' NullReferenceException.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds page five: the identifier field, rows 039 to 048, the row 049 to 051 groups split into
    ''' strata and odpocet columns, then rows 052, 052a and 053 to 055.
    ''' </summary>
    Private Sub DPFOBstrana05()

        ' Each page method binds its own identifier control to the same S01r01DIC property, so one
        ' stored value backs every page's copy of the identifier. This field gets no SetFormat
        ' call, unlike the amount fields.
        BindXpoTextEdit(BTs05dic, "S01r01DIC")
        BindXpoTextEdit(BCs05r039, "S05r039")
        ' The pattern groups integer digits by threes with spaces and fixes two decimals through
        ' its trailing 0.00. The same literal is repeated for every amount field in this file, so
        ' changing the display means editing each copy.
        BCs05r039.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r040, "S05r040")
        BCs05r040.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r041, "S05r041")
        BCs05r041.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r042, "S05r042")
        BCs05r042.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r043, "S05r043")
        BCs05r043.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r044, "S05r044")
        BCs05r044.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r045, "S05r045")
        BCs05r045.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r046, "S05r046")
        BCs05r046.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r047, "S05r047")
        BCs05r047.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r048, "S05r048")
        BCs05r048.SetFormat("## ### ### ##0.00")

        ' The control names shorten the row to r49, while the property names keep three digits as
        ' 049. Match the property string, not the control name, when adding columns.
        BindXpoTextEdit(BCs05r49_02strata, "S05r049_02strata")
        BCs05r49_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r49_03odpocet, "S05r049_03odpocet")
        BCs05r49_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r49_04odpocet, "S05r049_04odpocet")
        BCs05r49_04odpocet.SetFormat("## ### ### ##0.00")

        ' Row 050 binds the same three columns as row 049: strata, then two odpocet columns, 03
        ' and 04.
        BindXpoTextEdit(BCs05r50_02strata, "S05r050_02strata")
        BCs05r50_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r50_03odpocet, "S05r050_03odpocet")
        BCs05r50_03odpocet.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r50_04odpocet, "S05r050_04odpocet")
        BCs05r50_04odpocet.SetFormat("## ### ### ##0.00")

        ' Row 051 binds only the strata column and the 03 odpocet column. No 04 control is bound
        ' for this row.
        BindXpoTextEdit(BCs05r51_02strata, "S05r051_02strata")
        BCs05r51_02strata.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r51_03odpocet, "S05r051_03odpocet")
        BCs05r51_03odpocet.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r052, "S05r052")
        BCs05r052.SetFormat("## ### ### ##0.00")
        ' The property string here starts with a lower-case s, unlike its neighbours. Because the
        ' name is passed as text, renaming the property means updating this exact string by hand.
        BindXpoTextEdit(BCs05r052a, "s05r052a")
        BCs05r052a.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs05r053, "S05r053")
        BCs05r053.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r054, "S05r054")
        BCs05r054.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs05r055, "S05r055")
        BCs05r055.SetFormat("## ### ### ##0.00")

    End Sub
    ''' <summary>
    ''' Binds page six: the identifier field, rows 056 to 065, then table 2 rows 01 to 05. Each
    ''' table row has an income column (prijmy) and an expense column (vydavky).
    ''' </summary>
    Private Sub DPFOBstrana06()

        ' The page-six identifier control shares the S01r01DIC property with the other pages.
        BindXpoTextEdit(BTs06DIC, "S01r01DIC")
        BindXpoTextEdit(BCs06r056, "S06r056")
        BCs06r056.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r057, "S06r057")
        BCs06r057.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r058, "S06r058")
        BCs06r058.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r059, "S06r059")
        BCs06r059.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r060, "S06r060")
        BCs06r060.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r061, "S06r061")
        BCs06r061.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r062, "S06r062")
        BCs06r062.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r063, "S06r063")
        BCs06r063.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r064, "S06r064")
        BCs06r064.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r065, "S06r065")
        BCs06r065.SetFormat("## ### ### ##0.00")

        'Tabulka 2 - činnosti
        BindXpoTextEdit(BCs06tab2r01prijmy, "S06tab2r01prijmy")
        BCs06tab2r01prijmy.SetFormat("## ### ### ##0.00")
        ' Each table 2 row is bound as an adjacent prijmy/vydavky pair, with property names built
        ' from the table and row numbers, such as S06tab2r01vydavky.
        BindXpoTextEdit(BCs06tab2r01vydavky, "S06tab2r01vydavky")
        BCs06tab2r01vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r02prijmy, "S06tab2r02prijmy")
        BCs06tab2r02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r02vydavky, "S06tab2r02vydavky")
        BCs06tab2r02vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r03prijmy, "S06tab2r03prijmy")
        BCs06tab2r03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r03vydavky, "S06tab2r03vydavky")
        BCs06tab2r03vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r04prijmy, "S06tab2r04prijmy")
        BCs06tab2r04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r04vydavky, "S06tab2r04vydavky")
        BCs06tab2r04vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r05prijmy, "S06tab2r05prijmy")
        BCs06tab2r05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r05vydavky, "S06tab2r05vydavky")
        BCs06tab2r05vydavky.SetFormat("## ### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds page seven. The controls and properties keep the page-six names for table 2 rows 06 to
    ''' 12 and for rows 066 to 068, and then the page-seven names begin with table 3 rows 01 to 09.
    ''' </summary>
    Private Sub DPFOBstrana07()

        BindXpoTextEdit(BTs07dic, "S01r01DIC")
        ' Table 2 continues here from row 06. Its names still carry the S06 prefix even though the
        ' controls are bound in the page-seven method.
        BindXpoTextEdit(BCs06tab2r06prijmy, "S06tab2r06prijmy")
        BCs06tab2r06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r06vydavky, "S06tab2r06vydavky")
        BCs06tab2r06vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r07prijmy, "S06tab2r07prijmy")
        BCs06tab2r07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r07vydavky, "S06tab2r07vydavky")
        BCs06tab2r07vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r08prijmy, "S06tab2r08prijmy")
        BCs06tab2r08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r08vydavky, "S06tab2r08vydavky")
        BCs06tab2r08vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r09prijmy, "S06tab2r09prijmy")
        BCs06tab2r09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r09vydavky, "S06tab2r09vydavky")
        BCs06tab2r09vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r10prijmy, "S06tab2r10prijmy")
        BCs06tab2r10prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r10vydavky, "S06tab2r10vydavky")
        BCs06tab2r10vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r11prijmy, "S06tab2r11prijmy")
        BCs06tab2r11prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06tab2r11vydavky, "S06tab2r11vydavky")
        BCs06tab2r11vydavky.SetFormat("## ### ### ##0.00")
        ' Row 12 of table 2 is bound through its prijmy column alone.
        BindXpoTextEdit(BCs06tab2r12prijmy, "S06tab2r12prijmy")
        BCs06tab2r12prijmy.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs06r066, "S06r066")
        BCs06r066.SetFormat("## ### ### ##0.00")
        ' The control is named with s067, while the property it binds is S06r067. Search by the
        ' property string when tracing this row.
        BindXpoTextEdit(BCs06s067, "S06r067")
        BCs06s067.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs06r068, "S06r068")
        BCs06r068.SetFormat("## ### ### ##0.00")

        'Tabulka 3 - vyhodnocení podnikatelských činností
        BindXpoTextEdit(BCs07tab3r01prijmy, "S07tab3r01prijmy")
        BCs07tab3r01prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r01vydavky, "S07tab3r01vydavky")
        BCs07tab3r01vydavky.SetFormat("## ### ### ##0.00")

        ' Table 3 rows follow the same prijmy/vydavky pairing used for table 2, under the S07tab3
        ' prefix.
        BindXpoTextEdit(BCs07tab3r02prijmy, "S07tab3r02prijmy")
        BCs07tab3r02prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r02vydavky, "S07tab3r02vydavky")
        BCs07tab3r02vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r03prijmy, "S07tab3r03prijmy")
        BCs07tab3r03prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r03vydavky, "S07tab3r03vydavky")
        BCs07tab3r03vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r04prijmy, "S07tab3r04prijmy")
        BCs07tab3r04prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r04vydavky, "S07tab3r04vydavky")
        BCs07tab3r04vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r05prijmy, "S07tab3r05prijmy")
        BCs07tab3r05prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r05vydavky, "S07tab3r05vydavky")
        BCs07tab3r05vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r06prijmy, "S07tab3r06prijmy")
        BCs07tab3r06prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r06vydavky, "S07tab3r06vydavky")
        BCs07tab3r06vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r07prijmy, "S07tab3r07prijmy")
        BCs07tab3r07prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r07vydavky, "S07tab3r07vydavky")
        BCs07tab3r07vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r08prijmy, "S07tab3r08prijmy")
        BCs07tab3r08prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r08vydavky, "S07tab3r08vydavky")
        BCs07tab3r08vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r09prijmy, "S07tab3r09prijmy")
        BCs07tab3r09prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r09vydavky, "S07tab3r09vydavky")
        BCs07tab3r09vydavky.SetFormat("## ### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds page eight: the identifier field, table 3 rows 10 to 19, then rows 069 to 075 and 077
    ''' to 080 under the s08 prefix. Table 3 here is bound column by column: all prijmy fields
    ''' first, then the vydavky fields.
    ''' </summary>
    Private Sub DPFOBstrana08()


        BindXpoTextEdit(BTs08dic, "S01r01DIC")

        ' Rows 10 to 12 use an upper-case S in the property name. From row 13 on, the strings
        ' switch to a lower-case s, and each string must stay exactly as the bound property is
        ' spelled.
        BindXpoTextEdit(BCs07tab3r10prijmy, "S07tab3r10prijmy")
        BCs07tab3r10prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r11prijmy, "S07tab3r11prijmy")
        BCs07tab3r11prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r12prijmy, "S07tab3r12prijmy")
        BCs07tab3r12prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r13prijmy, "s07tab3r13prijmy")
        BCs07tab3r13prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r14prijmy, "s07tab3r14prijmy")
        BCs07tab3r14prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r15prijmy, "s07tab3r15prijmy")
        BCs07tab3r15prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r16prijmy, "s07tab3r16prijmy")
        BCs07tab3r16prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r17prijmy, "s07tab3r17prijmy")
        BCs07tab3r17prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r18prijmy, "s07tab3r18prijmy")
        BCs07tab3r18prijmy.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r19prijmy, "s07tab3r19prijmy")
        BCs07tab3r19prijmy.SetFormat("## ### ### ##0.00")

        ' This second block binds the vydavky column for the table 3 rows listed, skipping row 18.
        BindXpoTextEdit(BCs07tab3r10vydavky, "S07tab3r10vydavky")
        BCs07tab3r10vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r11vydavky, "S07tab3r11vydavky")
        BCs07tab3r11vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r12vydavky, "S07tab3r12vydavky")
        BCs07tab3r12vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r13vydavky, "s07tab3r13vydavky")
        BCs07tab3r13vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r14vydavky, "s07tab3r14vydavky")
        BCs07tab3r14vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r15vydavky, "s07tab3r15vydavky")
        BCs07tab3r15vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r16vydavky, "s07tab3r16vydavky")
        BCs07tab3r16vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r17vydavky, "s07tab3r17vydavky")
        BCs07tab3r17vydavky.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs07tab3r19vydavky, "s07tab3r19vydavky")
        BCs07tab3r19vydavky.SetFormat("## ### ### ##0.00")

        ' Page-eight rows use lower-case s08 property names and go straight from 075 to 077.
        BindXpoTextEdit(BCs08r069, "s08r069")
        BCs08r069.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r070, "s08r070")
        BCs08r070.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r071, "s08r071")
        BCs08r071.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r072, "s08r072")
        BCs08r072.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r073, "s08r073")
        BCs08r073.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r074, "s08r074")
        BCs08r074.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r075, "s08r075")
        BCs08r075.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs08r077, "s08r077")
        BCs08r077.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r078, "s08r078")
        BCs08r078.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r079, "s08r079")
        BCs08r079.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs08r080, "s08r080")
        BCs08r080.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds page nine: the identifier field, then rows 081 to 106 as single amount fields under
    ''' lower-case s09 property names, each with the shared display pattern.
    ''' </summary>
    Private Sub DPFOBstrana09()


        ' The page-nine identifier control binds the same S01r01DIC property as pages five to
        ' eight.
        BindXpoTextEdit(BTs09dic, "S01r01DIC")


        BindXpoTextEdit(BCs09r081, "s09r081")
        BCs09r081.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs09r082, "s09r082")
        BCs09r082.SetFormat("## ### ### ##0.00")

        ' The control is named with s083, while its property string is s09r083. Keep the string
        ' aligned with the property, not the control name.
        BindXpoTextEdit(BCs09s083, "s09r083")
        BCs09s083.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs09r084, "s09r084")
        BCs09r084.SetFormat("## ### ### ##0.00")

        ' From row 085 on, the rows bind in unbroken numeric order, one control per row, with no
        ' table columns.
        BindXpoTextEdit(BCs09r085, "s09r085")
        BCs09r085.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r086, "s09r086")
        BCs09r086.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r087, "s09r087")
        BCs09r087.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r088, "s09r088")
        BCs09r088.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r089, "s09r089")
        BCs09r089.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r090, "s09r090")
        BCs09r090.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r091, "s09r091")
        BCs09r091.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r092, "s09r092")
        BCs09r092.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r093, "s09r093")
        BCs09r093.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r094, "s09r094")
        BCs09r094.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r095, "s09r095")
        BCs09r095.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r096, "s09r096")
        BCs09r096.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r097, "s09r097")
        BCs09r097.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r098, "s09r098")
        BCs09r098.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r099, "s09r099")
        BCs09r099.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r100, "s09r100")
        BCs09r100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r101, "s09r101")
        BCs09r101.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r102, "s09r102")
        BCs09r102.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r103, "s09r103")
        BCs09r103.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r104, "s09r104")
        BCs09r104.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r105, "s09r105")
        BCs09r105.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs09r106, "s09r106")
        BCs09r106.SetFormat("## ### ### ##0.00")

    End Sub


End Class
End Namespace
