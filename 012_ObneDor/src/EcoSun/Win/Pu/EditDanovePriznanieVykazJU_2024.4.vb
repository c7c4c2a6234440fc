' Binds the pages of a tax-return edit form to properties of EditObjectDP, fills read-only summary
' labels from totals kept on that same object, and turns checkbox choices back into enum fields
' before the object is saved. Each page method pairs one editor control with one property, passed
' as a NameOf string, and gives numeric editors a shared display mask. EditObjectDP is the state
' every method reads or writes. SetEnableDisable commits pending binding edits on EditCollection;
' it runs directly when the form is shown and through BeginInvoke when some editors change, so the
' commit happens after the change event has returned. The save handler runs on
' BeforeEditObjectSave and resolves each group of checkboxes to a single enum value.
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits _frmEditDetail


    '-----------------------------------------------------------DPFO-----------------------------------------------------------'
    Private Sub DPFOBstrana14()
        ' Every page method binds its own header box to S01r01DIC, so all pages show the same tax
        ' number, and editing it on any page changes the one shared property. Using NameOf means
        ' that renaming a property breaks the build instead of silently breaking the binding at
        ' run time.
        BindXpoTextEdit(BTs14dic, NameOf(EditObjectDP.S01r01DIC))

        '<391>
        BindXpoTextEdit(BCs14ProjektCislo, NameOf(EditObjectDP.S14projektCislo)) : BCs14ProjektCislo.SetFormat("### ### ##0.00")

        '<392>
        BindXpoTextEdit(BCs14pocetProjektov, NameOf(EditObjectDP.S14pocetProjektov)) : BCs14pocetProjektov.SetFormat("### ### ##0.00")

        '<393>
        BindXpoDateEdit(BDs14datumRealizacie, NameOf(EditObjectDP.S14datumRealizacie))


        '<41>
        BindXpoDateEdit(BDs14datumr01s01od, NameOf(EditObjectDP.S14datumr01s01Od))

        '<411>
        BindXpoDateEdit(BDs14datumr01s01do, NameOf(EditObjectDP.S14datumr01s01Do))

        '<42>

        BindXpoTextEdit(BCs14r01s02narok, NameOf(EditObjectDP.S14r05s02narok)) : BCs14r01s02narok.SetFormat("### ### ##0.00")

        '<43>
        BindXpoTextEdit(BCs14r01s03odpocet, NameOf(EditObjectDP.S14r01s03odpocet)) : BCs14r01s03odpocet.SetFormat("### ### ##0.00")

        '<441>
        BindXpoDateEdit(BDs14datumr02s01od, NameOf(EditObjectDP.S14datumr02s01Od))

        '<442>
        BindXpoDateEdit(BDs14datumr02s01do, NameOf(EditObjectDP.S14datumr02s01Do))


        '<45>

        BindXpoTextEdit(BCs14r02s02narok, NameOf(EditObjectDP.S14r02s02narok)) : BCs14r02s02narok.SetFormat("### ### ##0.00")


        '<46>
        BindXpoTextEdit(BCs14r02s03odpocet, NameOf(EditObjectDP.S14r02s03odpocet)) : BCs14r02s03odpocet.SetFormat("### ### ##0.00")


        '<461>
        BindXpoDateEdit(BDs14datumr03s01od, NameOf(EditObjectDP.S14datumr03s01Od))

        '<462>
        BindXpoDateEdit(BDs14datumr03s01do, NameOf(EditObjectDP.S14datumr03s01Do))

        '<47>
        BindXpoTextEdit(BCs14r03s02narok, NameOf(EditObjectDP.S14r03s02narok)) : BCs14r03s02narok.SetFormat("### ### ##0.00")


        '<48>
        BindXpoTextEdit(BCs14r03s03odpocet, NameOf(EditObjectDP.S14r03s03odpocet)) : BCs14r03s03odpocet.SetFormat("### ### ##0.00")


        '<481>
        BindXpoDateEdit(BDs14datumr04s01od, NameOf(EditObjectDP.S14datumr04s01Od))

        '<482>
        BindXpoDateEdit(BDs14datumr04s01do, NameOf(EditObjectDP.S14datumr04s01Do))

        '<49>
        BindXpoTextEdit(BCs14r04s02narok, NameOf(EditObjectDP.S14r04s02narok)) : BCs14r04s02narok.SetFormat("### ### ##0.00")

        '<50>
        BindXpoTextEdit(BCs14r04s03odpocet, NameOf(EditObjectDP.S14r04s03odpocet)) : BCs14r04s03odpocet.SetFormat("### ### ##0.00")

        '<501>
        BindXpoDateEdit(BDs14datumr05s01od, NameOf(EditObjectDP.S14datumr05s01Od))

        '<502>
        BindXpoDateEdit(BDs14datumr05s01do, NameOf(EditObjectDP.S14datumr05s01Do))

        '<51>
        BindXpoTextEdit(BCs14r05s02narok, NameOf(EditObjectDP.S14r05s02narok)) : BCs14r05s02narok.SetFormat("### ### ##0.00")

        '<52>
        BindXpoTextEdit(BCs14r05s03odpocet, NameOf(EditObjectDP.S14r05s03odpocet)) : BCs14r05s03odpocet.SetFormat("### ### ##0.00")

        '<53>
        BindXpoTextEdit(BCs14r06, NameOf(EditObjectDP.S14r06)) : BCs14r06.SetFormat("### ### ##0.00")

        '<54>
        BindXpoTextEdit(BTs14Ciele, NameOf(EditObjectDP.S14ciele))

        '<55>
        BindXpoTextEdit(BCs14r07, NameOf(EditObjectDP.S14r07)) : BCs14r07.SetFormat("### ### ##0.00")

        '<56>
        BindXpoTextEdit(BCs14r08, NameOf(EditObjectDP.S14r08)) : BCs14r08.SetFormat("### ### ##0.00")


        '<57>
        BindXpoTextEdit(BCs14r09, NameOf(EditObjectDP.S14r09)) : BCs14r09.SetFormat("### ### ##0.00")


    End Sub

    ''' <summary>
    ''' Binds ten numbered rows, r01 to r10, of S16 properties: each row has a from-date, a to-date
    ''' and three amounts (s02, s03, s04), followed by two single totals, r11 and r12.
    ''' </summary>
    Private Sub DPFOBstrana15()
        ' This page's header box is bound to the same S01r01DIC property as every other page's.
        BindXpoTextEdit(BTs15dic, NameOf(EditObjectDP.S01r01DIC))

        '<60>
        BindXpoDateEdit(BDs16datumR01s01od, NameOf(EditObjectDP.S16datumr01s01Od))

        '<61>
        BindXpoDateEdit(BDs16datumR01s01do, NameOf(EditObjectDP.S16datumr01s01Do))

        '<62>
        BindXpoTextEdit(BCs16r01s02, NameOf(EditObjectDP.S16r01s02)) : BCs16r01s02.SetFormat("### ### ##0.00")
        '<63>
        BindXpoTextEdit(BCs16r01s03, NameOf(EditObjectDP.S16r01s03)) : BCs16r01s03.SetFormat("### ### ##0.00")


        '<64>
        BindXpoTextEdit(BCs16r01s04, NameOf(EditObjectDP.S16r01s04)) : BCs16r01s04.SetFormat("### ### ##0.00")

        '<67>
        BindXpoDateEdit(BDs16datumr02s01od, NameOf(EditObjectDP.S16datumr02s01Od))

        '<68>
        BindXpoDateEdit(BDs16datumr02s01do, NameOf(EditObjectDP.S16datumr02s01Do))


        '<69>
        BindXpoTextEdit(BCs16r02s02, NameOf(EditObjectDP.S16r02s02)) : BCs16r02s02.SetFormat("### ### ##0.00")


        '<70>
        BindXpoTextEdit(BCs16r02s03, NameOf(EditObjectDP.S16r02s03)) : BCs16r02s03.SetFormat("### ### ##0.00")


        '<71>
        BindXpoTextEdit(BCs16r02s04, NameOf(EditObjectDP.S16r02s04)) : BCs16r02s04.SetFormat("### ### ##0.00")

        '<74>
        BindXpoDateEdit(BDs16datumR03s01od, NameOf(EditObjectDP.S16datumr03s01Od))

        '<75>
        BindXpoDateEdit(BDs16datumR03s01do, NameOf(EditObjectDP.S16datumr03s01Do))

        '<76>
        BindXpoTextEdit(BCs16r03s02, NameOf(EditObjectDP.S16r03s02)) : BCs16r03s02.SetFormat("### ### ##0.00")

        '<77>
        BindXpoTextEdit(BCs16r03s03, NameOf(EditObjectDP.S16r03s03)) : BCs16r03s03.SetFormat("### ### ##0.00")

        '<78>
        BindXpoTextEdit(BCs16r03s04, NameOf(EditObjectDP.S16r03s04)) : BCs16r03s04.SetFormat("### ### ##0.00")

        '<81>
        BindXpoDateEdit(BDs16datumR04s01od, NameOf(EditObjectDP.S16datumr04s01Od))

        '<82>
        BindXpoDateEdit(BDs16datumR04s01do, NameOf(EditObjectDP.S16datumr04s01Do))

        '<83>
        BindXpoTextEdit(BCs16R04s02, NameOf(EditObjectDP.S16r04s02)) : BCs16R04s02.SetFormat("### ### ##0.00")

        '<84>
        BindXpoTextEdit(BCs16r04s03, NameOf(EditObjectDP.S16r04s03)) : BCs16r04s03.SetFormat("### ### ##0.00")


        '<85>
        BindXpoTextEdit(BCs16R04s04, NameOf(EditObjectDP.S16r04s04)) : BCs16R04s04.SetFormat("### ### ##0.00")

        '<88>
        BindXpoDateEdit(BDs16datumR05s01od, NameOf(EditObjectDP.S16datumr05s01Od))

        '<89>
        BindXpoDateEdit(BDs16datumR05s01do, NameOf(EditObjectDP.S16datumr05s01Do))

        '<90>
        BindXpoTextEdit(BCs16R05s02, NameOf(EditObjectDP.S16r05s02)) : BCs16R05s02.SetFormat("### ### ##0.00")


        '<91>
        BindXpoTextEdit(BCs16r05s03, NameOf(EditObjectDP.S16r05s03)) : BCs16r05s03.SetFormat("### ### ##0.00")

        '<92>
        BindXpoTextEdit(BCs16R05s04, NameOf(EditObjectDP.S16r05s04)) : BCs16R05s04.SetFormat("### ### ##0.00")

        '<95>
        BindXpoDateEdit(BDs16datumr06s01od, NameOf(EditObjectDP.S16datumr06s01Od))

        '<96>
        BindXpoDateEdit(BDs16datumr06s01do, NameOf(EditObjectDP.S16datumr06s01Do))

        '<97>
        BindXpoTextEdit(BCs16r06s02, NameOf(EditObjectDP.S16r06s02)) : BCs16r06s02.SetFormat("### ### ##0.00")


        '<98>
        BindXpoTextEdit(BCs16r06s03, NameOf(EditObjectDP.S16r06s03)) : BCs16r06s03.SetFormat("### ### ##0.00")


        '<99>
        BindXpoTextEdit(BCs16R06s04, NameOf(EditObjectDP.S16r06s04)) : BCs16R06s04.SetFormat("### ### ##0.00")

        '<100>
        BindXpoDateEdit(BDs16datumr07s01od, NameOf(EditObjectDP.S16datumr07s01Od))

        '<101>
        BindXpoDateEdit(BDs16datumr07s01do, NameOf(EditObjectDP.S16datumr07s01Do))

        '<102>
        BindXpoTextEdit(BCs16r07s02, NameOf(EditObjectDP.S16r07s02)) : BCs16r07s02.SetFormat("### ### ##0.00")


        '<103>
        BindXpoTextEdit(BCs16r07s03, NameOf(EditObjectDP.S16r07s03)) : BCs16r07s03.SetFormat("### ### ##0.00")


        '<104>
        BindXpoTextEdit(BCs16r07s04, NameOf(EditObjectDP.S16r07s04)) : BCs16r07s04.SetFormat("### ### ##0.00")

        '<105>
        BindXpoDateEdit(BDs16datumr08s01od, NameOf(EditObjectDP.S16datumr08s01Od))

        '<106>
        BindXpoDateEdit(BDs16datumr08s01do, NameOf(EditObjectDP.S16datumr08s01Do))

        '<107>
        BindXpoTextEdit(BCs16r08s02, NameOf(EditObjectDP.S16r08s02)) : BCs16r08s02.SetFormat("### ### ##0.00")


        '<108>
        BindXpoTextEdit(BCs16r08s03, NameOf(EditObjectDP.S16r08s03)) : BCs16r08s03.SetFormat("### ### ##0.00")


        '<109>
        BindXpoTextEdit(BCs16r08s04, NameOf(EditObjectDP.S16r08s04)) : BCs16r08s04.SetFormat("### ### ##0.00")


        '<110>
        BindXpoDateEdit(BDs16datumr09s01od, NameOf(EditObjectDP.S16datumr09s01Od))

        '<111>
        BindXpoDateEdit(BDs16datumr09s01do, NameOf(EditObjectDP.S16datumr09s01Do))

        '<112>
        BindXpoTextEdit(BCs16r09s02, NameOf(EditObjectDP.S16r09s02)) : BCs16r09s02.SetFormat("### ### ##0.00")


        '<113>
        BindXpoTextEdit(BCs16r09s03, NameOf(EditObjectDP.S16r09s03)) : BCs16r09s03.SetFormat("### ### ##0.00")


        '<114>
        BindXpoTextEdit(BCs16r09s04, NameOf(EditObjectDP.S16r09s04)) : BCs16r09s04.SetFormat("### ### ##0.00")


        '<115>
        BindXpoDateEdit(BDs16datumr10s01od, NameOf(EditObjectDP.S16datumr10s01Od))

        '<116>
        BindXpoDateEdit(BDs16datumr10s01do, NameOf(EditObjectDP.S16datumr10s01Do))

        '<117>
        BindXpoTextEdit(BCs16r10s02, NameOf(EditObjectDP.S16r10s02)) : BCs16r10s02.SetFormat("### ### ##0.00")


        '<118>
        BindXpoTextEdit(BCs16r10s03, NameOf(EditObjectDP.S16r10s03)) : BCs16r10s03.SetFormat("### ### ##0.00")


        '<119>
        BindXpoTextEdit(BCs16R10s04, NameOf(EditObjectDP.S16r10s04)) : BCs16R10s04.SetFormat("### ### ##0.00")

        '<120>
        BindXpoTextEdit(BCs16R11, NameOf(EditObjectDP.S16r11)) : BCs16R11.SetFormat("### ### ##0.00")

        '<121>
        BindXpoTextEdit(BCs16R12, NameOf(EditObjectDP.S16r12)) : BCs16R12.SetFormat("### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds the first block of s17 rows; some rows have only a vynos amount, while rows r04 to r06
    ''' also have a paired naklad amount with its own editor.
    ''' </summary>
    Private Sub DPFOBstrana16()
        ' Shares the S01r01DIC binding with the other pages.
        BindXpoTextEdit(BTs16DIC, NameOf(EditObjectDP.S01r01DIC))
        '<122>
        BindXpoTextEdit(BCs17r01vynos, NameOf(EditObjectDP.s17r01vynos)) : BCs17r01vynos.SetFormat("### ### ##0.00")

        '<123>
        BindXpoTextEdit(BCs17r02vynos, NameOf(EditObjectDP.s17r02vynos)) : BCs17r02vynos.SetFormat("### ### ##0.00")


        '<124>
        BindXpoTextEdit(BCs17r03vynos, NameOf(EditObjectDP.s17r03vynos)) : BCs17r03vynos.SetFormat("### ### ##0.00")


        '<125>
        BindXpoTextEdit(BCs17r04vynos, NameOf(EditObjectDP.s17r04vynos)) : BCs17r04vynos.SetFormat("### ### ##0.00")

        '<126>
        BindXpoTextEdit(BCs17r04naklad, NameOf(EditObjectDP.s17r04naklad)) : BCs17r04naklad.SetFormat("### ### ##0.00")


        '<127>
        BindXpoTextEdit(BCs17r05vynos, NameOf(EditObjectDP.s17r05vynos)) : BCs17r05vynos.SetFormat("### ### ##0.00")

        '<128>
        BindXpoTextEdit(BCs17r05naklad, NameOf(EditObjectDP.s17r05naklad)) : BCs17r05naklad.SetFormat("### ### ##0.00")


        '<129>
        BindXpoTextEdit(BCs17r06vynos, NameOf(EditObjectDP.s17r06vynos)) : BCs17r06vynos.SetFormat("### ### ##0.00")

        '<130>
        BindXpoTextEdit(BCs17r06naklad, NameOf(EditObjectDP.s17r06naklad)) : BCs17r06naklad.SetFormat("### ### ##0.00")


        '<131>
        BindXpoTextEdit(BCs17r07, NameOf(EditObjectDP.s17r07)) : BCs17r07.SetFormat("### ### ##0.00")


        '<132>
        BindXpoTextEdit(BCs17r08, NameOf(EditObjectDP.s17r08)) : BCs17r08.SetFormat("### ### ##0.00")


        '<133>
        BindXpoTextEdit(BCs17r09, NameOf(EditObjectDP.s17r09)) : BCs17r09.SetFormat("### ### ##0.00")

        '<134>
        BindXpoTextEdit(BCs17r10, NameOf(EditObjectDP.s17r10)) : BCs17r10.SetFormat("### ### ##0.00")


        '<135>
        BindXpoTextEdit(BCs17r11, NameOf(EditObjectDP.s17r11)) : BCs17r11.SetFormat("### ### ##0.00")


        '<136>
        BindXpoTextEdit(BCs17r12, NameOf(EditObjectDP.s17r12)) : BCs17r12.SetFormat("### ### ##0.00")


        '<137>
        BindXpoTextEdit(BCs17r13, NameOf(EditObjectDP.s17r13)) : BCs17r13.SetFormat("### ### ##0.00")


        '<138>
        BindXpoTextEdit(BCs17r14, NameOf(EditObjectDP.s17r14)) : BCs17r14.SetFormat("### ### ##0.00")


        '<139>
        BindXpoTextEdit(BCs17r15, NameOf(EditObjectDP.s17r15)) : BCs17r15.SetFormat("# ##0.00")


        '<140>
        BindXpoTextEdit(BCs17r16, NameOf(EditObjectDP.s17r16)) : BCs17r16.SetFormat("### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Continues the s17 rows on a second page, again mixing single amounts with vynos and naklad
    ''' pairs; the number mask matches the previous page.
    ''' </summary>
    Private Sub DPFOBstrana17()
        ' Same shared S01r01DIC binding as on the other pages.
        BindXpoTextEdit(BTs17dic, NameOf(EditObjectDP.S01r01DIC))

        '<141>
        BindXpoTextEdit(BCs17r17, NameOf(EditObjectDP.s17r17)) : BCs17r17.SetFormat("### ### ##0.00")


        '<142>
        BindXpoTextEdit(BCs17r18, NameOf(EditObjectDP.s17r18)) : BCs17r18.SetFormat("### ### ##0.00")


        '<143>
        BindXpoTextEdit(BCs17r19vynos, NameOf(EditObjectDP.s17r19vynos)) : BCs17r19vynos.SetFormat("### ### ##0.00")

        '<144>
        BindXpoTextEdit(BCs17r20vynos, NameOf(EditObjectDP.s17r20vynos)) : BCs17r20vynos.SetFormat("### ### ##0.00")


        '<145>
        BindXpoTextEdit(BCs17r21vynos, NameOf(EditObjectDP.s17r21vynos)) : BCs17r21vynos.SetFormat("### ### ##0.00")


        '<146>
        BindXpoTextEdit(BCs17r22vynos, NameOf(EditObjectDP.s17r22vynos)) : BCs17r22vynos.SetFormat("### ### ##0.00")

        '<147>
        BindXpoTextEdit(BCs17r22naklad, NameOf(EditObjectDP.s17r22naklad)) : BCs17r22naklad.SetFormat("### ### ##0.00")


        '<148>
        BindXpoTextEdit(BCs17r23vynos, NameOf(EditObjectDP.s17r23vynos)) : BCs17r23vynos.SetFormat("### ### ##0.00")

        '<149>
        BindXpoTextEdit(BCs17r23naklad, NameOf(EditObjectDP.s17r23naklad)) : BCs17r23naklad.SetFormat("### ### ##0.00")


        '<150>
        BindXpoTextEdit(BCs17r24vynos, NameOf(EditObjectDP.s17r24vynos)) : BCs17r24vynos.SetFormat("### ### ##0.00")

        '<151>
        BindXpoTextEdit(BCs17r24naklad, NameOf(EditObjectDP.s17r24naklad)) : BCs17r24naklad.SetFormat("### ### ##0.00")


        '<152>
        BindXpoTextEdit(BCs17r25, NameOf(EditObjectDP.s17r25)) : BCs17r25.SetFormat("### ### ##0.00")


        '<153>
        BindXpoTextEdit(BCs17r27, NameOf(EditObjectDP.s17r27)) : BCs17r27.SetFormat("### ### ##0.00")


        '<154>
        BindXpoTextEdit(BCs17r28, NameOf(EditObjectDP.s17r28)) : BCs17r28.SetFormat("### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Besides the numeric s18 rows, this page has the only checkbox binding in this file,
    ''' s18vediemPU, and a date field, S18datum.
    ''' </summary>
    Private Sub DPFOBstrana18()
        ' Same shared S01r01DIC binding as on the other pages.
        BindXpoTextEdit(BTs18dic, NameOf(EditObjectDP.S01r01DIC))

        '<155>
        BindXpoTextEdit(BCs18r01vynos, NameOf(EditObjectDP.s18r01vynos)) : BCs18r01vynos.SetFormat("### ### ##0.00")

        '<156>
        BindXpoTextEdit(BCs18r01naklad, NameOf(EditObjectDP.s18r01naklad)) : BCs18r01naklad.SetFormat("### ### ##0.00")


        '<157>
        BindXpoTextEdit(BCs18r02, NameOf(EditObjectDP.s18r02)) : BCs18r02.SetFormat("### ### ##0.00")


        '<158>
        BindXpoTextEdit(BCs18r03, NameOf(EditObjectDP.s18r03)) : BCs18r03.SetFormat("### ### ##0.00")


        '<159>
        BindXpoTextEdit(BCs18r04, NameOf(EditObjectDP.s18r04)) : BCs18r04.SetFormat("### ### ##0.00")


        '<160>
        BindXpoTextEdit(BCs18r05, NameOf(EditObjectDP.s18r05)) : BCs18r05.SetFormat("### ### ##0.00")

        '<161>
        BindXpoTextEdit(BCs18r06, NameOf(EditObjectDP.s18r06)) : BCs18r06.SetFormat("### ### ##0.00")


        '<162>
        BindXpoTextEdit(BCs18r07, NameOf(EditObjectDP.s18r07)) : BCs18r07.SetFormat("### ### ##0.00")


        '<163>
        BindXpoTextEdit(BCs18r08, NameOf(EditObjectDP.s18r08)) : BCs18r08.SetFormat("### ### ##0.00")


        '<164>
        BindXpoTextEdit(BCs18r09, NameOf(EditObjectDP.s18r09)) : BCs18r09.SetFormat("### ### ##0.00")


        '<165>
        BindXpoTextEdit(BCs18r10, NameOf(EditObjectDP.s18r10)) : BCs18r10.SetFormat("### ### ##0.00")


        '<166>
        BindXpoTextEdit(BCs18r11, NameOf(EditObjectDP.s18r11)) : BCs18r11.SetFormat("### ### ##0.00")


        '<167>
        BindXpoTextEdit(BCs18r12, NameOf(EditObjectDP.s18r12)) : BCs18r12.SetFormat("### ### ##0.00")


        '<168>
        BindXpoTextEdit(BCs18r13, NameOf(EditObjectDP.s18r13)) : BCs18r13.SetFormat("### ### ##0.00")


        '<169>
        BindXpoTextEdit(BCs18r14, NameOf(EditObjectDP.s18r14)) : BCs18r14.SetFormat("### ### ##0.00")

        '<170>
        BindXpoCheckEdit(BCs18vediemPU, NameOf(EditObjectDP.s18vediemPU))

        '<171>
        BindXpoTextEdit(BCs18r15, NameOf(EditObjectDP.s18r15)) : BCs18r15.SetFormat("### ### ##0.00")

        '<900>
        BindXpoDateEdit(BDs18datum, NameOf(EditObjectDP.S18datum))

    End Sub

    ''' <summary>
    ''' Writes values from EditObjectDP into label captions once per call, as plain text rather than
    ''' bindings, so the captions keep their old numbers until this method runs again after the
    ''' underlying values change.
    ''' </summary>
    Private Sub DPFOBlabely()

        ' Each amount uses "0.00", which gives two fixed decimals with the current culture's
        ' decimal separator; for example, 12.5 is shown as "S014: 12.50 EUR" under an
        ' invariant-style culture.
        SimpleLabelItemss014.Text = "S014: " & EditObjectDP.zDennikaS014.ToString("0.00") & " EUR"
        SimpleLabelItemss015.Text = "S015: " & EditObjectDP.zDennikaS015.ToString("0.00") & " EUR"
        SimpleLabelItemss016.Text = "S016: " & EditObjectDP.zDennikaS016.ToString("0.00") & " EUR"

        ' The income total is the sum of the three amounts above; for example, 100 + 200 + 50 is
        ' shown as "Príjmy: 350.00 EUR".
        SimpleLabelItemSSprijmy.Text = "Príjmy: " & (EditObjectDP.zDennikaS014 + EditObjectDP.zDennikaS015 + EditObjectDP.zDennikaS016).ToString("0.00") & " EUR"
        SimpleLabelItemss018.Text = "S018: " & EditObjectDP.zDennikaS018.ToString("0.00") & " EUR"
        SimpleLabelItemSS019.Text = "S019: " & EditObjectDP.zDennikaS019.ToString("0.00") & " EUR"
        SimpleLabelItemSS020.Text = "S020: " & EditObjectDP.zDennikaS020.ToString("0.00") & " EUR"
        SimpleLabelItemSS021.Text = "S021: " & EditObjectDP.zDennikaS021.ToString("0.00") & " EUR"
        SimpleLabelItemSs022.Text = "S022: " & EditObjectDP.zDennikaS022.ToString("0.00") & " EUR"
        SimpleLabelItemSS023.Text = "S023: " & EditObjectDP.zDennikaS023.ToString("0.00") & " EUR"
        ' The expense total adds the six amounts S018 to S023 shown on the lines above, in the
        ' same "0.00" format.
        SimpleLabelItemSSvydavky.Text = "Výdavky: " & (EditObjectDP.zDennikaS018 + EditObjectDP.zDennikaS019 + EditObjectDP.zDennikaS020 + EditObjectDP.zDennikaS021 + EditObjectDP.zDennikaS022 + EditObjectDP.zDennikaS023).ToString("0.00") & " EUR"


        ' The caption starts with the child's name from S02r33_1meno; the VB & operator treats a
        ' Nothing name as an empty string, so such a label begins with ": ".
        SimpleLabelItemDieta1.Text = EditObjectDP.S02r33_1meno & ": " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta2.Text = EditObjectDP.S02r33_2meno & ": " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta3.Text = EditObjectDP.S02r33_3meno & ": " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta4.Text = EditObjectDP.S02r33_4meno & ": " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0,00") & " EUR"
        ' The total adds the four per-child bonus values and formats the sum with the same mask as
        ' the four child labels.
        SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (EditObjectDP.DanovyBonusDieta1d + EditObjectDP.DanovyBonusDieta2d + EditObjectDP.DanovyBonusDieta3d + EditObjectDP.DanovyBonusDieta4d).ToString("# ##0,00") & " EUR"

        ' The taxpayer's base shown here is S03r038 plus S05r045; for example, 8000 + 1500 is
        ' shown as the sum 9500.
        SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("### ##0,00") & " EUR"

        ' Shows S02r34aZakladDane by itself, formatted with the same mask as the taxpayer's base
        ' label.
        SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("### ##0,00") & " EUR"

        ' "n0" formats the number with culture group separators and no decimals; for example, a
        ' count of 2 is shown as "Počet detí: 2".
        SimpleLabelItemPocetDeti.Text = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString("n0")
        ' Uses the same "n0" format with a literal percent sign appended; "n0" does not multiply
        ' by 100, so a value of 30 is shown as "30%".
        SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("n0") & "%"


        SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub

#Region "SetEnableDisable"
    ''' <summary>
    ''' Uses the form's BindingContext for EditCollection to push any value still pending in a bound
    ''' editor into the current item.
    ''' </summary>
    Private Sub SetEnableDisable()
        ' EndCurrentEdit ends the current edit on the CurrencyManager for EditCollection and
        ' commits pending control values to the data source, so code that reads EditObjectDP
        ' afterwards sees what the user has typed.
        BindingContext(EditCollection).EndCurrentEdit()

    End Sub

#End Region

    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Commits bindings as soon as the form first becomes visible, before the edit-mode check
        ' below.
        SetEnableDisable()


        If (EditMod = EditMod.emEdit) Then

        End If
    End Sub

    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' BeginInvoke queues SetEnableDisable on the form's message loop instead of calling it
        ' inline, so it runs after this change event has returned and the editor has finished
        ' taking its new value.
        Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
        ' Calls NastavPopis when the end-period lookup changes, with no deferral, unlike the
        ' handlers that use BeginInvoke.
        NastavPopis()
    End Sub


    ''' <summary>
    ''' Called from both lookup change handlers.
    ''' </summary>
    Private Sub NastavPopis()
    End Sub

    ''' <summary>
    ''' Runs on the form's BeforeEditObjectSave event and copies checkbox states into two enum
    ''' properties, so that EditObjectDP carries these choices when that event precedes the save.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' The payment method checks run in order and the first checked box wins; if several are
        ' checked, Na_účet takes priority over the postal order, and the postal order over the
        ' foreign account.
        If BChs13ziadamUcet.Checked Then
            ' Value chosen when BChs13ziadamUcet is checked.
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked Then
            ' Value chosen when BChs13ziadamPoukazkou is checked and BChs13ziadamUcet is not.
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou

        ElseIf BCs13ZiadamUcetZahranicny.Checked Then
            ' Value chosen only when neither of the first two payment boxes is checked.
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici   '22.3.2020
        Else
            ' With no payment box checked, the method is set to Nič, which overwrites any value
            ' stored earlier.
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Nič
        End If

        ' The return type follows the same first-checked-wins order: regular, then corrective,
        ' then supplementary.
        If BCheckEditDruhDP1.Checked Then
            ' Value chosen when BCheckEditDruhDP1 is checked, whatever the state of the other two
            ' boxes.
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie
        ElseIf BCheckEditDruhDPopr.Checked Then
            ' Value chosen only when the regular box is unchecked.
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Opravné_daňové_priznanie
        ElseIf BCheckEditDruhDPdod.Checked Then
            ' Value chosen only when neither of the first two boxes is checked.
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie
        Else
            ' With no type box checked, the value falls back to the same regular type as the first
            ' branch, so the property is never left unset by this method.
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie
        End If

    End Sub

    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        ' Toggling the lock checkbox commits pending edits through the same deferred BeginInvoke
        ' path used by the type combo box.
        Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
        ' NastavPopis runs right away, and only after that is the binding commit queued.
        NastavPopis()
        ' Queued with BeginInvoke so the commit happens once the lookup's change event has
        ' completed.
        Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If napocet Then
        End If

    End Sub


End Class
End Namespace
