' Wires an edit form for a tax return record by binding its editors to properties of
' FDDanVykazyJU, writing summary labels from the values on EditObjectDP, and turning checkbox
' choices into enum fields before the record is saved. Each DPFOBstrana* method binds one printed
' page's controls by property name. DPFOBlabely reads amounts from EditObjectDP into label text.
' Changes made in the editors reach the bound object through SetEnableDisable, which is queued
' with BeginInvoke so it runs after the triggering event has finished. The two toolbar handlers
' reload EditObjectDP through uPanelGridDanovePriznanieVykazJU, and the first of them also
' rewrites the child and tax-base labels.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds the section 16 fields despite the method's page number: ten rows (r01 to r10), each a
    ''' from/to date pair and three amounts in columns s02 to s04, followed by the single amounts
    ''' r11 and r12.
    ''' </summary>
    Private Sub DPFOBstrana15() 'tlač na formuláre
        ' Every page method binds S01r01DIC to its own text box, so the same tax ID is shown on
        ' each page.
        BindXpoTextEdit(BTs15dic, NameOf(FDDanVykazyJU.S01r01DIC))
        BindXpoDateEdit(BDs16datumR01s01od, NameOf(FDDanVykazyJU.S16datumr01s01Od))
        BindXpoDateEdit(BDs16datumR01s01do, NameOf(FDDanVykazyJU.S16datumr01s01Do))
        BindXpoTextEdit(BCs16r01s02, NameOf(FDDanVykazyJU.S16r01s02))
        ' The amount format is applied straight after each binding. Every amount on this page uses
        ' the same mask, so a new row should repeat the bind-then-SetFormat pair.
        BCs16r01s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s03, NameOf(FDDanVykazyJU.S16r01s03))
        BCs16r01s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s04, NameOf(FDDanVykazyJU.S16r01s04))
        BCs16r01s04.SetFormat("### ### ##0.00")
        'r02        
        BindXpoDateEdit(BDs16datumr02s01od, NameOf(FDDanVykazyJU.S16datumr02s01Od))
        BindXpoDateEdit(BDs16datumr02s01do, NameOf(FDDanVykazyJU.S16datumr02s01Do))
        BindXpoTextEdit(BCs16r02s02, NameOf(FDDanVykazyJU.S16r02s02))
        BCs16r02s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s03, NameOf(FDDanVykazyJU.S16r02s03))
        BCs16r02s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s04, NameOf(FDDanVykazyJU.S16r02s04))
        BCs16r02s04.SetFormat("### ### ##0.00")
        'r03        
        BindXpoDateEdit(BDs16datumR03s01od, NameOf(FDDanVykazyJU.S16datumr03s01Od))
        BindXpoDateEdit(BDs16datumR03s01do, NameOf(FDDanVykazyJU.S16datumr03s01Do))
        BindXpoTextEdit(BCs16r03s02, NameOf(FDDanVykazyJU.S16r03s02))
        BCs16r03s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s03, NameOf(FDDanVykazyJU.S16r03s03))
        BCs16r03s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s04, NameOf(FDDanVykazyJU.S16r03s04))
        BCs16r03s04.SetFormat("### ### ##0.00")
        'r04        
        BindXpoDateEdit(BDs16datumR04s01od, NameOf(FDDanVykazyJU.S16datumr04s01Od))
        BindXpoDateEdit(BDs16datumR04s01do, NameOf(FDDanVykazyJU.S16datumr04s01Do))
        BindXpoTextEdit(BCs16R04s02, NameOf(FDDanVykazyJU.S16r04s02))
        BCs16R04s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r04s03, NameOf(FDDanVykazyJU.S16r04s03))
        BCs16r04s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R04s04, NameOf(FDDanVykazyJU.S16r04s04))
        BCs16R04s04.SetFormat("### ### ##0.00")
        'r05        
        BindXpoDateEdit(BDs16datumR05s01od, NameOf(FDDanVykazyJU.S16datumr05s01Od))
        BindXpoDateEdit(BDs16datumR05s01do, NameOf(FDDanVykazyJU.S16datumr05s01Do))
        BindXpoTextEdit(BCs16R05s02, NameOf(FDDanVykazyJU.S16r05s02))
        BCs16R05s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r05s03, NameOf(FDDanVykazyJU.S16r05s03))
        BCs16r05s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R05s04, NameOf(FDDanVykazyJU.S16r05s04))
        BCs16R05s04.SetFormat("### ### ##0.00")
        'r06
        BindXpoDateEdit(BDs16datumr06s01od, NameOf(FDDanVykazyJU.S16datumr06s01Od))
        BindXpoDateEdit(BDs16datumr06s01do, NameOf(FDDanVykazyJU.S16datumr06s01Do))
        BindXpoTextEdit(BCs16r06s02, NameOf(FDDanVykazyJU.S16r06s02))
        BCs16r06s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r06s03, NameOf(FDDanVykazyJU.S16r06s03))
        BCs16r06s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R06s04, NameOf(FDDanVykazyJU.S16r06s04))
        BCs16R06s04.SetFormat("### ### ##0.00")
        'r07
        BindXpoDateEdit(BDs16datumr07s01od, NameOf(FDDanVykazyJU.S16datumr07s01Od))
        BindXpoDateEdit(BDs16datumr07s01do, NameOf(FDDanVykazyJU.S16datumr07s01Do))
        BindXpoTextEdit(BCs16r07s02, NameOf(FDDanVykazyJU.S16r07s02))
        BCs16r07s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s03, NameOf(FDDanVykazyJU.S16r07s03))
        BCs16r07s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s04, NameOf(FDDanVykazyJU.S16r07s04))
        BCs16r07s04.SetFormat("### ### ##0.00")
        '08
        BindXpoDateEdit(BDs16datumr08s01od, NameOf(FDDanVykazyJU.S16datumr08s01Od))
        BindXpoDateEdit(BDs16datumr08s01do, NameOf(FDDanVykazyJU.S16datumr08s01Do))
        BindXpoTextEdit(BCs16r08s02, NameOf(FDDanVykazyJU.S16r08s02))
        BCs16r08s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s03, NameOf(FDDanVykazyJU.S16r08s03))
        BCs16r08s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s04, NameOf(FDDanVykazyJU.S16r08s04))
        BCs16r08s04.SetFormat("### ### ##0.00")
        '09
        BindXpoDateEdit(BDs16datumr09s01od, NameOf(FDDanVykazyJU.S16datumr09s01Od))
        BindXpoDateEdit(BDs16datumr09s01do, NameOf(FDDanVykazyJU.S16datumr09s01Do))
        BindXpoTextEdit(BCs16r09s02, NameOf(FDDanVykazyJU.S16r09s02))
        BCs16r09s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s03, NameOf(FDDanVykazyJU.S16r09s03))
        BCs16r09s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s04, NameOf(FDDanVykazyJU.S16r09s04))
        BCs16r09s04.SetFormat("### ### ##0.00")
        '10
        BindXpoDateEdit(BDs16datumr10s01od, NameOf(FDDanVykazyJU.S16datumr10s01Od))
        BindXpoDateEdit(BDs16datumr10s01do, NameOf(FDDanVykazyJU.S16datumr10s01Do))
        BindXpoTextEdit(BCs16r10s02, NameOf(FDDanVykazyJU.S16r10s02))
        BCs16r10s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r10s03, NameOf(FDDanVykazyJU.S16r10s03))
        BCs16r10s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R10s04, NameOf(FDDanVykazyJU.S16r10s04))
        BCs16R10s04.SetFormat("### ### ##0.00")

        ' Rows r11 and r12 have no dates or columns and bind to a single amount each.
        BindXpoTextEdit(BCs16R11, NameOf(FDDanVykazyJU.S16r11))
        BCs16R11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R12, NameOf(FDDanVykazyJU.S16r12))
        BCs16R12.SetFormat("### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Binds the first part of section 17 (rows r01 to r16). Rows r04 to r06 carry separate vynos
    ''' and naklad amounts, and the other rows carry one amount each.
    ''' </summary>
    Private Sub DPFOBstrana16() 'tlač na formuláre
        BindXpoTextEdit(BTs16DIC, NameOf(FDDanVykazyJU.S01r01DIC))

        BindXpoTextEdit(BCs17r01vynos, NameOf(FDDanVykazyJU.s17r01vynos))
        BCs17r01vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r02vynos, NameOf(FDDanVykazyJU.s17r02vynos))
        BCs17r02vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r03vynos, NameOf(FDDanVykazyJU.s17r03vynos))
        BCs17r03vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r04vynos, NameOf(FDDanVykazyJU.s17r04vynos))
        BCs17r04vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r04naklad, NameOf(FDDanVykazyJU.s17r04naklad))
        BCs17r04naklad.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r05vynos, NameOf(FDDanVykazyJU.s17r05vynos))
        BCs17r05vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r05naklad, NameOf(FDDanVykazyJU.s17r05naklad))
        BCs17r05naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r06vynos, NameOf(FDDanVykazyJU.s17r06vynos))
        BCs17r06vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r06naklad, NameOf(FDDanVykazyJU.s17r06naklad))
        BCs17r06naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r07, NameOf(FDDanVykazyJU.s17r07))
        BCs17r07.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r09, NameOf(FDDanVykazyJU.s17r09))
        BCs17r09.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r10, NameOf(FDDanVykazyJU.s17r10))
        BCs17r10.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r11, NameOf(FDDanVykazyJU.s17r11))
        BCs17r11.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r12, NameOf(FDDanVykazyJU.s17r12))
        BCs17r12.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r13, NameOf(FDDanVykazyJU.s17r13))
        BCs17r13.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r14, NameOf(FDDanVykazyJU.s17r14))
        BCs17r14.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r15, NameOf(FDDanVykazyJU.s17r15))
        ' Row r15 uses a shorter mask than its neighbours, with fewer digit groups before the
        ' decimal point.
        BCs17r15.SetFormat("# ##0.00")
        BindXpoTextEdit(BCs17r16, NameOf(FDDanVykazyJU.s17r16))
        BCs17r16.SetFormat("### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Continues section 17 from r17 to r28, the part that DPFOBstrana16 does not bind. Rows r22 to
    ''' r24 are the rows here with both vynos and naklad columns.
    ''' </summary>
    Private Sub DPFOBstrana17() 'tlač na formuláre
        BindXpoTextEdit(BTs17dic, NameOf(FDDanVykazyJU.S01r01DIC))

        BindXpoTextEdit(BCs17r17, NameOf(FDDanVykazyJU.s17r17))
        BCs17r17.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r18, NameOf(FDDanVykazyJU.s17r18))
        BCs17r18.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r19vynos, NameOf(FDDanVykazyJU.s17r19vynos))
        BCs17r19vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r20vynos, NameOf(FDDanVykazyJU.s17r20vynos))
        BCs17r20vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r21vynos, NameOf(FDDanVykazyJU.s17r21vynos))
        BCs17r21vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r22vynos, NameOf(FDDanVykazyJU.s17r22vynos))
        BCs17r22vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r22naklad, NameOf(FDDanVykazyJU.s17r22naklad))
        BCs17r22naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r23vynos, NameOf(FDDanVykazyJU.s17r23vynos))
        BCs17r23vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r23naklad, NameOf(FDDanVykazyJU.s17r23naklad))
        BCs17r23naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r24vynos, NameOf(FDDanVykazyJU.s17r24vynos))
        BCs17r24vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r24naklad, NameOf(FDDanVykazyJU.s17r24naklad))
        BCs17r24naklad.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r25, NameOf(FDDanVykazyJU.s17r25))
        BCs17r25.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r27, NameOf(FDDanVykazyJU.s17r27))
        BCs17r27.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r28, NameOf(FDDanVykazyJU.s17r28))
        BCs17r28.SetFormat("### ### ##0.00")

    End Sub

    ''' <summary>
    ''' Binds section 18: amount rows r01 to r15, a checkbox and a date. Row r01 is the row here
    ''' with separate vynos and naklad amounts.
    ''' </summary>
    Private Sub DPFOBstrana18()
        BindXpoTextEdit(BTs18dic, NameOf(FDDanVykazyJU.S01r01DIC))

        BindXpoTextEdit(BCs18r01vynos, NameOf(FDDanVykazyJU.s18r01vynos))
        BCs18r01vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r01naklad, NameOf(FDDanVykazyJU.s18r01naklad))
        BCs18r01naklad.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs18r02, NameOf(FDDanVykazyJU.s18r02))
        BCs18r02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r03, NameOf(FDDanVykazyJU.s18r03))
        BCs18r03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r04, NameOf(FDDanVykazyJU.s18r04))
        BCs18r04.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r05, NameOf(FDDanVykazyJU.s18r05))
        BCs18r05.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r06, NameOf(FDDanVykazyJU.s18r06))
        BCs18r06.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r07, NameOf(FDDanVykazyJU.s18r07))
        BCs18r07.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r08, NameOf(FDDanVykazyJU.s18r08))
        BCs18r08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r09, NameOf(FDDanVykazyJU.s18r09))
        BCs18r09.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r10, NameOf(FDDanVykazyJU.s18r10))
        BCs18r10.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r11, NameOf(FDDanVykazyJU.s18r11))
        BCs18r11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r12, NameOf(FDDanVykazyJU.s18r12))
        BCs18r12.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r13, NameOf(FDDanVykazyJU.s18r13))
        BCs18r13.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r14, NameOf(FDDanVykazyJU.s18r14))
        BCs18r14.SetFormat("### ### ##0.00")
        ' The checkbox is bound with BindXpoCheckEdit, not the text binding used for the amounts
        ' around it.
        BindXpoCheckEdit(BCs18vediemPU, NameOf(FDDanVykazyJU.s18vediemPU))
        BindXpoTextEdit(BCs18r15, NameOf(FDDanVykazyJU.s18r15))
        BCs18r15.SetFormat("### ### ##0.00")

        ' The date is bound without a format call, unlike the amount fields.
        BindXpoDateEdit(BDs18datum, NameOf(FDDanVykazyJU.S18datum))

    End Sub

    ''' <summary>
    ''' Builds the read-only summary labels from the current values on EditObjectDP. The labels are
    ''' plain text and are not bound, so they show the values at the time this method runs.
    ''' </summary>
    Private Sub DPFOBlabely() 'tlač na formuláre
        ' "0.00" always gives two decimals, for example 1234.5 becomes "1234.50", and the label
        ' reads "S014: 1234.50 EUR".
        SimpleLabelItemss014.Text = "S014: " & EditObjectDP.zDennikaS014.ToString("0.00") & " EUR"
        SimpleLabelItemss015.Text = "S015: " & EditObjectDP.zDennikaS015.ToString("0.00") & " EUR"
        SimpleLabelItemss016.Text = "S016: " & EditObjectDP.zDennikaS016.ToString("0.00") & " EUR"
        ' The income label is the sum of S014, S015 and S016, for example 1000 + 200 + 0 gives
        ' "Príjmy: 1200.00 EUR".
        SimpleLabelItemSSprijmy.Text = "Príjmy: " & (EditObjectDP.zDennikaS014 + EditObjectDP.zDennikaS015 + EditObjectDP.zDennikaS016).ToString("0.00") & " EUR"

        SimpleLabelItemss018.Text = "S018: " & EditObjectDP.zDennikaS018.ToString("0.00") & " EUR"
        SimpleLabelItemSS019.Text = "S019: " & EditObjectDP.zDennikaS019.ToString("0.00") & " EUR"
        SimpleLabelItemSS020.Text = "S020: " & EditObjectDP.zDennikaS020.ToString("0.00") & " EUR"
        SimpleLabelItemSS021.Text = "S021: " & EditObjectDP.zDennikaS021.ToString("0.00") & " EUR"
        SimpleLabelItemSs022.Text = "S022: " & EditObjectDP.zDennikaS022.ToString("0.00") & " EUR"
        SimpleLabelItemSS023.Text = "S023: " & EditObjectDP.zDennikaS023.ToString("0.00") & " EUR"
        ' The expense label adds all six values S018 to S023 before formatting, so it matches the
        ' six labels above only while none of them change afterwards.
        SimpleLabelItemSSvydavky.Text = "Výdavky: " & (EditObjectDP.zDennikaS018 + EditObjectDP.zDennikaS019 + EditObjectDP.zDennikaS020 + EditObjectDP.zDennikaS021 + EditObjectDP.zDennikaS022 + EditObjectDP.zDennikaS023).ToString("0.00") & " EUR"

        'údaje o detoch
        SimpleLabelItemDieta1.Text = EditObjectDP.S02r33_1meno & ": " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta2.Text = EditObjectDP.S02r33_2meno & ": " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta3.Text = EditObjectDP.S02r33_3meno & ": " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta4.Text = EditObjectDP.S02r33_4meno & ": " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (EditObjectDP.DanovyBonusDieta1d + EditObjectDP.DanovyBonusDieta2d + EditObjectDP.DanovyBonusDieta3d + EditObjectDP.DanovyBonusDieta4d).ToString("# ##0,00") & " EUR"

        'doplňujúce vysvetlivky
        SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("### ##0,00") & " EUR"
        SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("### ##0,00") & " EUR"
        ' "n0" writes the count with culture group separators and no decimals.
        SimpleLabelItemPocetDeti.Text = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString("n0")
        ' The percentage is formatted with "n0" and a literal % is appended, so the value is used
        ' as a whole number of percent and is not scaled by 100.
        SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("n0") & "%"
        SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub

    ''' <summary>
    ''' Commits any pending edit in the bound controls to the current object of EditCollection, so
    ''' the object holds what the user typed before other logic reads it.
    ''' </summary>
    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub


    ''' <summary>
    ''' Runs the commit once when the form first appears.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEnableDisable()
        If EditMod = EditMod.NewObj Then
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching SetEnableDisable, used so BeginInvoke can queue that method
    ''' on the form's message loop.
    ''' </summary>
    Delegate Sub InvokeDelegate() 'za pomoci delegata sa da zabranit refresh gridu, ked nie je zmena 
    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' BeginInvoke defers the commit until the value-changed event has returned, so the editor
        ' has finished updating its own value first.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
    End Sub

    Private Sub NastavPopis()
    End Sub

    ''' <summary>
    ''' Converts the checkbox states into enum fields on EditObjectDP just before saving. Only these
    ''' enum fields carry the choice into the saved object.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' The payment checks are tested in order: domestic account, postal order, then foreign
        ' account. If several are checked, the first one wins.
        If BChs13ziadamUcet.Checked = True Then
            EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked = True Then
            EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Poštovou_poukážkou
        ElseIf BCs13ZiadamUcetZahranicny.Checked = True Then
            EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet_v_zahranici
        Else
            EditObjectDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Nič
        End If

        ' The return type follows the same first-checked-wins order: regular, then corrective,
        ' then supplementary.
        If BCheckEditDruhDP1.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Daňové_priznanie
        ElseIf BCheckEditDruhDPopr.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Opravné_daňové_priznanie
        ElseIf BCheckEditDruhDPdod.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Dodatočné_daňové_priznanie
        Else
            EditObjectDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Daňové_priznanie
        End If

    End Sub

    ''' <summary>
    ''' Toggling the lock checkbox queues the same deferred commit as the other editors.
    ''' </summary>
    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub


    ''' <summary>
    ''' Calls NastavPopis and then queues the deferred commit, so the commit runs after this handler
    ''' returns.
    ''' </summary>
    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))

    End Sub


    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If napocet = True Then
        End If
    End Sub

    ''' <summary>
    ''' Hands the layout upgrade event to LayoutUpgradeReset together with its sender.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Reloads EditObjectDP from the HK source through the grid panel helper, then rewrites the
    ''' child and tax-base labels from the new values. The S014 to S023, income and expense labels
    ''' are not rewritten here.
    ''' </summary>
    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        ' The second argument is passed as False here and in the company-data handler below.
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeZHK(EditObjectDP, False)

        ' Same text as in DPFOBlabely, rebuilt because the reload may have changed names and
        ' bonuses.
        SimpleLabelItemDieta1.Text = EditObjectDP.S02r33_1meno & ": " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta2.Text = EditObjectDP.S02r33_2meno & ": " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta3.Text = EditObjectDP.S02r33_3meno & ": " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDieta4.Text = EditObjectDP.S02r33_4meno & ": " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0,00") & " EUR"
        SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (EditObjectDP.DanovyBonusDieta1d + EditObjectDP.DanovyBonusDieta2d + EditObjectDP.DanovyBonusDieta3d + EditObjectDP.DanovyBonusDieta4d).ToString("# ##0,00") & " EUR"


        SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("### ##0,00") & " EUR"
        SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("### ##0,00") & " EUR"
        ' Unlike DPFOBlabely, the child count uses plain ToString, so it appears without group
        ' separators.
        SimpleLabelItemPocetDeti.Text = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString
        ' "000" pads to at least three digits, for example 15 becomes "015%" and 100 stays "100%",
        ' whereas DPFOBlabely shows "15%".
        SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("000") & "%"
        SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub
    ''' <summary>
    ''' Reloads EditObjectDP from company data. No labels are refreshed here.
    ''' </summary>
    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeFirmy(EditObjectDP, False)
    End Sub

    ''' <summary>
    ''' Shows the wait cursor while the tab page switch is in progress.
    ''' </summary>
    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Restores the default cursor after the page change has finished, which ends the wait cursor
    ''' set in the changing handler.
    ''' </summary>
    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = Cursors.Default
    End Sub
End Class
End Namespace
