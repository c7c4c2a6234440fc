' Ties the controls on several tax return pages of an editing form to named properties of the
' edited object (EditObjectDP), and gives each numeric box a display pattern. Each private routine
' sets up one page; a routine only links controls to properties, except for page 13. Every page
' binds its own tax number box to the same S01r01DIC property, so all pages show one shared value.
' Page 13 also writes defaults into the edited object when fields are empty, copies the stored
' payment method into three check boxes, and then calls VyplnFirmuAdresu(False) on the edited
' object after its bindings and defaults are in place.
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits Fw.Win._frmEditDetail

    '_____________________________________________________________________
    ''' <summary>
    '''  Vstupná Stránka priznania. 
    ''' </summary>
    Private Sub DPFOBstrana10()
        ' Binds page 10 to the edited object. Each binding call takes a control and a property
        ' name string, and the string must match the property exactly, because nothing else links
        ' the control to its field. The DIC box reuses the page 1 property rather than a page 10
        ' one.
        Me.BindXpoTextEdit(Me.BTs10dic, "S01r01DIC")
        ' Each amount box is bound first and then given its pattern, which shows two decimal
        ' places with digits grouped in threes by spaces. All amount boxes on pages 10 to 12 use
        ' this same pattern, so a new row added here should copy it.
        Me.BindXpoTextEdit(Me.BCs10r107, "s10r107") : BCs10r107.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r108, "s10r108") : BCs10r108.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r109, "s10r109") : BCs10r109.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r110, "s10r110") : BCs10r110.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r111, "s10r111") : BCs10r111.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r112, "s10r112") : BCs10r112.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r113, "s10r113") : BCs10r113.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r114, "s10r114") : BCs10r114.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r115, "s10r115") : BCs10r115.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r116, "s10r116") : BCs10r116.SetFormat("## ### ### ##0.00")
        ' Row 116a has its own property and box between rows 116 and 117. A new row inserted in
        ' the series needs both a control and a matching property name.
        Me.BindXpoTextEdit(Me.BCs10r116a, "s10r116a") : BCs10r116a.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r117, "s10r117") : BCs10r117.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r118, "s10r118") : BCs10r118.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r119, "s10r119") : BCs10r119.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r120, "s10r120") : BCs10r120.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r121, "s10r121") : BCs10r121.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r122, "s10r122") : BCs10r122.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r123, "s10r123") : BCs10r123.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r124, "s10r124") : BCs10r124.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r125, "s10r125") : BCs10r125.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r126, "s10r126") : BCs10r126.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r127, "s10r127") : BCs10r127.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r128, "s10r128") : BCs10r128.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r129, "s10r129") : BCs10r129.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r130, "s10r130") : BCs10r130.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs10r131, "s10r131") : BCs10r131.SetFormat("## ### ### ##0.00")

    End Sub
    '_____________________________________________________________________
    ''' <summary>
    '''  Vstupná Stránka priznania. 
    ''' </summary>
    Private Sub DPFOBstrana11()
        ' Binds page 11 in the same way as page 10. The DIC box again points at the shared
        ' S01r01DIC property.
        Me.BindXpoTextEdit(Me.BTs11dic, "S01r01DIC")
        Me.BindXpoTextEdit(Me.BCs11r132, "s11r132") : BCs11r132.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r133, "s11r133") : BCs11r133.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r134, "s11r134") : BCs11r134.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r135, "s11r135") : BCs11r135.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r136, "s11r136") : BCs11r136.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r137, "s11r137") : BCs11r137.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r138, "s11r138") : BCs11r138.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r139, "s11r139") : BCs11r139.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r140, "s11r140") : BCs11r140.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r141, "s11r141") : BCs11r141.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs11r142, "s11r142") : BCs11r142.SetFormat("## ### ### ##0.00")
        ' Row 143 uses "#0", a whole number with no decimals or grouping, unlike the amount rows
        ' around it.
        Me.BindXpoTextEdit(Me.BCs11r143, "s11r143") : BCs11r143.SetFormat("#0")
        Me.BindXpoTextEdit(Me.BCs11r144, "s11r144") : BCs11r144.SetFormat("## ### ### ##0.00")

    End Sub
    '_____________________________________________________________________
    ''' <summary>
    '''  Vstupná Stránka priznania. 
    ''' </summary>
    Private Sub DPFOBstrana12()
        ' Binds page 12. Besides amounts, this page has free-text boxes (row 145, recipient ICO
        ' and name) and check boxes bound to true/false properties.
        Me.BindXpoTextEdit(Me.BTs12dic, "S01r01DIC")
        Me.BindXpoTextEdit(Me.BTs12r145, "s12r145")
        Me.BindXpoTextEdit(Me.BCs12r146, "s12r146") : BCs12r146.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12r147, "s12r147") : BCs12r147.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12r148, "s12r148") : BCs12r148.SetFormat("## ### ### ##0.00")
        ' Check boxes go through BindXpoCheckEdit rather than the text binder, so the bound
        ' properties here are on/off flags, not text or numbers.
        Me.BindXpoCheckEdit(Me.BCs12r149, "s12r149")
        ' Row 150 takes the whole-number pattern "##0" (no decimals), unlike the amount rows.
        Me.BindXpoTextEdit(Me.BCs12r150, "s12r150") : BCs12r150.SetFormat("##0")
        Me.BindXpoCheckEdit(Me.BCs12neuplatnujemPar50, "s12neuplatnujem")
        Me.BindXpoCheckEdit(Me.BCs12splnam3perc, "s12splnam3perc")
        Me.BindXpoTextEdit(Me.BCs12r151, "s12r151") : BCs12r151.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs12prijimatelICO, "s12prijimatelICO")
        Me.BindXpoTextEdit(Me.BTs12prijimatelMeno, "s12prijimatelMeno")
        Me.BindXpoCheckEdit(Me.BCs12suhlas, "s12suhlas")
        Me.BindXpoCheckEdit(Me.BCs12osobitneZaznamy, "s12osobitneZaznamy")
        ' Six identical groups follow, z1 to z6. Each group has four text fields (stat, paragraf,
        ' odstavec, pismeno) and three amounts (prijmy, vydavky, zToho), each in its own property
        ' set. A new group would need all seven properties and controls named the same way.
        Me.BindXpoTextEdit(Me.BTs12z1stat, "s12z1stat")
        Me.BindXpoTextEdit(Me.BTs12z1paragraf, "s12z1paragraf")
        Me.BindXpoTextEdit(Me.BTs12z1odstavec, "s12z1odstavec")
        Me.BindXpoTextEdit(Me.BTs12z1pismeno, "s12z1pismeno")
        Me.BindXpoTextEdit(Me.BCs12z1Prijmy, "s12z1prijmy") : BCs12z1Prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z1vydavky, "s12z1vydavky") : BCs12z1vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z1zToho, "s12z1zToho") : BCs12z1zToho.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs12z2stat, "s12z2stat")
        Me.BindXpoTextEdit(Me.BTs12z2paragraf, "s12z2paragraf")
        Me.BindXpoTextEdit(Me.BTs12z2odstavec, "s12z2odstavec")
        Me.BindXpoTextEdit(Me.BTs12z2pismeno, "s12z2pismeno")
        Me.BindXpoTextEdit(Me.BCs12z2prijmy, "s12z2prijmy") : BCs12z2prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z2vydavky, "s12z2vydavky") : BCs12z2vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z2zToho, "s12z2zToho") : BCs12z2zToho.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs12z3stat, "s12z3stat")
        Me.BindXpoTextEdit(Me.BTs12z3paragraf, "s12z3paragraf")
        Me.BindXpoTextEdit(Me.BTs12z3odstavec, "s12z3odstavec")
        Me.BindXpoTextEdit(Me.BTs12z3pismeno, "s12z3pismeno")
        Me.BindXpoTextEdit(Me.BCs12z3prijmy, "s12z3prijmy") : BCs12z3prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z3vydavky, "s12z3vydavky") : BCs12z3vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z3zToho, "s12z3zToho") : BCs12z3zToho.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs12z4stat, "s12z4stat")
        Me.BindXpoTextEdit(Me.BTs12z4paragraf, "s12z4paragraf")
        Me.BindXpoTextEdit(Me.BTs12z4odstavec, "s12z4odstavec")
        Me.BindXpoTextEdit(Me.BTs12z4pismeno, "s12z4pismeno")
        Me.BindXpoTextEdit(Me.BCs12z4prijmy, "s12z4prijmy") : BCs12z4prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z4vydavky, "s12z4vydavky") : BCs12z4vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z4zToho, "s12z4zToho") : BCs12z4zToho.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BTs12z5stat, "s12z5stat")
        Me.BindXpoTextEdit(Me.BTs12z5paragraf, "s12z5paragraf")
        Me.BindXpoTextEdit(Me.BTs12z5odstavec, "s12z5odstavec")
        Me.BindXpoTextEdit(Me.BTs12z5pismeno, "s12z5pismeno")
        Me.BindXpoTextEdit(Me.BCs12z5prijmy, "s12z5prijmy") : BCs12z5prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z5vydavky, "s12z5vydavky") : BCs12z5vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z5zToho, "s12z5zToho") : BCs12z5zToho.SetFormat("## ### ### ##0.00")
        ' Last of the six repeated groups. The numbering ends at z6, so there is no room for a
        ' seventh group without new properties.
        Me.BindXpoTextEdit(Me.BTs12z6stat, "s12z6stat")
        Me.BindXpoTextEdit(Me.BTs12z6paragraf, "s12z6paragraf")
        Me.BindXpoTextEdit(Me.BTs12z6odstavec, "s12z6odstavec")
        Me.BindXpoTextEdit(Me.BTs12z6pismeno, "s12z6pismeno")
        Me.BindXpoTextEdit(Me.BCs12z6prijmy, "s12z6prijmy") : BCs12z6prijmy.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z6vydavky, "s12z6vydavky") : BCs12z6vydavky.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs12z6zToho, "s12z6zToho") : BCs12z6zToho.SetFormat("## ### ### ##0.00")

    End Sub
    '_____________________________________________________________________
    ''' <summary>
    '''  Vstupná Stránka priznania. 
    ''' </summary>
    Private Sub DPFOBstrana13()
        ' Binds page 13. Unlike the other pages, it also changes the edited object. It fills in
        ' defaults and sets the payment method check boxes by hand instead of binding them.
        Me.BindXpoTextEdit(Me.BTs13dic, "S01r01DIC")
        Me.BindXpoCheckEdit(Me.BChs13rekreacia, "S13rekreacia")
        ' This page and page 14 use a shorter pattern with one fewer digit group than the amount
        ' boxes on pages 10 to 12.
        Me.BindXpoTextEdit(Me.BCs13rekreaciaSuma, "S13rekreaciaSuma") : BCs13rekreaciaSuma.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs13pocetPriloh, "S13pocetPriloh") : BCs13pocetPriloh.SetFormat("##0")
        ' Runs after the binding. A stored count of 0 is replaced by 3 each time this page is set
        ' up, so a saved non-zero count is kept but a count of zero cannot persist.
        If EditObjectDP.S13pocetPriloh = 0 Then
            EditObjectDP.S13pocetPriloh = 3
        End If
        Me.BindXpoDateEdit(Me.BDs13datumPodpis, "S13datumPodpisu") '  datumPodpisu Datum podpisu priznania k dani z príjmov
        ' Daj Dnesný datum vètiny spracovatelov.
        Dim rok As String = DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Rok()
        ' Fills in the signing date only when it is empty, so a date already saved is never
        ' overwritten. DateTime.Now also carries the current time of day, not just the date.
        If EditObjectDP.S13datumPodpisu.IsEmpty() Then
            EditObjectDP.S13datumPodpisu = System.DateTime.Now
        End If
        ' Three flags requesting payouts, each bound directly to its own property.
        Me.BindXpoCheckEdit(Me.BCs13ZiadamBonus, "S13vyplatitDanovyBonus") ' [S13vyplatitDanovyBonus]
        Me.BindXpoCheckEdit(Me.BCs13ZiadamBonusPar33a, "S13VyplatitUroky") ' [S13VyplatitUroky]
        Me.BindXpoCheckEdit(Me.BChs13ziadamPreplatok, "S13VratitPreplatok") ' [S13VratitPreplatok]
        ' 6=ZIADAM UCET 7=Pošta 8=SITO - odteraz sú hodnoty 1-3
        If EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet Then
            ' The three payment boxes are assigned here, not bound. This block only copies the
            ' stored S13sposobPlatby value into them, checking exactly one box for each of the
            ' three recognised enum values.
            BChs13ziadamUcet.Checked = True
            BChs13ziadamPoukazkou.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = False
        ElseIf EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Poštovou_poukážkou Then
            BChs13ziadamUcet.Checked = False
            BChs13ziadamPoukazkou.Checked = True
            BCs13ZiadamUcetZahranicny.Checked = False
        ElseIf EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet_v_zahranici Then
            BChs13ziadamUcet.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = True
        Else
            ' Any other value, including an unset method, leaves all three boxes cleared, so none
            ' of them appears selected.
            BChs13ziadamUcet.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = False
        End If
        '  _______________________________________________________
        ''s13otherPaymentInformation_0_IBAN [S13otherPaymentInformation_0_IBAN]
        Me.BindXpoTextEdit(Me.BTs13iban, "S13platbaIBAN")
        '  _______________________________________________________
        ''[S13datumDanovnik]
        Me.BindXpoDateEdit(Me.BDs13datumDanovnik, "S13datumDanovnik")
        '  _______________________________________________________

        EditObjectDP.VyplnFirmuAdresu(False)


    End Sub
    '_____________________________________________________________________
    ''' <summary>
    '''  Vstupná Stránka priznania. 
    ''' </summary>
    Private Sub DPFOBstrana14()
        ' Binds page 14. It has a project block, five period rows (r01 to r05), then summary rows
        ' and a text field for the project aims.
        Me.BindXpoTextEdit(Me.BTs14dic, "S01r01DIC")
        ' The project number and the project count both use the two-decimal amount pattern, like
        ' the money boxes on this page.
        Me.BindXpoTextEdit(Me.BCs14ProjektCislo, "S14projektCislo") : BCs14ProjektCislo.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14pocetProjektov, "S14pocetProjektov") : BCs14pocetProjektov.SetFormat("### ### ##0.00")
        Me.BindXpoDateEdit(Me.BDs14datumRealizacie, "S14datumRealizacie")
        ' Each period row has a from date, a to date, an entitlement amount (narok) and a
        ' deduction amount (odpocet). The rows are bound by explicit property names, so renaming a
        ' property means changing its string here.
        Me.BindXpoDateEdit(Me.BDs14datumr01s01od, "S14datumr01s01Od")
        Me.BindXpoDateEdit(Me.BDs14datumr01s01do, "S14datumr01s01Do")
        Me.BindXpoTextEdit(Me.BCs14r01s02narok, "S14r05s02narok") : BCs14r01s02narok.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r01s03odpocet, "S14r01s03odpocet") : BCs14r01s03odpocet.SetFormat("### ### ##0.00")
        Me.BindXpoDateEdit(Me.BDs14datumr02s01od, "S14datumr02s01Od")
        Me.BindXpoDateEdit(Me.BDs14datumr02s01do, "S14datumr02s01Do")
        Me.BindXpoTextEdit(Me.BCs14r02s02narok, "S14r02s02narok") : BCs14r02s02narok.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r02s03odpocet, "S14r02s03odpocet") : BCs14r02s03odpocet.SetFormat("### ### ##0.00")
        Me.BindXpoDateEdit(Me.BDs14datumr03s01od, "S14datumr03s01Od")
        Me.BindXpoDateEdit(Me.BDs14datumr03s01do, "S14datumr03s01Do")
        Me.BindXpoTextEdit(Me.BCs14r03s02narok, "S14r03s02narok") : BCs14r03s02narok.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r03s03odpocet, "S14r03s03odpocet") : BCs14r03s03odpocet.SetFormat("### ### ##0.00")
        Me.BindXpoDateEdit(Me.BDs14datumr04s01od, "S14datumr04s01Od")
        Me.BindXpoDateEdit(Me.BDs14datumr04s01do, "S14datumr04s01Do")
        Me.BindXpoTextEdit(Me.BCs14r04s02narok, "S14r04s02narok") : BCs14r04s02narok.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r04s03odpocet, "S14r04s03odpocet") : BCs14r04s03odpocet.SetFormat("### ### ##0.00")
        Me.BindXpoDateEdit(Me.BDs14datumr05s01od, "S14datumr05s01Od")
        Me.BindXpoDateEdit(Me.BDs14datumr05s01do, "S14datumr05s01Do")
        Me.BindXpoTextEdit(Me.BCs14r05s02narok, "S14r05s02narok") : BCs14r05s02narok.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r05s03odpocet, "S14r05s03odpocet") : BCs14r05s03odpocet.SetFormat("### ### ##0.00")
        ' Row 06 follows the five period rows as a single amount with no dates.
        Me.BindXpoTextEdit(Me.BCs14r06, "S14r06") : BCs14r06.SetFormat("### ### ##0.00")

        ' S14ciele is a plain text binding with no format, placed between the amount rows 06 and
        ' 07.
        Me.BindXpoTextEdit(Me.BTs14Ciele, "S14ciele")
        ' Rows 07 to 09 close the page with the same shorter amount pattern used throughout page
        ' 14.
        Me.BindXpoTextEdit(Me.BCs14r07, "S14r07") : BCs14r07.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r08, "S14r08") : BCs14r08.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(Me.BCs14r09, "S14r09") : BCs14r09.SetFormat("### ### ##0.00")

    End Sub
End Class
End Namespace
