' Binds the edit controls of four pages of a tax return statement form to properties of the edited
' record, with one private method per page. Each method pairs a control with a property named by a
' string through BindXpoTextEdit or BindXpoDateEdit, then gives each amount box the same numeric
' display mask. None of the four methods calls another or reads anything set by another. Every
' page binds its own DIC box to the single property S01r01DIC, so that value comes from one place
' on every page. A property's string name, not the control's name, decides which record field a
' control shows.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
  Inherits ObneDor.Fw.Win._frmEditDetail

  ''' <summary>
  ''' Binds page 05: seventeen rows of table A (S05tabAr01 to S05tabAr17) and six rows of table B,
  ''' each to one amount box.
  ''' </summary>
  Private Sub DPPOstrana05()
    ' This DIC box shares the property S01r01DIC with the DIC boxes on pages 06, 07 and 08, so all
    ' of them show the same record value.
    BindXpoTextEdit(BTs05dic, "S01r01DIC")
    BindXpoTextEdit(BCs05tabAr01, "S05tabAr01")
    ' The mask allows up to eleven integer digits, grouped in threes by spaces, plus two decimals.
    ' Every amount box in this file gets this same string, so changing the display means changing
    ' each call.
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
    ' Control names for B rows 1 to 5 have no leading zero, but their properties do: BCs05tabBr1
    ' maps to S05tabBr01. Row 06 uses the padded form in both names. Keep the property strings
    ' exact when editing these lines.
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
  End Sub 'DPPOstrana05

  ''' <summary>
  ''' Binds page 06: table C1 and table C2 with six rows each, and the first three rows of table D.
  ''' Each D row has three amounts, and rows 2 and 3 also have a from/to date pair.
  ''' </summary>
  Private Sub DPPOstrana06()
    BindXpoTextEdit(BTs06DIC, "S01r01DIC")
    ' The control name uses r1, but the property uses r01, and the same holds for every C1 and C2
    ' row below.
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
    ' D row 1 binds only its three amounts (s1, s2, s3) and has no date controls, unlike rows 2 to
    ' 8.
    BindXpoTextEdit(BCs06tabDr1s1, "S06tabDr1s1")
    BCs06tabDr1s1.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs06tabDr1s2, "S06tabDr1s2")
    BCs06tabDr1s2.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs06tabDr1s3, "S06tabDr1s3")
    BCs06tabDr1s3.SetFormat("## ### ### ##0.00")
    ' Dates go through BindXpoDateEdit and get no SetFormat call; only the amount boxes receive
    ' the numeric mask.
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
  End Sub 'DPPOstrana06

  ''' <summary>
  ''' Binds page 07, which continues table D from row 4 to row 9 and then binds ten rows of table E.
  ''' </summary>
  Private Sub DPPOstrana07()
    BindXpoTextEdit(BTs07dic, "S01r01DIC")
    ' Rows 4 to 6 are shown by BDs07/BCs07 controls but stored in S06-prefixed properties. They
    ' are part of the same table D that page 06 begins, so their property names must keep the S06
    ' prefix.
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
    ' From row 7 on, the property prefix switches to S07, matching the page of the control.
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
    ' Row 9 has no date pair and binds only three amounts.
    BindXpoTextEdit(BCs07tabDr9s1, "S07tabDr9s1")
    BCs07tabDr9s1.SetFormat("## ### ### ##0.00")
    ' Each row 9 box is set read-only right after binding, so the user can view these three values
    ' on this page but cannot type into them. This is the only place in the file where a box is
    ' locked.
    BCs07tabDr9s1.ReadOnly = True
    BindXpoTextEdit(BCs07tabDr9s2, "S07tabDr9s2")
    BCs07tabDr9s2.SetFormat("## ### ### ##0.00")
    BCs07tabDr9s2.ReadOnly = True
    BindXpoTextEdit(BCs07tabDr9s3, "S07tabDr9s3")
    BCs07tabDr9s3.SetFormat("## ### ### ##0.00")
    BCs07tabDr9s3.ReadOnly = True
    ' E row controls use two-digit names (Er01), while their properties do not (S07tabEr1). Row 10
    ' is the same in both.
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
  End Sub 'DPPOstrana07

  ''' <summary>
  ''' Binds page 08: three rows of table F, tables G1 and G2 with three rows each, table G3 with
  ''' four rows, and seven rows of table H.
  ''' </summary>
  Private Sub DPPOstrana08()
    BindXpoTextEdit(BTs08dic, "S01r01DIC")
    ' F and G properties use single-digit row numbers, such as S08tabFr1 and S08tabG1r1, and the
    ' control names match them here.
    BindXpoTextEdit(BCs08tabFr1, "S08tabFr1")
    BCs08tabFr1.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08tabFr2, "S08tabFr2")
    BCs08tabFr2.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08tabFr3, "S08tabFr3")
    BCs08tabFr3.SetFormat("## ### ### ##0.00")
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
    ' H row 01 has a single amount, while rows 02 to 07 each bind a pair of amounts (prijmy and
    ' vydavky) to separate properties.
    BindXpoTextEdit(BCs08tabHr01, "S08tabHr01")
    BCs08tabHr01.SetFormat("## ### ### ##0.00")
    ' Each half of an H row pair is its own property and its own box with its own mask, so adding
    ' an H row means binding and formatting both halves.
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
    BindXpoTextEdit(BCs08tabHr07prijmy, "S08tabHr07prijmy")
    BCs08tabHr07prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08tabHr07vydavky, "S08tabHr07vydavky")
    BCs08tabHr07vydavky.SetFormat("## ### ### ##0.00")
  End Sub 'DPPOstrana08

End Class
End Namespace
