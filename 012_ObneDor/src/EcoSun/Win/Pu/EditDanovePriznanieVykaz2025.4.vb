' Binds four groups of form controls to properties of the edited record, each pairing one designer
' control with one property given by name as a string, through the form's BindXpoTextEdit,
' BindXpoDateEdit and BindXpoCheckEdit helpers. Most numeric text controls get a display mask
' through SetFormat straight after their binding call. The property named S01r01DIC is bound in
' three of the methods to three different controls, so those controls present one shared value.
' The methods return nothing and do not call each other. Since the names are string literals,
' renaming a property needs the matching literal changed here, which the compiler will not check.
Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds the controls in the S10 group: four date ranges, then amount grids with two decimals.
    ''' Rows kr1 to kr4 exist in columns 2 and 3, while columns 4 and 5 go up to kr5.
    ''' </summary>
    Private Sub DPPOstrana10()

        ' Uses the same S01r01DIC property that DPPOstrana11 and DPPOstrana12 bind to their own
        ' controls, so a change made through any one of them is the value all three present.
        BindXpoTextEdit(BTs10dic, "S01r01DIC")

        ' Each row kr1 to kr4 has an od and a do date control bound to a separate property.
        ' Nothing here links or checks one date against the other.
        BindXpoDateEdit(BDs10kr1s1od, "S10Kr1s1od")
        BindXpoDateEdit(BDs10kr1s1do, "S10Kr1s1do")
        BindXpoDateEdit(BDs10kr2s1od, "S10Kr2s1od")
        BindXpoDateEdit(BDs10kr2s1do, "S10Kr2s1do")
        BindXpoDateEdit(BDs10kr3s1od, "S10Kr3s1od")
        BindXpoDateEdit(BDs10kr3s1do, "S10Kr3s1do")
        BindXpoDateEdit(BDs10kr4s1od, "S10Kr4s1od")
        BindXpoDateEdit(BDs10kr4s1do, "S10Kr4s1do")

        ' The mask "## ### ### ##0.00" has eleven integer digit positions and two decimals. The
        ' same string is repeated for nearly every amount on this form, so changing the display
        ' means editing each copy.
        BindXpoTextEdit(BCs10kr1s2, "S10Kr1s2")
        BCs10kr1s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr2s2, "S10Kr2s2")
        BCs10kr2s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr3s2, "S10Kr3s2")
        BCs10kr3s2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr4s2, "S10Kr4s2")
        BCs10kr4s2.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs10kr1s3, "S10Kr1s3")
        BCs10kr1s3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr2s3, "S10Kr2s3")
        BCs10kr2s3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr3s3, "S10Kr3s3")
        BCs10kr3s3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr4s3, "S10Kr4s3")
        BCs10kr4s3.SetFormat("## ### ### ##0.00")

        ' Columns 4 and 5 add a fifth row, kr5, which columns 2 and 3 do not have.
        BindXpoTextEdit(BCs10kr1s4, "S10Kr1s4")
        BCs10kr1s4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr2s4, "S10Kr2s4")
        BCs10kr2s4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr3s4, "S10Kr3s4")
        BCs10kr3s4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr4s4, "S10Kr4s4")
        BCs10kr4s4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr5s4, "S10Kr5s4")
        BCs10kr5s4.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs10kr1s5, "S10Kr1s5")
        BCs10kr1s5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr2s5, "S10Kr2s5")
        BCs10kr2s5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr3s5, "S10Kr3s5")
        BCs10kr3s5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr4s5, "S10Kr4s5")
        BCs10kr4s5.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10kr5s5, "S10Kr5s5")
        BCs10kr5s5.SetFormat("## ### ### ##0.00")

        ' The lr rows 1 to 5 are single values with no column suffix, unlike the kr grid above.
        BindXpoTextEdit(BCs10lr1, "S10lr1")
        BCs10lr1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10lr2, "S10lr2")
        BCs10lr2.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10lr3, "S10lr3")
        BCs10lr3.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10lr4, "S10lr4")
        BCs10lr4.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10lr5, "S10lr5")
        BCs10lr5.SetFormat("## ### ### ##0.00")

        ' The par17 rows mix layouts: 01 to 06 and 14 to 19 have s1 and s2 columns, while 07 to 13
        ' and 20 to 23 are single values. Adding a row means copying the pattern its neighbours
        ' use.
        BindXpoTextEdit(BCs10par17Fr01s1, "S10par17Fr01s1")
        BCs10par17Fr01s1.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs10par17Fr01s2, "S10par17Fr01s2")
        BCs10par17Fr01s2.SetFormat("## ### ### ##0.00")

        ' The control is spelled with a lower-case fr, but Visual Basic identifiers are
        ' case-insensitive, so it is the same field whatever the case. The property string keeps
        ' the upper-case Fr02 used by its s2 partner.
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
    ''' Binds the S11 group. Its first rows continue the par17 sequence from DPPOstrana10 rather
    ''' than starting a new one.
    ''' </summary>
    Private Sub DPPOstrana11()

        ' A third control bound to S01r01DIC, sharing its value with the controls in DPPOstrana10
        ' and DPPOstrana12.
        BindXpoTextEdit(BTs11dic, "S01r01DIC")


        ' The controls carry an s11 prefix, but the property strings keep the S10 prefix,
        ' continuing on from S10par17Fr23 in DPPOstrana10. Renaming these controls must not change
        ' the strings.
        BindXpoTextEdit(BCs11par17Fr24, "S10par17Fr24")
        BCs11par17Fr24.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr25, "S10par17Fr25")
        BCs11par17Fr25.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr26, "S10par17Fr26")
        BCs11par17Fr26.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs11par17Fr27, "S10par17Fr27")
        BCs11par17Fr27.SetFormat("## ### ### ##0.00")

        ' Fr28 uses "#0", a whole number with no decimals and no grouping, unlike the two-decimal
        ' amounts around it.
        BindXpoTextEdit(BCs11par17Fr28, "S10par17Fr28")
        BCs11par17Fr28.SetFormat("#0")

        BindXpoTextEdit(BCs11par17Fr29, "S10par17Fr29")
        BCs11par17Fr29.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs11par17Fr30, "S10par17Fr30")
        BCs11par17Fr30.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs11par17Fr31, "S10par17Fr31")
        BCs11par17Fr31.SetFormat("## ### ### ##0.00")

        ' The podiely rows follow: R01 to R03 are single values, R04 to R06 have s1 and s2
        ' columns, and R07 onward are single again.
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

        ' R08 also uses the whole-number mask "#0", matching Fr28 above.
        BindXpoTextEdit(BCs11podielyR08, "S11podielyR08")
        BCs11podielyR08.SetFormat("#0")

        BindXpoTextEdit(BCs11podielyR09, "S11podielyR09")
        BCs11podielyR09.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds the S12 group: two check boxes, the c4 amount rows, one set of fields for a single
    ''' prijimatel, and a free-text field.
    ''' </summary>
    Private Sub DPPOstrana12()

        BindXpoTextEdit(BTs12dic, "S01r01DIC")
        ' Check controls go through BindXpoCheckEdit and get no SetFormat call, since no numeric
        ' mask applies to them.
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
        ' Row r5 uses "# ##0", a whole number with one group separator position, while rows r1 to
        ' r4 keep the two-decimal mask.
        BCs12c4r5.SetFormat("# ##0")

        ' Apart from the amount, the prijimatel fields are bound as plain text with no mask, ICO
        ' and PSC included. The control name has a 1 that the property name "S12prijimatelSuma"
        ' does not, so the two names do not line up one to one.
        BindXpoTextEdit(BCs12prijimatel1suma, "S12prijimatelSuma")
        BCs12prijimatel1suma.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BTs12prijimatelICO, "S12prijimatelICO")
        BindXpoTextEdit(BTs12prijimatelPravna, "S12prijimatelPravnaForma")
        BindXpoTextEdit(BTs12prijimatelMeno, "S12prijimatelObchodneMeno")
        BindXpoTextEdit(BTs12prijimatelUlica, "S12prijimatelUlica")
        BindXpoTextEdit(BTs12prijimatelCislo, "S12prijimatelCislo")
        BindXpoTextEdit(BTs12prijimatelPSC, "S12prijimatelPSC")
        BindXpoTextEdit(BTs12prijimatelObec, "S12prijimatelObec")

        ' The free-text field is bound to S12osobitneZaznamy, and its control name is shorter than
        ' the property name.
        BindXpoTextEdit(BTs12Zaznamy, "S12osobitneZaznamy")

    End Sub

    ''' <summary>
    ''' Binds the S13 grid of two columns, s1 and s2. The control names here have no page prefix,
    ''' unlike the other methods, and no DIC control is bound.
    ''' </summary>
    Private Sub DPPOstrana13VynosyDlhopisy()

        BindXpoTextEdit(BCr1s1, "S13r1s1")
        ' This group uses the shorter mask "### ### ##0.00", with nine integer digit positions
        ' instead of the eleven used elsewhere.
        BCr1s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr2s1, "S13r2s1")
        BCr2s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr3s1, "S13r3s1")
        BCr3s1.SetFormat("### ### ##0.00")
        ' The row numbers jump from r3 to r5 in both columns, so no S13r4 property is bound by
        ' this method.
        BindXpoTextEdit(BCr5s1, "S13r5s1")
        BCr5s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr6s1, "S13r6s1")
        BCr6s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr7s1, "S13r7s1")
        BCr7s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr8s1, "S13r8s1")
        BCr8s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr9s1, "S13r9s1")
        BCr9s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr10s1, "S13r10s1")
        BCr10s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr11s1, "S13r11s1")
        BCr11s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr12s1, "S13r12s1")
        BCr12s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr13s1, "S13r13s1")
        BCr13s1.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr14s1, "S13r14s1")
        BCr14s1.SetFormat("### ### ##0.00")

        ' Column s2 repeats the row set of column s1 exactly, including the jump from r3 to r5, so
        ' adding a row means adding it to both columns.
        BindXpoTextEdit(BCr1s2, "S13r1s2")
        BCr1s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr2s2, "S13r2s2")
        BCr2s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr3s2, "S13r3s2")
        BCr3s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr5s2, "S13r5s2")
        BCr5s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr6s2, "S13r6s2")
        BCr6s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr7s2, "S13r7s2")
        BCr7s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr8s2, "S13r8s2")
        BCr8s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr9s2, "S13r9s2")
        BCr9s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr10s2, "S13r10s2")
        BCr10s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr11s2, "S13r11s2")
        BCr11s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr12s2, "S13r12s2")
        BCr12s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr13s2, "S13r13s2")
        BCr13s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCr14s2, "S13r14s2")
        BCr14s2.SetFormat("### ### ##0.00")
    End Sub

End Class
End Namespace
