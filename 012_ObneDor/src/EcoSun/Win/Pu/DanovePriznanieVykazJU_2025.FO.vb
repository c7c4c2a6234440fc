' Connects the form's editor controls to properties of DanovePriznanieVykazRiadok_2025, with one
' private method per group of controls (DPFOBstrana08 through DPFOBstrana12). Each method passes a
' control and a property name taken with NameOf to BindXpoTextEdit or BindXpoCheckEdit, then calls
' SetFormat with a display pattern on the numeric controls. Every method first binds its own DIC
' text box to the same property, S01r01DIC, so that one value is shown in each group. The methods
' keep no state of their own and none calls another, so no binding here depends on an earlier one.
' They do need the controls to exist before they run.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
  Inherits ObneDor.Fw.Win._frmEditDetail

  ''' <summary>
  ''' Binds the controls of this group in two parts: the table whose rows 10 to 19 each have an
  ''' income and an expense box, then the single-value rows s08r069 to s08r080. Each numeric box is
  ''' bound first and then given the shared amount pattern.
  ''' </summary>
  Private Sub DPFOBstrana08()
    ' BTs08dic gets no format because it holds an identifier, not an amount, and it shares
    ' S01r01DIC with the DIC boxes of the other groups.
    BindXpoTextEdit(BTs08dic, NameOf(DanovePriznanieVykazRiadok_2025.S01r01DIC))
    ' Read as a .NET custom numeric format, the pattern gives two fixed decimals and groups of
    ' three digits separated by spaces. For example, 1234567.5 is grouped as 1 234 567.50, and
    ' zero still shows as 0.00 because of the final 0 placeholder before the point.
    BindXpoTextEdit(BCs07tab3r10prijmy, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r10prijmy))
    BCs07tab3r10prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r11prijmy, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r11prijmy))
    BCs07tab3r11prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r12prijmy, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r12prijmy))
    BCs07tab3r12prijmy.SetFormat("## ### ### ##0.00")
    ' The property names switch from an upper-case to a lower-case first letter here. Visual Basic
    ' identifiers are case-insensitive, so NameOf resolves them either way, and a rename of the
    ' property breaks the build instead of failing silently at run time.
    BindXpoTextEdit(BCs07tab3r13prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r13prijmy))
    BCs07tab3r13prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r14prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r14prijmy))
    BCs07tab3r14prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r15prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r15prijmy))
    BCs07tab3r15prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r16prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r16prijmy))
    BCs07tab3r16prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r17prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r17prijmy))
    BCs07tab3r17prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r18prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r18prijmy))
    BCs07tab3r18prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r19prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r19prijmy))
    BCs07tab3r19prijmy.SetFormat("## ### ### ##0.00")
    ' The expense column is bound in the same top-to-bottom row order as the income column above,
    ' and each box uses the same amount pattern. A new row therefore needs both a binding and a
    ' SetFormat call in each column.
    BindXpoTextEdit(BCs07tab3r10vydavky, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r10vydavky))
    BCs07tab3r10vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r11vydavky, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r11vydavky))
    BCs07tab3r11vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r12vydavky, NameOf(DanovePriznanieVykazRiadok_2025.S07tab3r12vydavky))
    BCs07tab3r12vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r13vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r13vydavky))
    BCs07tab3r13vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r14vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r14vydavky))
    BCs07tab3r14vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r15vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r15vydavky))
    BCs07tab3r15vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r16vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r16vydavky))
    BCs07tab3r16vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r17vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r17vydavky))
    BCs07tab3r17vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs07tab3r19vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s07tab3r19vydavky))
    BCs07tab3r19vydavky.SetFormat("## ### ### ##0.00")
    ' From here the bindings follow single numbered rows rather than table cells. Each control
    ' name repeats its property name with a BC prefix, which makes a mismatched pair easy to spot
    ' when a row is added.
    BindXpoTextEdit(BCs08r069, NameOf(DanovePriznanieVykazRiadok_2025.s08r069))
    BCs08r069.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r070, NameOf(DanovePriznanieVykazRiadok_2025.s08r070))
    BCs08r070.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r071, NameOf(DanovePriznanieVykazRiadok_2025.s08r071))
    BCs08r071.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r072, NameOf(DanovePriznanieVykazRiadok_2025.s08r072))
    BCs08r072.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r073, NameOf(DanovePriznanieVykazRiadok_2025.s08r073))
    BCs08r073.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r074, NameOf(DanovePriznanieVykazRiadok_2025.s08r074))
    BCs08r074.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r075, NameOf(DanovePriznanieVykazRiadok_2025.s08r075))
    BCs08r075.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r077, NameOf(DanovePriznanieVykazRiadok_2025.s08r077))
    BCs08r077.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r078, NameOf(DanovePriznanieVykazRiadok_2025.s08r078))
    BCs08r078.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r079, NameOf(DanovePriznanieVykazRiadok_2025.s08r079))
    BCs08r079.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs08r080, NameOf(DanovePriznanieVykazRiadok_2025.s08r080))
    BCs08r080.SetFormat("## ### ### ##0.00")
  End Sub

  ''' <summary>
  ''' Binds this group's DIC box and then the rows s09r081 to s09r106 in ascending order. Every row
  ''' except the DIC box is numeric and gets the shared amount pattern.
  ''' </summary>
  Private Sub DPFOBstrana09()
    ' The DIC is bound again to S01r01DIC, the same property used by the other groups. This group
    ' therefore shows that one value rather than keeping a copy of its own.
    BindXpoTextEdit(BTs09dic, NameOf(DanovePriznanieVykazRiadok_2025.S01r01DIC))

    BindXpoTextEdit(BCs09r081, NameOf(DanovePriznanieVykazRiadok_2025.s09r081))
    BCs09r081.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r082, NameOf(DanovePriznanieVykazRiadok_2025.s09r082))
    BCs09r082.SetFormat("## ### ### ##0.00")
    ' The control named BCs09s083, spelled with an s, is the one bound to property s09r083. Any
    ' code that looks for this row's editor by a name built like BCs09r0xx will not find it.
    BindXpoTextEdit(BCs09s083, NameOf(DanovePriznanieVykazRiadok_2025.s09r083))
    BCs09s083.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r084, NameOf(DanovePriznanieVykazRiadok_2025.s09r084))
    BCs09r084.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r085, NameOf(DanovePriznanieVykazRiadok_2025.s09r085))
    BCs09r085.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r086, NameOf(DanovePriznanieVykazRiadok_2025.s09r086))
    BCs09r086.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r087, NameOf(DanovePriznanieVykazRiadok_2025.s09r087))
    BCs09r087.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r088, NameOf(DanovePriznanieVykazRiadok_2025.s09r088))
    BCs09r088.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r089, NameOf(DanovePriznanieVykazRiadok_2025.s09r089))
    BCs09r089.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r090, NameOf(DanovePriznanieVykazRiadok_2025.s09r090))
    BCs09r090.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r091, NameOf(DanovePriznanieVykazRiadok_2025.s09r091))
    BCs09r091.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r092, NameOf(DanovePriznanieVykazRiadok_2025.s09r092))
    BCs09r092.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r093, NameOf(DanovePriznanieVykazRiadok_2025.s09r093))
    BCs09r093.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r094, NameOf(DanovePriznanieVykazRiadok_2025.s09r094))
    BCs09r094.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r095, NameOf(DanovePriznanieVykazRiadok_2025.s09r095))
    BCs09r095.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r096, NameOf(DanovePriznanieVykazRiadok_2025.s09r096))
    BCs09r096.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r097, NameOf(DanovePriznanieVykazRiadok_2025.s09r097))
    BCs09r097.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r098, NameOf(DanovePriznanieVykazRiadok_2025.s09r098))
    BCs09r098.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r099, NameOf(DanovePriznanieVykazRiadok_2025.s09r099))
    BCs09r099.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r100, NameOf(DanovePriznanieVykazRiadok_2025.s09r100))
    BCs09r100.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r101, NameOf(DanovePriznanieVykazRiadok_2025.s09r101))
    BCs09r101.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r102, NameOf(DanovePriznanieVykazRiadok_2025.s09r102))
    BCs09r102.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r103, NameOf(DanovePriznanieVykazRiadok_2025.s09r103))
    BCs09r103.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r104, NameOf(DanovePriznanieVykazRiadok_2025.s09r104))
    BCs09r104.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r105, NameOf(DanovePriznanieVykazRiadok_2025.s09r105))
    BCs09r105.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs09r106, NameOf(DanovePriznanieVykazRiadok_2025.s09r106))
    BCs09r106.SetFormat("## ### ### ##0.00")

  End Sub

  ''' <summary>
  ''' Binds this group's DIC box and then rows s10r107 to s10r131. Every numeric row is formatted
  ''' right after it is bound, so a row added without the SetFormat call would show the editor's
  ''' default number format.
  ''' </summary>
  Private Sub DPFOBstrana10()
    BindXpoTextEdit(BTs10dic, NameOf(DanovePriznanieVykazRiadok_2025.S01r01DIC))
    BindXpoTextEdit(BCs10r107, NameOf(DanovePriznanieVykazRiadok_2025.s10r107))
    BCs10r107.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r108, NameOf(DanovePriznanieVykazRiadok_2025.s10r108))
    BCs10r108.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r109, NameOf(DanovePriznanieVykazRiadok_2025.s10r109))
    BCs10r109.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r110, NameOf(DanovePriznanieVykazRiadok_2025.s10r110))
    BCs10r110.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r111, NameOf(DanovePriznanieVykazRiadok_2025.s10r111))
    BCs10r111.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r112, NameOf(DanovePriznanieVykazRiadok_2025.s10r112))
    BCs10r112.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r113, NameOf(DanovePriznanieVykazRiadok_2025.s10r113))
    BCs10r113.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r114, NameOf(DanovePriznanieVykazRiadok_2025.s10r114))
    BCs10r114.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r115, NameOf(DanovePriznanieVykazRiadok_2025.s10r115))
    BCs10r115.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r116, NameOf(DanovePriznanieVykazRiadok_2025.s10r116))
    BCs10r116.SetFormat("## ### ### ##0.00")
    ' Lettered sub-row s10r116a is bound between rows 116 and 117 and treated exactly like the
    ' numbered rows, with the same amount pattern.
    BindXpoTextEdit(BCs10r116a, NameOf(DanovePriznanieVykazRiadok_2025.s10r116a))
    BCs10r116a.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r117, NameOf(DanovePriznanieVykazRiadok_2025.s10r117))
    BCs10r117.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r118, NameOf(DanovePriznanieVykazRiadok_2025.s10r118))
    BCs10r118.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r119, NameOf(DanovePriznanieVykazRiadok_2025.s10r119))
    BCs10r119.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r120, NameOf(DanovePriznanieVykazRiadok_2025.s10r120))
    BCs10r120.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r121, NameOf(DanovePriznanieVykazRiadok_2025.s10r121))
    BCs10r121.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r122, NameOf(DanovePriznanieVykazRiadok_2025.s10r122))
    BCs10r122.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r123, NameOf(DanovePriznanieVykazRiadok_2025.s10r123))
    BCs10r123.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r124, NameOf(DanovePriznanieVykazRiadok_2025.s10r124))
    BCs10r124.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r125, NameOf(DanovePriznanieVykazRiadok_2025.s10r125))
    BCs10r125.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r126, NameOf(DanovePriznanieVykazRiadok_2025.s10r126))
    BCs10r126.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r127, NameOf(DanovePriznanieVykazRiadok_2025.s10r127))
    BCs10r127.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r128, NameOf(DanovePriznanieVykazRiadok_2025.s10r128))
    BCs10r128.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r129, NameOf(DanovePriznanieVykazRiadok_2025.s10r129))
    BCs10r129.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r130, NameOf(DanovePriznanieVykazRiadok_2025.s10r130))
    BCs10r130.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs10r131, NameOf(DanovePriznanieVykazRiadok_2025.s10r131))
    BCs10r131.SetFormat("## ### ### ##0.00")
  End Sub

  ''' <summary>
  ''' Binds the DIC box and rows s11r132 to s11r144. Like the earlier groups, every row here is an
  ''' amount with two decimals.
  ''' </summary>
  Private Sub DPFOBstrana11()
    BindXpoTextEdit(BTs11dic, NameOf(DanovePriznanieVykazRiadok_2025.S01r01DIC))
    BindXpoTextEdit(BCs11r132, NameOf(DanovePriznanieVykazRiadok_2025.s11r132))
    BCs11r132.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r133, NameOf(DanovePriznanieVykazRiadok_2025.s11r133))
    BCs11r133.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r134, NameOf(DanovePriznanieVykazRiadok_2025.s11r134))
    BCs11r134.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r135, NameOf(DanovePriznanieVykazRiadok_2025.s11r135))
    BCs11r135.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r136, NameOf(DanovePriznanieVykazRiadok_2025.s11r136))
    BCs11r136.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r137, NameOf(DanovePriznanieVykazRiadok_2025.s11r137))
    BCs11r137.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r138, NameOf(DanovePriznanieVykazRiadok_2025.s11r138))
    BCs11r138.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r139, NameOf(DanovePriznanieVykazRiadok_2025.s11r139))
    BCs11r139.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r140, NameOf(DanovePriznanieVykazRiadok_2025.s11r140))
    BCs11r140.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r141, NameOf(DanovePriznanieVykazRiadok_2025.s11r141))
    BCs11r141.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r142, NameOf(DanovePriznanieVykazRiadok_2025.s11r142))
    BCs11r142.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r143, NameOf(DanovePriznanieVykazRiadok_2025.s11r143))
    BCs11r143.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs11r144, NameOf(DanovePriznanieVykazRiadok_2025.s11r144))
    BCs11r144.SetFormat("## ### ### ##0.00")
  End Sub

  ''' <summary>
  ''' The most varied group, in order: numbered amount rows, a whole-number row, check boxes,
  ''' free-text fields, and six identical blocks of text and amount fields. Text and check controls
  ''' get no SetFormat call; only the numeric BC text edits do.
  ''' </summary>
  Private Sub DPFOBstrana12()
    BindXpoTextEdit(BTs12dic, NameOf(DanovePriznanieVykazRiadok_2025.S01r01DIC))
    ' Row s12r145 uses a BTs text control and no format pattern, so its value is shown as entered
    ' rather than as an amount.
    BindXpoTextEdit(BTs12r145, NameOf(DanovePriznanieVykazRiadok_2025.s12r145))

    BindXpoTextEdit(BCs12r146, NameOf(DanovePriznanieVykazRiadok_2025.s12r146))
    BCs12r146.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12r146a, NameOf(DanovePriznanieVykazRiadok_2025.s12r146a))
    BCs12r146a.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12r147, NameOf(DanovePriznanieVykazRiadok_2025.s12r147))
    BCs12r147.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12r148, NameOf(DanovePriznanieVykazRiadok_2025.s12r148))
    BCs12r148.SetFormat("## ### ### ##0.00")
    ' Row s12r149 is a check box, so it is bound through BindXpoCheckEdit and takes no format.
    BindXpoCheckEdit(BCs12r149, NameOf(DanovePriznanieVykazRiadok_2025.s12r149))
    BindXpoTextEdit(BCs12r150, NameOf(DanovePriznanieVykazRiadok_2025.s12r150))
    ' The "##0" pattern has no decimal part, so under .NET formatting rules a value such as 42.6
    ' would display rounded as 43.
    BCs12r150.SetFormat("##0")

    ' Each check box here binds to its own property. BCs12neuplatnujemPar50 is bound to
    ' s12neuplatnujem, whose name lacks the control's suffix.
    BindXpoCheckEdit(BCs12neuplatnujemPar50, NameOf(DanovePriznanieVykazRiadok_2025.s12neuplatnujem))
    BindXpoCheckEdit(BCs12splnam3perc, NameOf(DanovePriznanieVykazRiadok_2025.s12splnam3perc))
    BindXpoTextEdit(BCs12r151, NameOf(DanovePriznanieVykazRiadok_2025.s12r151))
    BCs12r151.SetFormat("## ### ### ##0.00")
    ' The ICO and name fields are bound as plain text with no pattern, so leading zeros and
    ' letters are shown as entered.
    BindXpoTextEdit(BTs12prijimatelICO, NameOf(DanovePriznanieVykazRiadok_2025.s12prijimatelICO))
    BindXpoTextEdit(BTs12prijimatelMeno, NameOf(DanovePriznanieVykazRiadok_2025.s12prijimatelMeno))
    BindXpoCheckEdit(BCs12suhlas, NameOf(DanovePriznanieVykazRiadok_2025.s12suhlas))
    BindXpoCheckEdit(BCs12osobitneZaznamy, NameOf(DanovePriznanieVykazRiadok_2025.s12osobitneZaznamy))

    ' Two more check boxes bound under a BChs prefix. The second is bound to property
    ' s12onahradnaStarostlivost, whose name has an extra o that the control name lacks.
    BindXpoCheckEdit(BChs12r153neuplatnujemPar50aa, NameOf(DanovePriznanieVykazRiadok_2025.s12neuplatnujemPar50aa))
    BindXpoCheckEdit(BChs12r153nahradnaStarostlivost, NameOf(DanovePriznanieVykazRiadok_2025.s12onahradnaStarostlivost))

    ' Two parallel four-field sets, a and b, each bound as text: Meno, Priezvisko, RCpred and
    ' RCza. The b set mirrors the a set field for field.
    BindXpoTextEdit(BTs12r153aMeno, NameOf(DanovePriznanieVykazRiadok_2025.s12r153aMeno))
    BindXpoTextEdit(BTs12r153aPriezvisko, NameOf(DanovePriznanieVykazRiadok_2025.s12r153aPriezvisko))
    BindXpoTextEdit(BTs12r153aRCpred, NameOf(DanovePriznanieVykazRiadok_2025.s12r153aRCpred))
    BindXpoTextEdit(BTs12r153aRCza, NameOf(DanovePriznanieVykazRiadok_2025.s12r153aRCza))
    BindXpoTextEdit(BTs12r153bMeno, NameOf(DanovePriznanieVykazRiadok_2025.s12r153bMeno))
    BindXpoTextEdit(BTs12r153bPriezvisko, NameOf(DanovePriznanieVykazRiadok_2025.s12r153bPriezvisko))
    BindXpoTextEdit(BTs12r153bRCpred, NameOf(DanovePriznanieVykazRiadok_2025.s12r153bRCpred))
    BindXpoTextEdit(BTs12r153bRCza, NameOf(DanovePriznanieVykazRiadok_2025.s12r153bRCza))

    ' First of six blocks, z1 to z6, that share one shape: four text fields (stat, paragraf,
    ' odstavec, pismeno) followed by three amount fields (prijmy, vydavky, zToho). Changing one
    ' block's layout means repeating the change in the other five to keep them alike.
    BindXpoTextEdit(BTs12z1stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z1stat))
    BindXpoTextEdit(BTs12z1paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z1paragraf))
    BindXpoTextEdit(BTs12z1odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z1odstavec))
    BindXpoTextEdit(BTs12z1pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z1pismeno))
    ' In this block the control name is BCs12z1Prijmy with a capital P, while the other blocks use
    ' lower-case prijmy. The property name is unaffected.
    BindXpoTextEdit(BCs12z1Prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z1prijmy))
    BCs12z1Prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z1vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z1vydavky))
    BCs12z1vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z1zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z1zToho))
    BCs12z1zToho.SetFormat("## ### ### ##0.00")

    ' Second block, bound in the same field order as z1, with the three amount fields formatted
    ' with the shared two-decimal pattern.
    BindXpoTextEdit(BTs12z2stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z2stat))
    BindXpoTextEdit(BTs12z2paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z2paragraf))
    BindXpoTextEdit(BTs12z2odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z2odstavec))
    BindXpoTextEdit(BTs12z2pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z2pismeno))
    BindXpoTextEdit(BCs12z2prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z2prijmy))
    BCs12z2prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z2vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z2vydavky))
    BCs12z2vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z2zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z2zToho))
    BCs12z2zToho.SetFormat("## ### ### ##0.00")

    ' Third block, with the same four text bindings and three formatted amount bindings.
    BindXpoTextEdit(BTs12z3stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z3stat))
    BindXpoTextEdit(BTs12z3paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z3paragraf))
    BindXpoTextEdit(BTs12z3odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z3odstavec))
    BindXpoTextEdit(BTs12z3pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z3pismeno))
    BindXpoTextEdit(BCs12z3prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z3prijmy))
    BCs12z3prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z3vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z3vydavky))
    BCs12z3vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z3zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z3zToho))
    BCs12z3zToho.SetFormat("## ### ### ##0.00")

    ' Fourth block, the same shape again. Its text fields get no SetFormat call, just as in the
    ' other blocks.
    BindXpoTextEdit(BTs12z4stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z4stat))
    BindXpoTextEdit(BTs12z4paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z4paragraf))
    BindXpoTextEdit(BTs12z4odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z4odstavec))
    BindXpoTextEdit(BTs12z4pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z4pismeno))
    BindXpoTextEdit(BCs12z4prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z4prijmy))
    BCs12z4prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z4vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z4vydavky))
    BCs12z4vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z4zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z4zToho))
    BCs12z4zToho.SetFormat("## ### ### ##0.00")

    ' Fifth block, bound identically to the others.
    BindXpoTextEdit(BTs12z5stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z5stat))
    BindXpoTextEdit(BTs12z5paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z5paragraf))
    BindXpoTextEdit(BTs12z5odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z5odstavec))
    BindXpoTextEdit(BTs12z5pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z5pismeno))
    BindXpoTextEdit(BCs12z5prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z5prijmy))
    BCs12z5prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z5vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z5vydavky))
    BCs12z5vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z5zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z5zToho))
    BCs12z5zToho.SetFormat("## ### ### ##0.00")

    ' Sixth and last block. Its zToho amount is the final binding the method makes, and nothing in
    ' this method runs after it.
    BindXpoTextEdit(BTs12z6stat, NameOf(DanovePriznanieVykazRiadok_2025.s12z6stat))
    BindXpoTextEdit(BTs12z6paragraf, NameOf(DanovePriznanieVykazRiadok_2025.s12z6paragraf))
    BindXpoTextEdit(BTs12z6odstavec, NameOf(DanovePriznanieVykazRiadok_2025.s12z6odstavec))
    BindXpoTextEdit(BTs12z6pismeno, NameOf(DanovePriznanieVykazRiadok_2025.s12z6pismeno))
    BindXpoTextEdit(BCs12z6prijmy, NameOf(DanovePriznanieVykazRiadok_2025.s12z6prijmy))
    BCs12z6prijmy.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z6vydavky, NameOf(DanovePriznanieVykazRiadok_2025.s12z6vydavky))
    BCs12z6vydavky.SetFormat("## ### ### ##0.00")
    BindXpoTextEdit(BCs12z6zToho, NameOf(DanovePriznanieVykazRiadok_2025.s12z6zToho))
    BCs12z6zToho.SetFormat("## ### ### ##0.00")

  End Sub

End Class
End Namespace
