' Binds the editors for several later pages of a tax-return detail form to properties of the
' edited record. Each private method covers one group of controls: it passes each editor and a
' property name as a string to the base form's BindXpoTextEdit, BindXpoCheckEdit or
' BindXpoDateEdit helpers, then gives numeric editors a display mask through SetFormat. The
' methods share no state of their own; they depend only on the base form's binding helpers and on
' EditObjectDP already holding the record, so they must run after that record is set.
' DPFOBstrana13 does more than bind: it fills defaults for the attachment count and the signature
' date, sets the three payment-method check boxes from a stored enum value, and finally calls
' VyplnFirmuAdresu(False) on the record.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail

    Private Sub DPFOBstrana13()

        ' The property "S01r01DIC" is also bound in every other method here, each time to a
        ' different text box, so each group of controls shows the same value from the one
        ' property.
        BindXpoTextEdit(BTs13dic, "S01r01DIC")
        BindXpoCheckEdit(BChs13rekreacia, "S13rekreacia")
        BindXpoTextEdit(BCs13rekreaciaSuma, "S13rekreaciaSuma")
        ' If SetFormat applies this as a .NET custom numeric pattern, the spaces act as
        ' digit-group separators and two decimals are always shown, so 1234567.5 would display as
        ' "1 234 567.50".
        BCs13rekreaciaSuma.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs13pocetPriloh, "S13pocetPriloh")
        ' "##0" shows whole numbers with no decimal part, so a count of 6 displays as "6".
        BCs13pocetPriloh.SetFormat("##0")
        ' A stored count of zero is treated as unset and replaced by 6; this includes a zero the
        ' user entered on purpose, because the check runs every time this method runs.
        If EditObjectDP.S13pocetPriloh = 0 Then EditObjectDP.S13pocetPriloh = 6
        BindXpoDateEdit(BDs13datumPodpis, "S13datumPodpisu")
        ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun, so
        ' this line needs the application data to be of that type before anything below it runs.
        Dim d As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok()
        ' An empty signature date is filled with DateTime.Now, which carries the time of day as
        ' well as the date; a date that is already stored is left unchanged.
        If EditObjectDP.S13datumPodpisu.IsEmpty() Then EditObjectDP.S13datumPodpisu = DateTime.Now

        BindXpoCheckEdit(BCs13ZiadamBonus, "S13vyplatitDanovyBonus")
        BindXpoCheckEdit(BCs13ZiadamBonusPar33a, "S13VyplatitUroky")

        BindXpoCheckEdit(BChs13ziadamPreplatok, "S13VratitPreplatok")

        ' The three payment-method check boxes are set directly from S13sposobPlatby rather than
        ' through a binding. Each known enum value checks exactly one box and clears the other
        ' two. For example, Poštovou_poukážkou checks only BChs13ziadamPoukazkou.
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
            BChs13ziadamUcet.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = False
        End If


        BindXpoTextEdit(BTs13iban, "S13platbaIBAN")
        BindXpoDateEdit(BDs13datumDanovnik, "S13datumDanovnik")
        ' This runs after all the bindings and defaults above. It is called on the edited record
        ' with the argument False.
        EditObjectDP.VyplnFirmuAdresu(False)
    End Sub

    Private Sub DPFOBstrana14()
        ' Five rows, r01 to r05, each bind a from/to date pair and two amounts, one for narok and
        ' one for odpocet. After them come the single amounts r06 to r09 and the free-text
        ' S14ciele.
        BindXpoTextEdit(BTs14dic, "S01r01DIC")
        BindXpoTextEdit(BCs14ProjektCislo, "S14projektCislo")
        ' The project number and the project count both get the same two-decimal money mask as the
        ' amounts below.
        BCs14ProjektCislo.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14pocetProjektov, "S14pocetProjektov")
        BCs14pocetProjektov.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs14datumRealizacie, "S14datumRealizacie")

        BindXpoDateEdit(BDs14datumr01s01od, "S14datumr01s01Od")
        BindXpoDateEdit(BDs14datumr01s01do, "S14datumr01s01Do")
        BindXpoTextEdit(BCs14r01s02narok, "S14r01s02narok")
        BCs14r01s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r01s03odpocet, "S14r01s03odpocet")
        BCs14r01s03odpocet.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs14datumr02s01od, "S14datumr02s01Od")
        BindXpoDateEdit(BDs14datumr02s01do, "S14datumr02s01Do")
        BindXpoTextEdit(BCs14r02s02narok, "S14r02s02narok")
        BCs14r02s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r02s03odpocet, "S14r02s03odpocet")
        BCs14r02s03odpocet.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs14datumr03s01od, "S14datumr03s01Od")
        BindXpoDateEdit(BDs14datumr03s01do, "S14datumr03s01Do")
        BindXpoTextEdit(BCs14r03s02narok, "S14r03s02narok")
        BCs14r03s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r03s03odpocet, "S14r03s03odpocet")
        BCs14r03s03odpocet.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs14datumr04s01od, "S14datumr04s01Od")
        BindXpoDateEdit(BDs14datumr04s01do, "S14datumr04s01Do")
        BindXpoTextEdit(BCs14r04s02narok, "S14r04s02narok")
        BCs14r04s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r04s03odpocet, "S14r04s03odpocet")
        BCs14r04s03odpocet.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs14datumr05s01od, "S14datumr05s01Od")
        BindXpoDateEdit(BDs14datumr05s01do, "S14datumr05s01Do")
        BindXpoTextEdit(BCs14r05s02narok, "S14r05s02narok")
        BCs14r05s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r05s03odpocet, "S14r05s03odpocet")
        BCs14r05s03odpocet.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r06, "S14r06")
        BCs14r06.SetFormat("### ### ##0.00")
        ' S14ciele is a plain text editor with no mask. It sits between the numeric rows r06 and
        ' r07.
        BindXpoTextEdit(BTs14Ciele, "S14ciele")
        BindXpoTextEdit(BCs14r07, "S14r07")
        BCs14r07.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r08, "S14r08")
        BCs14r08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs14r09, "S14r09")
        BCs14r09.SetFormat("### ### ##0.00")
    End Sub

    Private Sub DPFOBstrana15()
        ' Only the tax-ID box in this method carries the 15 prefix. Every other editor and
        ' property here uses the S16 names. There are ten rows, r01 to r10, each with a from/to
        ' date and three amounts s02 to s04, followed by r11 and r12.
        BindXpoTextEdit(BTs15dic, "S01r01DIC")

        BindXpoDateEdit(BDs16datumR01s01od, "S16datumr01s01Od")
        BindXpoDateEdit(BDs16datumR01s01do, "S16datumr01s01Do")
        BindXpoTextEdit(BCs16r01s02, "S16r01s02")
        BCs16r01s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s03, "S16r01s03")
        BCs16r01s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r01s04, "S16r01s04")
        BCs16r01s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr02s01od, "S16datumr02s01Od")
        BindXpoDateEdit(BDs16datumr02s01do, "S16datumr02s01Do")
        BindXpoTextEdit(BCs16r02s02, "S16r02s02")
        BCs16r02s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s03, "S16r02s03")
        BCs16r02s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r02s04, "S16r02s04")
        BCs16r02s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumR03s01od, "S16datumr03s01Od")
        BindXpoDateEdit(BDs16datumR03s01do, "S16datumr03s01Do")
        BindXpoTextEdit(BCs16r03s02, "S16r03s02")
        BCs16r03s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s03, "S16r03s03")
        BCs16r03s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r03s04, "S16r03s04")
        BCs16r03s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumR04s01od, "S16datumr04s01Od")
        BindXpoDateEdit(BDs16datumR04s01do, "S16datumr04s01Do")
        ' The control names mix "R04" and "r04", but the binding uses only the property string,
        ' which is lowercase "r04" throughout. When editing a row, match the string, not the
        ' control's casing.
        BindXpoTextEdit(BCs16R04s02, "S16r04s02")
        BCs16R04s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r04s03, "S16r04s03")
        BCs16r04s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R04s04, "S16r04s04")
        BCs16R04s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumR05s01od, "S16datumr05s01Od")
        BindXpoDateEdit(BDs16datumR05s01do, "S16datumr05s01Do")
        BindXpoTextEdit(BCs16R05s02, "S16r05s02")
        BCs16R05s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r05s03, "S16r05s03")
        BCs16r05s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R05s04, "S16r05s04")
        BCs16R05s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr06s01od, "S16datumr06s01Od")
        BindXpoDateEdit(BDs16datumr06s01do, "S16datumr06s01Do")
        BindXpoTextEdit(BCs16r06s02, "S16r06s02")
        BCs16r06s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r06s03, "S16r06s03")
        BCs16r06s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R06s04, "S16r06s04")
        BCs16R06s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr07s01od, "S16datumr07s01Od")
        BindXpoDateEdit(BDs16datumr07s01do, "S16datumr07s01Do")
        BindXpoTextEdit(BCs16r07s02, "S16r07s02")
        BCs16r07s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s03, "S16r07s03")
        BCs16r07s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r07s04, "S16r07s04")
        BCs16r07s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr08s01od, "S16datumr08s01Od")
        BindXpoDateEdit(BDs16datumr08s01do, "S16datumr08s01Do")
        BindXpoTextEdit(BCs16r08s02, "S16r08s02")
        BCs16r08s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s03, "S16r08s03")
        BCs16r08s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r08s04, "S16r08s04")
        BCs16r08s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr09s01od, "S16datumr09s01Od")
        BindXpoDateEdit(BDs16datumr09s01do, "S16datumr09s01Do")
        BindXpoTextEdit(BCs16r09s02, "S16r09s02")
        BCs16r09s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s03, "S16r09s03")
        BCs16r09s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r09s04, "S16r09s04")
        BCs16r09s04.SetFormat("### ### ##0.00")

        BindXpoDateEdit(BDs16datumr10s01od, "S16datumr10s01Od")
        BindXpoDateEdit(BDs16datumr10s01do, "S16datumr10s01Do")
        BindXpoTextEdit(BCs16r10s02, "S16r10s02")
        BCs16r10s02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r10s03, "S16r10s03")
        BCs16r10s03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R10s04, "S16r10s04")
        BCs16R10s04.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs16R11, "S16r11")
        BCs16R11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16R12, "S16r12")
        BCs16R12.SetFormat("### ### ##0.00")

    End Sub
    Private Sub DPFOBstrana16P1C()
        ' The property names here have no leading zero, such as "S16datumr1Od" and "S16r1s2". They
        ' are therefore different properties from the "S16datumr01s01Od"-style names bound in
        ' DPFOBstrana15, even though both use the S16 prefix.
        BindXpoDateEdit(BDs16r1od, "S16datumr1Od")
        BindXpoDateEdit(BDs16r1do, "S16datumr1Do")
        BindXpoDateEdit(BDs16r2od, "S16datumr2Od")
        BindXpoDateEdit(BDs16r2do, "S16datumr2Do")
        BindXpoDateEdit(BDs16r3od, "S16datumr3Od")
        BindXpoDateEdit(BDs16r3do, "S16datumr3Do")
        BindXpoDateEdit(BDs16r4od, "S16datumr4Od")
        BindXpoDateEdit(BDs16r4do, "S16datumr4Do")
        BindXpoDateEdit(BDs16r5od, "S16datumr5Od")
        BindXpoDateEdit(BDs16r5do, "S16datumr5Do")
        ' Each of rows r1 to r5 has two amounts, s2 and s3, which are bound column by column: all
        ' s2 editors first, then all s3 editors.
        BindXpoTextEdit(BCs16r1s2, "S16r1s2")
        BCs16r1s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r2s2, "S16r2s2")
        BCs16r2s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r3s2, "S16r3s2")
        BCs16r3s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r4s2, "S16r4s2")
        BCs16r4s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r5s2, "S16r5s2")
        BCs16r5s2.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r1s3, "S16r1s3")
        BCs16r1s3.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r2s3, "S16r2s3")
        BCs16r2s3.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r3s3, "S16r3s3")
        BCs16r3s3.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r4s3, "S16r4s3")
        BCs16r4s3.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r5s3, "S16r5s3")
        BCs16r5s3.SetFormat("### ### ##0.00")
        ' These property strings begin with lowercase "s16" while the rest of this method uses
        ' "S16". The strings are passed to BindXpoTextEdit exactly as written.
        BindXpoTextEdit(BCs16r6, "s16r6")
        BCs16r6.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r7, "s16r7")
        BCs16r7.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs16r8, "s16r8")
        BCs16r8.SetFormat("### ### ##0.00")
    End Sub
    Private Sub DPFOBstrana16()
        ' The text box named for 16 is bound to the S17 group of properties, written as lowercase
        ' "s17…" strings. Rows r01 to r06 have a vynos amount. Rows r04 to r06 also have a naklad
        ' amount. Rows r07 to r16 each have one amount.
        BindXpoTextEdit(BTs16DIC, "S01r01DIC")

        BindXpoTextEdit(BCs17r01vynos, "s17r01vynos")
        BCs17r01vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r02vynos, "s17r02vynos")
        BCs17r02vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r03vynos, "s17r03vynos")
        BCs17r03vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r04vynos, "s17r04vynos")
        BCs17r04vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r04naklad, "s17r04naklad")
        BCs17r04naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r05vynos, "s17r05vynos")
        BCs17r05vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r05naklad, "s17r05naklad")
        BCs17r05naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r06vynos, "s17r06vynos")
        BCs17r06vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r06naklad, "s17r06naklad")
        BCs17r06naklad.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r07, "s17r07")
        BCs17r07.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs17r08, "s17r08")
        BCs17r08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r09, "s17r09")
        BCs17r09.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r10, "s17r10")
        BCs17r10.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r11, "s17r11")
        BCs17r11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r12, "s17r12")
        BCs17r12.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r13, "s17r13")
        BCs17r13.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r14, "s17r14")
        BCs17r14.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r15, "s17r15")
        ' s17r15 is the only editor in this file with the shorter mask "# ##0.00". It has one
        ' group-separator position, unlike the "### ### ##0.00" used for every other amount.
        BCs17r15.SetFormat("# ##0.00")
        BindXpoTextEdit(BCs17r16, "s17r16")
        BCs17r16.SetFormat("### ### ##0.00")
    End Sub
    Private Sub DPFOBstrana17()
        ' This method continues the s17 rows from r17 to r28. Rows r19 to r24 have vynos amounts,
        ' and r22 to r24 also have naklad amounts, following the same pattern as r04 to r06 in
        ' DPFOBstrana16.
        BindXpoTextEdit(BTs17dic, "S01r01DIC")

        BindXpoTextEdit(BCs17r17, "s17r17")
        BCs17r17.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r18, "s17r18")
        BCs17r18.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r19vynos, "s17r19vynos")
        BCs17r19vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r20vynos, "s17r20vynos")
        BCs17r20vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r21vynos, "s17r21vynos")
        BCs17r21vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r22vynos, "s17r22vynos")
        BCs17r22vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r22naklad, "s17r22naklad")
        BCs17r22naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r23vynos, "s17r23vynos")
        BCs17r23vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r23naklad, "s17r23naklad")
        BCs17r23naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r24vynos, "s17r24vynos")
        BCs17r24vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r24naklad, "s17r24naklad")
        BCs17r24naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r25, "s17r25")
        BCs17r25.SetFormat("### ### ##0.00")
        ' The bindings jump from s17r25 to s17r27; the property names are passed exactly as
        ' written.
        BindXpoTextEdit(BCs17r27, "s17r27")
        BCs17r27.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs17r28, "s17r28")
        BCs17r28.SetFormat("### ### ##0.00")
    End Sub

    Private Sub DPFOBstrana18()
        ' The s18 group starts with r01, which has both a vynos and a naklad amount. Rows r02 to
        ' r15 each have one amount.
        BindXpoTextEdit(BTs18dic, "S01r01DIC")

        BindXpoTextEdit(BCs18r01vynos, "s18r01vynos")
        BCs18r01vynos.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r01naklad, "s18r01naklad")
        BCs18r01naklad.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r02, "s18r02")
        BCs18r02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r03, "s18r03")
        BCs18r03.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r04, "s18r04")
        BCs18r04.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r05, "s18r05")
        BCs18r05.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r06, "s18r06")
        BCs18r06.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r07, "s18r07")
        BCs18r07.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r08, "s18r08")
        BCs18r08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r09, "s18r09")
        BCs18r09.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r10, "s18r10")
        BCs18r10.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r11, "s18r11")
        BCs18r11.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r12, "s18r12")
        BCs18r12.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r13, "s18r13")
        BCs18r13.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs18r14, "s18r14")
        BCs18r14.SetFormat("### ### ##0.00")
        ' The s18vediemPU check box is bound between the r14 and r15 amounts, so its place in this
        ' list follows the order of the controls, not the row numbers.
        BindXpoCheckEdit(BCs18vediemPU, "s18vediemPU")
        BindXpoTextEdit(BCs18r15, "s18r15")
        BCs18r15.SetFormat("### ### ##0.00")
        ' S18datum is only bound here. Unlike the signature date in DPFOBstrana13, no default is
        ' filled when it is empty, so it stays blank until the user sets it.
        BindXpoDateEdit(BDs18datum, "S18datum")
    End Sub
End Class
End Namespace
