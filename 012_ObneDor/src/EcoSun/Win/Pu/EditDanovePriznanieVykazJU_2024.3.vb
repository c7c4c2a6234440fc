' Connects the input controls on pages 8 to 13 of a tax return form to properties of the edited
' record, with one private setup method per page. Each method pairs a control with a property
' through BindXpoTextEdit, BindXpoCheckEdit or BindXpoDateEdit. The property name comes from
' NameOf, so renaming or removing a property stops the build instead of leaving a control silently
' unbound. Money fields then get the shared pattern "## ### ### ##0.00", and counts get "##0".
' Every page binds its own DIC box to the same S01r01DIC property, so all pages show one value.
' The page 13 method also fills defaults and sets the payment check boxes by reading EditObjectDP
' directly, so EditObjectDP must be assigned before that method runs.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
  Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Page 8 covers table 3, rows 10 to 19, in two columns (prijmy and vydavky), followed by rows
    ''' 069 onward of the second part. Every amount control is bound first and formatted on the very
    ''' next line. Keep that pair together when adding a row, so the new field does not end up
    ''' without the common pattern.
    ''' </summary>
    Private Sub DPFOBstrana08()
      ' This DIC box is bound to S01r01DIC, the same property that the DIC boxes on pages 9 to 13
      ' use. Editing the value on any page changes the one shared field.
      Me.BindXpoTextEdit(BTs08dic, NameOf(EditObjectVykaz.S01r01DIC))
      ''''grid tabulka 3
      Me.BindXpoTextEdit(BCs07tab3r10prijmy, NameOf(EditObjectVykaz.S07tab3r10prijmy))
      ' The pattern string is written out in full at every amount control, with no shared
      ' constant. Changing how amounts look therefore means editing each SetFormat call in this
      ' file.
      BCs07tab3r10prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r11prijmy, NameOf(EditObjectVykaz.S07tab3r11prijmy))
      BCs07tab3r11prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r12prijmy, NameOf(EditObjectVykaz.S07tab3r12prijmy))
      BCs07tab3r12prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r13prijmy, NameOf(EditObjectVykaz.s07tab3r13prijmy))
      BCs07tab3r13prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r14prijmy, NameOf(EditObjectVykaz.s07tab3r14prijmy))
      BCs07tab3r14prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r15prijmy, NameOf(EditObjectVykaz.s07tab3r15prijmy))
      BCs07tab3r15prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r16prijmy, NameOf(EditObjectVykaz.s07tab3r16prijmy))
      BCs07tab3r16prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r17prijmy, NameOf(EditObjectVykaz.s07tab3r17prijmy))
      BCs07tab3r17prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r18prijmy, NameOf(EditObjectVykaz.s07tab3r18prijmy))
      BCs07tab3r18prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r19prijmy, NameOf(EditObjectVykaz.s07tab3r19prijmy))
      BCs07tab3r19prijmy.SetFormat("## ### ### ##0.00")

      ' The vydavky column follows the prijmy column of table 3. Each control is bound to the
      ' property with the same row number, so a control and its field are matched by that number.
      Me.BindXpoTextEdit(BCs07tab3r10vydavky, NameOf(EditObjectVykaz.S07tab3r10vydavky))
      BCs07tab3r10vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r11vydavky, NameOf(EditObjectVykaz.S07tab3r11vydavky))
      BCs07tab3r11vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r12vydavky, NameOf(EditObjectVykaz.S07tab3r12vydavky))
      BCs07tab3r12vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r13vydavky, NameOf(EditObjectVykaz.s07tab3r13vydavky))
      BCs07tab3r13vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r14vydavky, NameOf(EditObjectVykaz.s07tab3r14vydavky))
      BCs07tab3r14vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r15vydavky, NameOf(EditObjectVykaz.s07tab3r15vydavky))
      BCs07tab3r15vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r16vydavky, NameOf(EditObjectVykaz.s07tab3r16vydavky))
      BCs07tab3r16vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs07tab3r17vydavky, NameOf(EditObjectVykaz.s07tab3r17vydavky))
      BCs07tab3r17vydavky.SetFormat("## ### ### ##0.00")

      Me.BindXpoTextEdit(BCs07tab3r19vydavky, NameOf(EditObjectVykaz.s07tab3r19vydavky))
      BCs07tab3r19vydavky.SetFormat("## ### ### ##0.00")
      '''2.casť získaný majetok

      Me.BindXpoTextEdit(BCs08r069, NameOf(EditObjectVykaz.s08r069))
      ' From row 069 onward, the control and its property share the row number, and the bindings
      ' run in ascending numeric order.
      BCs08r069.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r070, NameOf(EditObjectVykaz.s08r070))
      BCs08r070.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r071, NameOf(EditObjectVykaz.s08r071))
      BCs08r071.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r072, NameOf(EditObjectVykaz.s08r072))
      BCs08r072.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r073, NameOf(EditObjectVykaz.s08r073))
      BCs08r073.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r074, NameOf(EditObjectVykaz.s08r074))
      BCs08r074.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r075, NameOf(EditObjectVykaz.s08r075))
      BCs08r075.SetFormat("## ### ### ##0.00")

      Me.BindXpoTextEdit(BCs08r077, NameOf(EditObjectVykaz.s08r077))
      BCs08r077.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r078, NameOf(EditObjectVykaz.s08r078))
      BCs08r078.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r079, NameOf(EditObjectVykaz.s08r079))
      BCs08r079.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs08r080, NameOf(EditObjectVykaz.s08r080))
      BCs08r080.SetFormat("## ### ### ##0.00")
    End Sub
    ''' <summary>
    ''' Page 9 binds rows 081 to 106 in the same bind-then-format pairs as page 8, after the page's
    ''' own DIC box.
    ''' </summary>
    Private Sub DPFOBstrana09()
      Me.BindXpoTextEdit(BTs09dic, NameOf(EditObjectVykaz.S01r01DIC))
      Me.BindXpoTextEdit(BCs09r081, NameOf(EditObjectVykaz.s09r081))
      BCs09r081.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r082, NameOf(EditObjectVykaz.s09r082))
      BCs09r082.SetFormat("## ### ### ##0.00")
      ' The control name uses the letter s before 083, while the property is s09r083. The binding
      ' follows the NameOf argument, not the control name.
      Me.BindXpoTextEdit(BCs09s083, NameOf(EditObjectVykaz.s09r083))
      BCs09s083.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r084, NameOf(EditObjectVykaz.s09r084))
      BCs09r084.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r085, NameOf(EditObjectVykaz.s09r085))
      BCs09r085.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r086, NameOf(EditObjectVykaz.s09r086))
      BCs09r086.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r087, NameOf(EditObjectVykaz.s09r087))
      BCs09r087.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r088, NameOf(EditObjectVykaz.s09r088))
      BCs09r088.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r089, NameOf(EditObjectVykaz.s09r089))
      BCs09r089.SetFormat("## ### ### ##0.00")

      ' Rows 090 to 094 continue the same amount pattern without any change in control kind.
      Me.BindXpoTextEdit(BCs09r090, NameOf(EditObjectVykaz.s09r090))
      BCs09r090.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r091, NameOf(EditObjectVykaz.s09r091))
      BCs09r091.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r092, NameOf(EditObjectVykaz.s09r092))
      BCs09r092.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r093, NameOf(EditObjectVykaz.s09r093))
      BCs09r093.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r094, NameOf(EditObjectVykaz.s09r094))
      BCs09r094.SetFormat("## ### ### ##0.00")
      '''4. časť Danove priznanie.upravuje dan z prijmov
      Me.BindXpoTextEdit(BCs09r095, NameOf(EditObjectVykaz.s09r095))
      BCs09r095.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r096, NameOf(EditObjectVykaz.s09r096))
      BCs09r096.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r097, NameOf(EditObjectVykaz.s09r097))
      BCs09r097.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r098, NameOf(EditObjectVykaz.s09r098))
      BCs09r098.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r099, NameOf(EditObjectVykaz.s09r099))
      BCs09r099.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r100, NameOf(EditObjectVykaz.s09r100))
      BCs09r100.SetFormat("## ### ### ##0.00")

      ' Rows 101 to 106 finish page 9. Every control on this page except the DIC box is an amount
      ' text edit with the same pattern.
      Me.BindXpoTextEdit(BCs09r101, NameOf(EditObjectVykaz.s09r101))
      BCs09r101.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r102, NameOf(EditObjectVykaz.s09r102))
      BCs09r102.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r103, NameOf(EditObjectVykaz.s09r103))
      BCs09r103.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r104, NameOf(EditObjectVykaz.s09r104))
      BCs09r104.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r105, NameOf(EditObjectVykaz.s09r105))
      BCs09r105.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs09r106, NameOf(EditObjectVykaz.s09r106))
      BCs09r106.SetFormat("## ### ### ##0.00")


    End Sub
    ''' <summary>
    ''' Page 10 binds rows 107 to 131 in order, plus the extra row 116a.
    ''' </summary>
    Private Sub DPFOBstrana10()
      Me.BindXpoTextEdit(BTs10dic, NameOf(EditObjectVykaz.S01r01DIC))
      Me.BindXpoTextEdit(BCs10r107, NameOf(EditObjectVykaz.s10r107))
      BCs10r107.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r108, NameOf(EditObjectVykaz.s10r108))
      BCs10r108.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r109, NameOf(EditObjectVykaz.s10r109))
      BCs10r109.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r110, NameOf(EditObjectVykaz.s10r110))
      BCs10r110.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r111, NameOf(EditObjectVykaz.s10r111))
      BCs10r111.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r112, NameOf(EditObjectVykaz.s10r112))
      BCs10r112.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r113, NameOf(EditObjectVykaz.s10r113))
      BCs10r113.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r114, NameOf(EditObjectVykaz.s10r114))
      BCs10r114.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r115, NameOf(EditObjectVykaz.s10r115))
      BCs10r115.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r116, NameOf(EditObjectVykaz.s10r116))
      BCs10r116.SetFormat("## ### ### ##0.00")
      ' Row 116a sits between 116 and 117 and has its own control and property, handled exactly
      ' like a numbered row. Any further lettered row would need a pair of lines in the same
      ' place.
      Me.BindXpoTextEdit(BCs10r116a, NameOf(EditObjectVykaz.s10r116a))
      BCs10r116a.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r117, NameOf(EditObjectVykaz.s10r117))
      BCs10r117.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r118, NameOf(EditObjectVykaz.s10r118))
      BCs10r118.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r119, NameOf(EditObjectVykaz.s10r119))
      BCs10r119.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r120, NameOf(EditObjectVykaz.s10r120))
      BCs10r120.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r121, NameOf(EditObjectVykaz.s10r121))
      BCs10r121.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r122, NameOf(EditObjectVykaz.s10r122))
      BCs10r122.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r123, NameOf(EditObjectVykaz.s10r123))
      BCs10r123.SetFormat("## ### ### ##0.00")


      ' Rows 124 to 131 close page 10 and follow the same pattern as the rows above.
      Me.BindXpoTextEdit(BCs10r124, NameOf(EditObjectVykaz.s10r124))
      BCs10r124.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r125, NameOf(EditObjectVykaz.s10r125))
      BCs10r125.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r126, NameOf(EditObjectVykaz.s10r126))
      BCs10r126.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r127, NameOf(EditObjectVykaz.s10r127))
      BCs10r127.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r128, NameOf(EditObjectVykaz.s10r128))
      BCs10r128.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r129, NameOf(EditObjectVykaz.s10r129))
      BCs10r129.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r130, NameOf(EditObjectVykaz.s10r130))
      BCs10r130.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs10r131, NameOf(EditObjectVykaz.s10r131))
      BCs10r131.SetFormat("## ### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Page 11 binds rows 132 to 144 as amount pairs. From row 141 the rows belong to a separate
    ''' part of the return, but the bindings stay identical.
    ''' </summary>
    Private Sub DPFOBstrana11()
      Me.BindXpoTextEdit(BTs11dic, NameOf(EditObjectVykaz.S01r01DIC))
      Me.BindXpoTextEdit(BCs11r132, NameOf(EditObjectVykaz.s11r132))
      BCs11r132.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r133, NameOf(EditObjectVykaz.s11r133))
      BCs11r133.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r134, NameOf(EditObjectVykaz.s11r134))
      BCs11r134.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r135, NameOf(EditObjectVykaz.s11r135))
      BCs11r135.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r136, NameOf(EditObjectVykaz.s11r136))
      BCs11r136.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r137, NameOf(EditObjectVykaz.s11r137))
      BCs11r137.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r138, NameOf(EditObjectVykaz.s11r138))
      BCs11r138.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r139, NameOf(EditObjectVykaz.s11r139))
      BCs11r139.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r140, NameOf(EditObjectVykaz.s11r140))
      BCs11r140.SetFormat("## ### ### ##0.00")
      '5.část telelevizna 
      Me.BindXpoTextEdit(BCs11r141, NameOf(EditObjectVykaz.s11r141))
      ' Each remaining row on this page is an amount bound and formatted in the same way as rows
      ' 132 to 140.
      BCs11r141.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r142, NameOf(EditObjectVykaz.s11r142))
      BCs11r142.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r143, NameOf(EditObjectVykaz.s11r143))
      BCs11r143.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs11r144, NameOf(EditObjectVykaz.s11r144))
      BCs11r144.SetFormat("## ### ### ##0.00")


    End Sub
    ''' <summary>
    ''' Page 12 mixes three kinds of controls. Amount text edits get the money pattern. Text edits
    ''' for identifiers and free text get no pattern. Check edits are used for yes/no fields. The
    ''' second half repeats one block of seven bindings six times, from z1 to z6.
    ''' </summary>
    Private Sub DPFOBstrana12()
      Me.BindXpoTextEdit(BTs12dic, NameOf(EditObjectVykaz.S01r01DIC))
      ' s12r145 is bound as a text edit without SetFormat, unlike the amount rows around it, so no
      ' number pattern is applied to it.
      Me.BindXpoTextEdit(BTs12r145, NameOf(EditObjectVykaz.s12r145))
      Me.BindXpoTextEdit(BCs12r146, NameOf(EditObjectVykaz.s12r146))
      BCs12r146.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12r147, NameOf(EditObjectVykaz.s12r147))
      BCs12r147.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12r148, NameOf(EditObjectVykaz.s12r148))
      BCs12r148.SetFormat("## ### ### ##0.00")
      ' Check edits take no format call. s12r149 is a yes/no field placed between the amount rows.
      Me.BindXpoCheckEdit(BCs12r149, NameOf(EditObjectVykaz.s12r149))
      Me.BindXpoTextEdit(BCs12r150, NameOf(EditObjectVykaz.s12r150))
      ' s12r150 uses the short pattern "##0", the same one the count on page 13 uses, instead of
      ' the money pattern.
      BCs12r150.SetFormat("##0")
      ' The control name ends in Par50, while the property is s12neuplatnujem. As elsewhere, the
      ' binding goes by the NameOf argument.
      Me.BindXpoCheckEdit(BCs12neuplatnujemPar50, NameOf(EditObjectVykaz.s12neuplatnujem))
      Me.BindXpoCheckEdit(BCs12splnam3perc, NameOf(EditObjectVykaz.s12splnam3perc))
      Me.BindXpoTextEdit(BCs12r151, NameOf(EditObjectVykaz.s12r151))
      BCs12r151.SetFormat("## ### ### ##0.00")
      ' The recipient's ICO and name are plain text bindings with no pattern.
      Me.BindXpoTextEdit(BTs12prijimatelICO, NameOf(EditObjectVykaz.s12prijimatelICO))
      Me.BindXpoTextEdit(BTs12prijimatelMeno, NameOf(EditObjectVykaz.s12prijimatelMeno))
      ' These two yes/no fields are check edits, like s12r149 and the two flags above.
      Me.BindXpoCheckEdit(BCs12suhlas, NameOf(EditObjectVykaz.s12suhlas))
      Me.BindXpoCheckEdit(BCs12osobitneZaznamy, NameOf(EditObjectVykaz.s12osobitneZaznamy))

      ' Block z1 has four text fields (stat, paragraf, odstavec, pismeno) followed by three
      ' amounts (prijmy, vydavky, zToho). Blocks z2 to z6 repeat this layout exactly. Only z1
      ' spells its income control BCs12z1Prijmy with a capital P, which has no effect because
      ' Visual Basic names are not case-sensitive.
      Me.BindXpoTextEdit(BTs12z1stat, NameOf(EditObjectVykaz.s12z1stat))
      Me.BindXpoTextEdit(BTs12z1paragraf, NameOf(EditObjectVykaz.s12z1paragraf))
      Me.BindXpoTextEdit(BTs12z1odstavec, NameOf(EditObjectVykaz.s12z1odstavec))
      Me.BindXpoTextEdit(BTs12z1pismeno, NameOf(EditObjectVykaz.s12z1pismeno))
      Me.BindXpoTextEdit(BCs12z1Prijmy, NameOf(EditObjectVykaz.s12z1prijmy))
      BCs12z1Prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z1vydavky, NameOf(EditObjectVykaz.s12z1vydavky))
      BCs12z1vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z1zToho, NameOf(EditObjectVykaz.s12z1zToho))
      BCs12z1zToho.SetFormat("## ### ### ##0.00")

      ' Block z2 has the same seven bindings as z1, with z2 in both the control names and the
      ' property names.
      Me.BindXpoTextEdit(BTs12z2stat, NameOf(EditObjectVykaz.s12z2stat))
      Me.BindXpoTextEdit(BTs12z2paragraf, NameOf(EditObjectVykaz.s12z2paragraf))
      Me.BindXpoTextEdit(BTs12z2odstavec, NameOf(EditObjectVykaz.s12z2odstavec))
      Me.BindXpoTextEdit(BTs12z2pismeno, NameOf(EditObjectVykaz.s12z2pismeno))
      Me.BindXpoTextEdit(BCs12z2prijmy, NameOf(EditObjectVykaz.s12z2prijmy))
      BCs12z2prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z2vydavky, NameOf(EditObjectVykaz.s12z2vydavky))
      BCs12z2vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z2zToho, NameOf(EditObjectVykaz.s12z2zToho))
      BCs12z2zToho.SetFormat("## ### ### ##0.00")

      ' Block z3 has the same seven bindings as z1.
      Me.BindXpoTextEdit(BTs12z3stat, NameOf(EditObjectVykaz.s12z3stat))
      Me.BindXpoTextEdit(BTs12z3paragraf, NameOf(EditObjectVykaz.s12z3paragraf))
      Me.BindXpoTextEdit(BTs12z3odstavec, NameOf(EditObjectVykaz.s12z3odstavec))
      Me.BindXpoTextEdit(BTs12z3pismeno, NameOf(EditObjectVykaz.s12z3pismeno))
      Me.BindXpoTextEdit(BCs12z3prijmy, NameOf(EditObjectVykaz.s12z3prijmy))
      BCs12z3prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z3vydavky, NameOf(EditObjectVykaz.s12z3vydavky))
      BCs12z3vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z3zToho, NameOf(EditObjectVykaz.s12z3zToho))
      BCs12z3zToho.SetFormat("## ### ### ##0.00")

      ' Block z4 has the same seven bindings as z1.
      Me.BindXpoTextEdit(BTs12z4stat, NameOf(EditObjectVykaz.s12z4stat))
      Me.BindXpoTextEdit(BTs12z4paragraf, NameOf(EditObjectVykaz.s12z4paragraf))
      Me.BindXpoTextEdit(BTs12z4odstavec, NameOf(EditObjectVykaz.s12z4odstavec))
      Me.BindXpoTextEdit(BTs12z4pismeno, NameOf(EditObjectVykaz.s12z4pismeno))
      Me.BindXpoTextEdit(BCs12z4prijmy, NameOf(EditObjectVykaz.s12z4prijmy))
      BCs12z4prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z4vydavky, NameOf(EditObjectVykaz.s12z4vydavky))
      BCs12z4vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z4zToho, NameOf(EditObjectVykaz.s12z4zToho))
      BCs12z4zToho.SetFormat("## ### ### ##0.00")

      ' Block z5 has the same seven bindings as z1.
      Me.BindXpoTextEdit(BTs12z5stat, NameOf(EditObjectVykaz.s12z5stat))
      Me.BindXpoTextEdit(BTs12z5paragraf, NameOf(EditObjectVykaz.s12z5paragraf))
      Me.BindXpoTextEdit(BTs12z5odstavec, NameOf(EditObjectVykaz.s12z5odstavec))
      Me.BindXpoTextEdit(BTs12z5pismeno, NameOf(EditObjectVykaz.s12z5pismeno))
      Me.BindXpoTextEdit(BCs12z5prijmy, NameOf(EditObjectVykaz.s12z5prijmy))
      BCs12z5prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z5vydavky, NameOf(EditObjectVykaz.s12z5vydavky))
      BCs12z5vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z5zToho, NameOf(EditObjectVykaz.s12z5zToho))
      BCs12z5zToho.SetFormat("## ### ### ##0.00")

      ' Block z6 is the last block. A seventh would need its own controls, its own properties and
      ' a new group of seven bindings here.
      Me.BindXpoTextEdit(BTs12z6stat, NameOf(EditObjectVykaz.s12z6stat))
      Me.BindXpoTextEdit(BTs12z6paragraf, NameOf(EditObjectVykaz.s12z6paragraf))
      Me.BindXpoTextEdit(BTs12z6odstavec, NameOf(EditObjectVykaz.s12z6odstavec))
      Me.BindXpoTextEdit(BTs12z6pismeno, NameOf(EditObjectVykaz.s12z6pismeno))
      Me.BindXpoTextEdit(BCs12z6prijmy, NameOf(EditObjectVykaz.s12z6prijmy))
      BCs12z6prijmy.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z6vydavky, NameOf(EditObjectVykaz.s12z6vydavky))
      BCs12z6vydavky.SetFormat("## ### ### ##0.00")
      Me.BindXpoTextEdit(BCs12z6zToho, NameOf(EditObjectVykaz.s12z6zToho))
      BCs12z6zToho.SetFormat("## ### ### ##0.00")

    End Sub
    ''' <summary>
    ''' Page 13 binds the closing section and fills two defaults on EditObjectDP. It then copies the
    ''' stored payment method onto three check boxes that are not bound, and finally calls
    ''' VyplnFirmuAdresu.
    ''' </summary>
    Private Sub DPFOBstrana13()
      Me.BindXpoTextEdit(BTs13dic, NameOf(EditObjectVykaz.S01r01DIC))
      ' The yes/no flag and its amount are bound separately. Nothing here links enabling the
      ' amount to the state of the check box.
      Me.BindXpoCheckEdit(BChs13rekreacia, NameOf(EditObjectVykaz.S13rekreacia))
      Me.BindXpoTextEdit(BCs13rekreaciaSuma, NameOf(EditObjectVykaz.S13rekreaciaSuma))
      ' This amount uses a shorter pattern, with fewer leading digit groups than the other amounts
      ' in this file.
      BCs13rekreaciaSuma.SetFormat("### ### ##0.00")
      Me.BindXpoTextEdit(BCs13pocetPriloh, NameOf(EditObjectVykaz.S13pocetPriloh))
      ' The attachment count uses the short "##0" pattern, like s12r150.
      BCs13pocetPriloh.SetFormat("##0")
      ' A stored count of zero is replaced by 3, and any other value is kept. For example, a
      ' stored 0 becomes 3 and a stored 5 stays 5. A user who really means zero attachments will
      ' see 3 again each time this method runs.
      If EditObjectDP.S13pocetPriloh = 0 Then EditObjectDP.S13pocetPriloh = 3

      Me.BindXpoDateEdit(BDs13datumPodpis, NameOf(EditObjectVykaz.S13datumPodpisu))
      Dim rok = AplikaciaData.Rok()
      ' If the signing date reports IsEmpty, it is set to the current date and time. An existing
      ' date is left unchanged.
      If EditObjectDP.S13datumPodpisu.IsEmpty Then EditObjectDP.S13datumPodpisu = Date.Now
      ' These three requests are plain check edit bindings and do not depend on the payment method
      ' boxes below.
      Me.BindXpoCheckEdit(BCs13ZiadamBonus, NameOf(EditObjectVykaz.S13vyplatitDanovyBonus))
      Me.BindXpoCheckEdit(BCs13ZiadamBonusPar33a, NameOf(EditObjectVykaz.S13VyplatitUroky))
      Me.BindXpoCheckEdit(BChs13ziadamPreplatok, NameOf(EditObjectVykaz.S13VratitPreplatok))

      ' The three payment check boxes are set directly from S13sposobPlatby rather than bound, and
      ' at most one of them ends up checked. For example, Poštovou_poukážkou checks only
      ' BChs13ziadamPoukazkou. Nothing in this method writes the box states back to
      ' S13sposobPlatby.
      If EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet Then
        BChs13ziadamUcet.Checked = True
        BChs13ziadamPoukazkou.Checked = False
        BCs13ZiadamUcetZahranicny.Checked = False
      ElseIf EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou Then
        BChs13ziadamUcet.Checked = False
        BChs13ziadamPoukazkou.Checked = True
        BCs13ZiadamUcetZahranicny.Checked = False
      ElseIf EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici Then
        BChs13ziadamUcet.Checked = False
        BChs13ziadamPoukazkou.Checked = False
        BCs13ZiadamUcetZahranicny.Checked = True
      Else
        ' Any enum value other than the three tested above clears all three boxes.
        BChs13ziadamUcet.Checked = False
        BChs13ziadamPoukazkou.Checked = False
        BCs13ZiadamUcetZahranicny.Checked = False
      End If

      ' The IBAN is a plain text binding with no pattern. Whether it is filled in is not checked
      ' against the chosen payment method.
      Me.BindXpoTextEdit(BTs13iban, NameOf(EditObjectVykaz.S13platbaIBAN))

      ' This is the second date on the page. Unlike the signing date, it gets no default here.
      Me.BindXpoDateEdit(BDs13datumDanovnik, NameOf(EditObjectVykaz.S13datumDanovnik))
      ' Called last, after every binding and default on the page is in place, with False as its
      ' only argument.
      EditObjectDP.VyplnFirmuAdresu(False)
    End Sub

  End Class
End Namespace
