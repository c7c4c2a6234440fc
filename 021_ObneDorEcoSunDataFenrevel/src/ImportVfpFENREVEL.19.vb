' Imports rows of the old VFP code lists into persistent ObneDor.EcoSun objects held by a
' UnitOfWorkEcoSun: document types, batch stock of stock cards, item groups and units of measure.
' Each Import method reads its row through DajVfpDbf, finds or creates the matching object, fills
' it from the row and commits the unit of work itself. ImportTypDokladu maps a VFP type code onto
' an existing type or a copied template and then calls ImportCisRadTypu to attach number series.
' Groups and units share one lookup order: by code, then by the original oid from lOrginalOID,
' then a new object. Flags in oAplikaciaData.SpolocneAppData switch some branches on or off.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

#Region "čiastočná implementácia"


    ''' <summary>
    ''' Finds, or copies from a template, the tDokladTyp for one VFP type code and fills it from the
    ''' row. On success it commits and may also create a companion "-Z" type. Codes it cannot map
    ''' are logged and skipped.
    ''' </summary>
    Private Sub ImportTypDokladu(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim vfpTypDokladu = DajVfpDbf(Of Cis_Poh)(row)
        Dim kodTypDokladuVFP As String = vfpTypDokladu.typ
        Dim platkar As Boolean = vfpTypDokladu.platkar

        ' Rewrites the "OD" and "OV" prefixes before any lookup, so "OD5" becomes "ODT5". Every
        ' later comparison and the stored VfpKod use the rewritten code.
        If kodTypDokladuVFP.StartsWith("OD") Then kodTypDokladuVFP = "ODT" & kodTypDokladuVFP.Replace("OD", "")
        If kodTypDokladuVFP.StartsWith("OV") Then kodTypDokladuVFP = "OVT" & kodTypDokladuVFP.Replace("OV", "")

        Dim dokladTypOldVfpKod As tDokladTyp = Nothing
        Dim dokladTypNewVfpKod As tDokladTyp = Nothing
        Dim typPohybu As tTypPohybu = Nothing
        Dim dlzkaVfpKoduTeraz As Integer = 0

        ' Codes shorter than two characters cannot feed the 2-character prefix search below, so
        ' they are dropped without a log line.
        If String.IsNullOrEmpty(kodTypDokladuVFP) OrElse kodTypDokladuVFP.Length < 2 Then Exit Sub

        '1. nájdem takýto kod vfp

        dokladTypOldVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", kodTypDokladuVFP))
        ' With no exact VfpKod match, a template is looked for by prefix: first the 3-character
        ' prefix, then the 2-character one. dlzkaVfpKoduTeraz keeps the prefix length last tried,
        ' and the suffix cut below depends on it. Example: "01Z4" first tries VfpKod "01Z"
        ' restricted to TypPohybu Kod 101, then VfpKod "01".
        If dokladTypOldVfpKod Is Nothing Then
            dlzkaVfpKoduTeraz = 3
            If kodTypDokladuVFP.Length < dlzkaVfpKoduTeraz Then
                'nemam kod
            Else
                ' The Z prefixes exist for both TypPohybu 101 and 201. The extra TypPohybu
                ' condition picks the right one of the two types that share a 3-character VfpKod.
                If Left(kodTypDokladuVFP, 3) = "00Z" Or Left(kodTypDokladuVFP, 3) = "01Z" Or Left(kodTypDokladuVFP, 3) = "08Z" Then
                    typPohybu = uow.FindObject(Of tTypPohybu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tTypPohybu.Kod)}='{"101"}'"))
                    dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=? and  {NameOf(tDokladTyp.TypPohybu)}=?", kodTypDokladuVFP.Substring(0, dlzkaVfpKoduTeraz), typPohybu.Oid))
                ElseIf Left(kodTypDokladuVFP, 3) = "10Z" Or Left(kodTypDokladuVFP, 3) = "11Z" Or Left(kodTypDokladuVFP, 3) = "18Z" Then
                    typPohybu = uow.FindObject(Of tTypPohybu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tTypPohybu.Kod)}='{"201"}'"))
                    dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=? and  {NameOf(tDokladTyp.TypPohybu)}=?", kodTypDokladuVFP.Substring(0, dlzkaVfpKoduTeraz), typPohybu.Oid))
                Else
                    dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", kodTypDokladuVFP.Substring(0, dlzkaVfpKoduTeraz)))
                End If
            End If

            If dokladTypNewVfpKod Is Nothing Then
                dlzkaVfpKoduTeraz = 2
                If kodTypDokladuVFP.Length >= dlzkaVfpKoduTeraz Then
                    dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", kodTypDokladuVFP.Substring(0, dlzkaVfpKoduTeraz)))
                Else
                    'nemam kod
                End If
            End If
        End If


        ' A row with platkar always uses the template with VfpKod "ABC", whatever the prefix
        ' search found. It only matters when no exact match exists, because the template is used
        ' only for a copy.
        If platkar Then
            dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}='{"ABC"}'"))
        End If


        ' Last fallbacks when nothing matched: "02…" codes borrow the "01" type and "12…" codes
        ' borrow the "11" type.
        If dokladTypOldVfpKod Is Nothing AndAlso dokladTypNewVfpKod Is Nothing Then
            If Left(kodTypDokladuVFP, 2) = "02" Then
                dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", "01"))
            ElseIf Left(kodTypDokladuVFP, 2) = "12" Then
                dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", "11"))
            End If
        End If

        ' Runs even after an earlier match, so an "18…" code with druh_dph "VTUZ" always takes the
        ' "11" template.
        If Left(kodTypDokladuVFP, 2) = "18" AndAlso vfpTypDokladu.druh_dph = "VTUZ" Then
            dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", "11"))
        End If


        'exporty
        If Left(kodTypDokladuVFP, 4) = "08EX" Then
            ' "08EX" and "08EY" exports always copy the "08T" type. That replaces any template
            ' chosen above.
            dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", "08T"))
        End If
        If Left(kodTypDokladuVFP, 4) = "08EY" Then
            dokladTypNewVfpKod = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.VfpKod)}=?", "08T"))
        End If


        ' Only whole codes in the list count as unsupported. For example "60" does, while "61" is
        ' logged as unknown. Neither kind creates a type.
        If dokladTypOldVfpKod Is Nothing AndAlso dokladTypNewVfpKod Is Nothing Then
            If kodTypDokladuVFP.IsInList("07", "17", "60", "60VP", "15+", "15!") Then
                InfoText = "&W Nepodporovaný typ, neimportujem: " & kodTypDokladuVFP
            Else
                InfoText = "&V Neznámy typ, neimportujem: " & kodTypDokladuVFP
            End If
            Me.zapisLogovyRiadok(InfoText)

            Exit Sub
        End If

        '  vytvor kopiu
        If dokladTypOldVfpKod Is Nothing AndAlso Not dokladTypNewVfpKod Is Nothing Then
            ' The copy gets the full VFP code as VfpKod. Its Kod is the template Kod's first four
            ' characters plus a suffix taken from the VFP code. Example: with a template Kod
            ' starting "201-", "08EX" gives "201-EX".
            dokladTypOldVfpKod = CType(dokladTypNewVfpKod.Kopia, tDokladTyp)
            dokladTypOldVfpKod.VfpKod = kodTypDokladuVFP
            If Left(kodTypDokladuVFP, 4) = "08EX" Or Left(kodTypDokladuVFP, 4) = "08EY" Or Left(kodTypDokladuVFP, 4) = "08EZ" Then
                dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP.Substring(2, 2)
            ElseIf kodTypDokladuVFP.Length = 4 And (Left(kodTypDokladuVFP, 3) = "00Z" Or Left(kodTypDokladuVFP, 3) = "01Z" Or Left(kodTypDokladuVFP, 3) = "08Z" Or Left(kodTypDokladuVFP, 3) = "10Z" Or Left(kodTypDokladuVFP, 3) = "18Z") Then
                ' A 4-character Z code keeps only its last character, so "01Z4" gives the
                ' template's first four characters plus "4".
                dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP.Substring(3, 1)
            ElseIf kodTypDokladuVFP.Length = 4 And (Left(kodTypDokladuVFP, 3) = "11Z") Then
                ' Unlike the other Z prefixes, "11Z" appends to the whole template Kod. A
                ' 7-character template Kod therefore yields the 8-character Kod that the companion
                ' step further down expects.
                dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod & kodTypDokladuVFP.Substring(3, 1)
            Else
                ' By default the suffix is whatever follows the prefix that matched. "10XY"
                ' matched through "10X" gives "Y", while a match through "10" gives "XY".
                dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP.Substring(dlzkaVfpKoduTeraz)

                ' For these prefixes the suffix is always everything after the first two
                ' characters, whichever prefix length matched. So "10XY" always gives "XY".
                If Left(kodTypDokladuVFP, 2) = "00" Then
                    Dim adddd = kodTypDokladuVFP.Length - 2
                    dlzkaVfpKoduTeraz = 2 : If adddd <= 0 Then adddd = dlzkaVfpKoduTeraz
                    dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP.Substring(dlzkaVfpKoduTeraz, adddd)
                End If

                If Left(kodTypDokladuVFP, 2) = "10" Or Left(kodTypDokladuVFP, 2) = "14" Or Left(kodTypDokladuVFP, 2) = "15" Or Left(kodTypDokladuVFP, 2) = "04" Or Left(kodTypDokladuVFP, 2) = "05" Then
                    Dim adddd = kodTypDokladuVFP.Length - 2
                    dlzkaVfpKoduTeraz = 2 : If adddd <= 0 Then adddd = dlzkaVfpKoduTeraz
                    dokladTypOldVfpKod.Kod = dokladTypNewVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP.Substring(dlzkaVfpKoduTeraz, adddd)
                End If
            End If

            InfoText = "* Nový typ kód: " & dokladTypOldVfpKod.Kod & "  VFP typ: " & kodTypDokladuVFP
            Me.zapisLogovyRiadok(InfoText)
        End If


        ' From here on the existing or freshly copied type is refreshed from the row. A re-import
        ' therefore overwrites name, accounts and flags.
        If Not dokladTypOldVfpKod Is Nothing Then

            dokladTypOldVfpKod.WriteLog = False

            dokladTypOldVfpKod.Nazov = vfpTypDokladu.popis
            ' Types whose TypPohybu Kod is 202 or 204 keep their revenue account, HS and
            ' DruhUctDokladuFA untouched.
            If Not dokladTypOldVfpKod.TypPohybu.Kod = 202 And Not dokladTypOldVfpKod.TypPohybu.Kod = 204 Then

                dokladTypOldVfpKod.Ucet = Me.GetAnalytika(uow, vfpTypDokladu.ucet_fa)
                dokladTypOldVfpKod.HS = Me.DajObjekt(Of CostCenter)(NameOf(CostCenter.Cislo), vfpTypDokladu.hs_typ, uow, False)
                ' A Nemenit type with one of the fixed Z codes keeps its DruhUctDokladuFA. Every
                ' other type takes it from the row's druh.
                If dokladTypOldVfpKod.Nemenit And dokladTypOldVfpKod.VfpKod.IsInList("00Z", "01Z", "08EZ", "08Z", "10Z", "11Z", "18EZ", "18Z") Then
                Else
                    dokladTypOldVfpKod.DruhUctDokladuFA = Me.DajObjekt(Of tDruhUctDokladu)(NameOf(tDruhUctDokladu.Druh), vfpTypDokladu.druh, uow, True)
                End If

            End If
            dokladTypOldVfpKod.Dobropis = vfpTypDokladu.dobrop


            ' For "02" and "12" codes the suffix is replaced by the whole VFP code. For example
            ' "02A" gives the first four Kod characters plus "02A".
            If Left(kodTypDokladuVFP, 2) = "02" Or Left(kodTypDokladuVFP, 2) = "12" Then
                dokladTypOldVfpKod.Kod = dokladTypOldVfpKod.Kod.Substring(0, 4) & kodTypDokladuVFP
            End If
            If Left(kodTypDokladuVFP, 2) = "13" Then
                dokladTypOldVfpKod.DphVypocet = eDphVypocet.NadZakladnouZnizenouSadzbou
            End If


            ' The raw VFP VAT account strings are stored as given. The resolved accounts are set
            ' on the VAT entries below.
            dokladTypOldVfpKod.VfpUcetDphZakladna = vfpTypDokladu.ucet_dphv

            dokladTypOldVfpKod.VfpUcetDphZnizena = vfpTypDokladu.ucet_dphm


            ' Skipped only when both VAT accounts are empty. Each VAT entry gets a resolved
            ' account only where none is set, so accounts entered earlier survive a re-import.
            If Not (vfpTypDokladu.ucet_dphm.IsEmpty And vfpTypDokladu.ucet_dphv.IsEmpty) Then

                For Each dlDphP In dokladTypOldVfpKod.DphPlneniaZakladneZnizene
                    If dlDphP.PlnenieDph.UcetDphZakladna Is Nothing Then dlDphP.PlnenieDph.UcetDphZakladna = Me.GetAnalytika(uow, vfpTypDokladu.ucet_dphv)
                    If dlDphP.PlnenieDph.UcetDphZnizena Is Nothing Then
                        dlDphP.PlnenieDph.UcetDphZnizena = Me.GetAnalytika(uow, vfpTypDokladu.ucet_dphm)
                        ' The second reduced-rate account is always set to the same account as the
                        ' reduced-rate one.
                        dlDphP.PlnenieDph.UcetDphDruhaZnizena = dlDphP.PlnenieDph.UcetDphZnizena
                    End If


                Next

            End If


            ' Flags derived from TypPohybu Kod: 100 is simplified only for a platkar row, 102
            ' always, and 202 to 204 get ERP.
            Select Case dokladTypOldVfpKod.TypPohybu.Kod
                Case 100
                    If platkar Then
                        dokladTypOldVfpKod.ZjednodusenyDoklad = True
                    End If
                Case 102
                    dokladTypOldVfpKod.ZjednodusenyDoklad = True
                Case 202, 203, 204
                    dokladTypOldVfpKod.ERP = True

                Case Else

            End Select


            InfoText = "Oprava typu kód: " & dokladTypOldVfpKod.Kod & "  VFP typ: " & kodTypDokladuVFP
            Me.zapisLogovyRiadok(InfoText)
        End If

        If oAplikaciaData.SpolocneAppData.Obvofen Then
            ' Turns off VAT reporting for these codes when the Obvofen flag is set. The VE check
            ' below runs afterwards. For a VE type it replaces this value with do_dph for every
            ' listed code except "08ER".
            If kodTypDokladuVFP.IsInList("18R4", "18R5", "18RD", "18RH", "18RK", "08ER") Then
                dokladTypOldVfpKod.DphVykazovat = False
            End If
        End If

        If dokladTypOldVfpKod.TypPohybu.Tpoh = MovementType.VE Then
            If Not Left(kodTypDokladuVFP, 3) = "08E" Then
                dokladTypOldVfpKod.DphVykazovat = vfpTypDokladu.do_dph
            End If
        End If

        ' Number series are attached only after the type's Kod and VfpKod are final, because the
        ' text lookup searches by VfpKod.
        Me.ImportCisRadTypu(uow, vfpTypDokladu, dokladTypOldVfpKod)

        'ak je nemenitelny
        If dokladTypOldVfpKod.VfpKod.IsInList("00Z", "01Z", "08EZ", "08Z", "10Z", "11Z", "18EZ", "18Z") Then
            ' For the fixed Z codes, types whose Kod begins with one of these 5-character forms
            ' lose their CiselnyRad and DruhUctDokladuSkl. Types whose Kod begins with one of the
            ' 7-character forms below lose CiselnyRad2 and DruhUctDokladuFA.
            If dokladTypOldVfpKod.Kod.Substring(0, 5).IsInList("100-Z", "102-Z", "115-Z", "117-Z", "200-Z", "202-Z", "215-Z", "217-Z") Then
                dokladTypOldVfpKod.CiselnyRad = Nothing
                dokladTypOldVfpKod.DruhUctDokladuSkl = Nothing
            End If
            'uprav druh uct .. pre fa ...
            If Not dokladTypOldVfpKod.Kod.Length < 7 Then
                If dokladTypOldVfpKod.Kod.Substring(0, 7).IsInList("101-100", "101-102", "101-115", "101-117", "201-200", "201-202", "201-215", "201-217") Then
                    dokladTypOldVfpKod.CiselnyRad2 = Nothing
                    dokladTypOldVfpKod.DruhUctDokladuFA = Nothing
                End If
            End If

        End If


        ' The type is committed before the companion lookup, so a copy made above can be found by
        ' Kod.
        uow.CommitChanges()


        If Not dokladTypOldVfpKod.Nemenit And dokladTypOldVfpKod.VfpKod.IsInList("00Z", "01Z", "08EZ", "08Z", "10Z", "11Z", "18EZ", "18Z") And dokladTypOldVfpKod.Kod.Length = 8 Then
            Dim dddtyp, ddd1typ As tDokladTyp
            Dim Kod_ = ""

            ' Builds the companion Kod from an 8-character Kod. For example "201-2004" gives "200"
            ' & "-Z" & "4" = "200-Z4".
            Kod_ = dokladTypOldVfpKod.Kod.Substring(4, 3) & "-Z" & dokladTypOldVfpKod.Kod.Substring(7, 1)


            dddtyp = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)}=?", Kod_))
            If dddtyp Is Nothing Then
                ' If the companion is missing, it is copied from the type whose Kod is the
                ' companion's first five characters, e.g. "200-Z". When that base type is missing
                ' too, nothing is created.
                ddd1typ = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)}=?", Kod_.Substring(0, 5)))
                If Not ddd1typ Is Nothing Then
                    dddtyp = CType(ddd1typ.Kopia, tDokladTyp)
                    dddtyp.VfpKod = kodTypDokladuVFP
                    dddtyp.Kod = Kod_


                    uow.CommitChanges()

                End If
            End If
        End If
        '200 - ZaloznyList

        If dokladTypOldVfpKod.Nemenit And dokladTypOldVfpKod.VfpKod.IsInList("11Z") Then
            Dim dddtyp, ddd1typ As tDokladTyp
            Dim Kod_ = ""

            ' A Nemenit "11Z" type needs a "200-Z" type, suffixed with the fourth VfpKod character
            ' when there is one. When it is missing, it is copied from "200-00" with both series
            ' links cleared.
            Kod_ = "200-Z"
            If dokladTypOldVfpKod.VfpKod.Length = 4 Then
                Kod_ = "200-Z" & dokladTypOldVfpKod.VfpKod.Substring(3, 1)
            End If

            dddtyp = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)}=?", Kod_))
            If dddtyp Is Nothing Then
                ddd1typ = uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)}=?", "200-00"))
                If Not ddd1typ Is Nothing Then
                    dddtyp = CType(ddd1typ.Kopia, tDokladTyp)
                    dddtyp.VfpKod = kodTypDokladuVFP
                    dddtyp.Kod = Kod_
                    dddtyp.CiselnyRad = Nothing
                    dddtyp.DruhUctDokladuSkl = Nothing

                    uow.CommitChanges()

                End If
            End If


        End If


        ' VB's And binds tighter than Or, so this tests the two ranges 200 to 249 and 400 to 449
        ' of TypPohybu Kod.
        If Not Me.NeprenasatPoznamkuOrganizacie Then
            '  teraz pre VO ..
            If dokladTypOldVfpKod.TypPohybu.Kod >= 200 And dokladTypOldVfpKod.TypPohybu.Kod < 250 Or
            dokladTypOldVfpKod.TypPohybu.Kod >= 400 And dokladTypOldVfpKod.TypPohybu.Kod < 450 Then
                dokladTypOldVfpKod.PrenasatPoznamkuOrganizacie = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the type's two number series from the Fenrevel data. The first series uses the row's
    ''' own p_v prefix and the second uses the mapped counterpart prefix. dbfHLP carries both the
    ''' search input and the found series between the helper calls.
    ''' </summary>
    Private Sub ImportCisRadTypu(uow As UnitOfWorkEcoSun, lCis_poh As Cis_Poh, TypDokladu As tDokladTyp)


        Dim dbfHLP As New DbfImportHelper()
        dbfHLP.CisRad = Nothing
        dbfHLP.lDokladTyp = TypDokladu

        dbfHLP.nasielTextKTypuDokladu = False

        Dim i As Integer = 1

        ' Asks for the type's text up to five times and stops as soon as the helper reports it
        ' found one.
        Do
            DbfImportFenrevelTexty(dbfHLP, $"Typ={Me.DajVyrazPreHladanie(TypDokladu.VfpKod)}")
            If dbfHLP.nasielTextKTypuDokladu Then Exit Do
            i += 1
        Loop Until i > 5


        ' The series is searched by the p_v prefix with "_" plus the VFP type. A type keeps its
        ' existing series when nothing is found.
        DbfImportFenrevelCisRad(lCis_poh.p_v & "_", lCis_poh.typ, uow, dbfHLP)

        If Not dbfHLP.CisRad Is Nothing Then
            TypDokladu.CiselnyRad = dbfHLP.CisRad

        End If


        ' Maps the row's p_v to the prefix of the second series. Any other p_v leaves it empty, so
        ' the search uses just "_".
        Dim p_v As String = String.Empty
        Select Case lCis_poh.p_v
            Case "PE"
                p_v = "FD"
            Case "VE"
                p_v = "FV"
            Case "OD"
                p_v = "PV"
            Case "OV"
                p_v = "PD"
        End Select

        ' Cleared first so that a miss in the second search cannot hand back the first series as
        ' CiselnyRad2.
        dbfHLP.CisRad = Nothing
        DbfImportFenrevelCisRad(p_v & "_", lCis_poh.typ, uow, dbfHLP)

        If Not dbfHLP.CisRad Is Nothing Then
            TypDokladu.CiselnyRad2 = dbfHLP.CisRad
        End If

        ' Types with TypPohybu Kod 204 never keep a second series, even one found just above.
        If TypDokladu.TypPohybu.Kod = 204 Then
            TypDokladu.CiselnyRad2 = Nothing
        End If

        dbfHLP = Nothing


    End Sub

    ''' <summary>
    ''' Creates or updates the batch stock of the stock card that the caller has put in
    ''' importHelper.Karta. It runs only when the Dates flag is on.
    ''' </summary>
    Private Sub ImportKartaStavSarza(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)

        If Not Me.oAplikaciaData.SpolocneAppData.Dates Then
            Exit Sub
        End If

        Dim vfpStccmat = DajVfpDbf(Of Karty1)(row)


        Dim sarza = vfpStccmat.ident
        Dim exspiracia = vfpStccmat.datum
        ' Rows with zero opening stock create nothing. Non-zero rows set Stav00 both on new and on
        ' existing batches.
        If vfpStccmat.pocstav = 0 Then Exit Sub


        If Not importHelper.Karta Is Nothing Then

            ' Batches are matched per card by Sarza, compared through Upper, so the same batch
            ' name on another card makes a separate record.
            Dim karta_sarza As tKartaStavSarza = uow.FindObject(Of tKartaStavSarza)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"Upper({NameOf(tKartaStavSarza.Sarza)}) = ? and Karta.Oid = ? ", sarza, importHelper.Karta.Oid))

            If karta_sarza Is Nothing Then
                karta_sarza = New tKartaStavSarza(uow)
                lOrginalOID.PridelVlastnikaZaznamu(karta_sarza)
                karta_sarza.WriteLog = False
                karta_sarza.Sarza = sarza
                karta_sarza.Karta = importHelper.Karta
                karta_sarza.Stav00 = vfpStccmat.pocstav

            Else
                karta_sarza.Stav00 = vfpStccmat.pocstav
            End If


            ' A Date compared with Nothing tests for the default value. A batch that already has
            ' an expiry keeps it, and only unset ones are computed.
            If karta_sarza.Exspiracia <> Nothing Then
            Else

                If Not karta_sarza.Karta Is Nothing AndAlso Not karta_sarza.Karta.Katalog Is Nothing Then
                    ' Expiry is the row date plus Trvanlivost days, e.g. plus 30 for a Trvanlivost
                    ' of 30. When Trvanlivost is zero it is the row date plus one year. Without a
                    ' catalog entry it stays unset.
                    If karta_sarza.Karta.Katalog.Trvanlivost = 0 Then
                        karta_sarza.Exspiracia = exspiracia.AddYears(1)
                    Else
                        karta_sarza.Exspiracia = exspiracia.AddDays(Convert.ToInt32(karta_sarza.Karta.Katalog.Trvanlivost))
                    End If
                End If

            End If

        End If


        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Imports one item group. Its key comes from an existing group with the same Skupina, else
    ''' from lOrginalOID, else a new Guid. The descriptive fields are then rewritten on every
    ''' import.
    ''' </summary>
    Private Sub ImportKartaSkupina(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim lCis_ms = DajVfpDbf(Of Cis_Ms)(row)
        Dim skupina = lCis_ms.matskup
        Dim oidSkupiny As Guid
        Dim kartaSkupina As tKartaSkupina = uow.FindObject(Of tKartaSkupina)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"Upper({NameOf(tKartaSkupina.Skupina)}) = ?", skupina))
        If kartaSkupina Is Nothing Then
            oidSkupiny = Guid.NewGuid
        Else
            oidSkupiny = kartaSkupina.Oid
        End If

        If kartaSkupina Is Nothing Then
            ' A fresh Guid is only a proposal. GetOidOrginal is handed it along with the group
            ' code, and GetObjectByKey then looks up whatever oidSkupiny holds afterwards.
            Dim bolOriginal As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.MATSKUP, skupina, oidSkupiny, True)
            kartaSkupina = lOrginalOID.GetObjectByKey(Of tKartaSkupina)(uow, oidSkupiny)
        End If

        If kartaSkupina Is Nothing Then
            kartaSkupina = New tKartaSkupina(uow)
            lOrginalOID.PridelVlastnikaZaznamu(kartaSkupina)
            ' A new group takes the resolved oid, so repeated imports of the same code can resolve
            ' to the same key.
            kartaSkupina.Oid = oidSkupiny
            kartaSkupina.Skupina = skupina
        End If

        kartaSkupina.WriteLog = False
        kartaSkupina.Nazov = lCis_ms.popis
        Me.zapisLogovyRiadok("*")
        InfoText = "Nová skupina: " & skupina
        Me.zapisLogovyRiadok(InfoText)


        ' An empty hs_ms leaves the current HS in place. The accounts and VAT rate below are
        ' always overwritten.
        If Not String.IsNullOrEmpty(lCis_ms.hs_ms) Then kartaSkupina.HS = Me.DajObjekt(Of CostCenter)(NameOf(CostCenter.Cislo), lCis_ms.hs_ms, uow, True)

        kartaSkupina.UcetTrzieb = Me.GetAnalytika(uow, lCis_ms.ucet6)
        kartaSkupina.UcetNakladovy = Me.GetAnalytika(uow, lCis_ms.ucet5)
        kartaSkupina.UcetObstarania = Me.GetAnalytika(uow, lCis_ms.uceto)
        kartaSkupina.UcetSkladovy = Me.GetAnalytika(uow, lCis_ms.ucett)
        kartaSkupina.DphSadzba = Me.DajObjekt(Of VatRate)(NameOf(VatRate.Percento), lCis_ms.dph, uow, True)
        ' With the Baz flag, j_popis1 holds the warehouse order instead of the first translated
        ' name.
        If Me.oAplikaciaData.SpolocneAppData.Baz Then
            kartaSkupina.PoradieSkladov = lCis_ms.j_popis1
        Else
            kartaSkupina.JazykNazov1 = lCis_ms.j_popis1
        End If

        kartaSkupina.JazykNazov2 = lCis_ms.j_popis2
        kartaSkupina.JazykNazov3 = lCis_ms.j_popis3
        kartaSkupina.JazykNazov4 = lCis_ms.j_popis4

        ' WebObchod is only ever switched on here, never back off.
        If lCis_ms.el_obchod > 0 Then

            kartaSkupina.WebObchod = True

        End If

        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Imports one unit of measure unless the AZ_prvotny_import_fakt flag is set. The lookup
    ''' follows the same code, original-oid, new-object order as item groups. Units with a secondary
    ''' unit are also queued in OdlozeneMj01.
    ''' </summary>
    Private Sub ImportMJ(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim lCis_mj = DajVfpDbf(Of Cis_Mj)(row)

        If Me.oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt Then Exit Sub

        Dim oidMJ As Guid
        Dim mj As tMJ = uow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"Upper({NameOf(tMJ.Kod)}) = ?", lCis_mj.mj))
        If mj Is Nothing Then
            oidMJ = Guid.NewGuid
        Else
            oidMJ = mj.Oid
        End If

        Dim mjp As Cis_mjPom

        If mj Is Nothing Then
            Dim bolOriginal As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.MERJED, lCis_mj.mj, oidMJ, True)
            mj = lOrginalOID.GetObjectByKey(Of tMJ)(uow, oidMJ)
        End If

        ' Code, name and divisibility are set only when the unit is created. Existing units get
        ' only the coefficient updates below.
        If mj Is Nothing Then
            mj = New tMJ(uow)
            lOrginalOID.PridelVlastnikaZaznamu(mj)
            mj.Oid = oidMJ
            mj.WriteLog = False

            mj.Kod = lCis_mj.mj
            mj.Nazov = lCis_mj.popis
            mj.KoeficientPreTlacStitkov = lCis_mj.koeficient
            mj.Nedelitelna = lCis_mj.nedelitel
            Me.zapisLogovyRiadok("*")
            InfoText = "Nová MJ: " & lCis_mj.mj
            Me.zapisLogovyRiadok(InfoText)

        End If

        ' Skipped when koeficient holds its type's default, so a zero-like value never overwrites
        ' an existing coefficient.
        If Not lCis_mj.koeficient = Nothing Then mj.KoeficientPreTlacStitkov = lCis_mj.koeficient

        ' Both citatel and menovatel must be non-zero, which keeps the division below safe. A
        ' secondary unit then forces the label coefficient to 1, replacing the value set just
        ' above.
        If lCis_mj.mj01.IsNotEmpty And lCis_mj.citatel <> 0 And lCis_mj.menovatel <> 0 Then
            mj.KoeficientPreTlacStitkov = 1
            ' The key joins the two unit codes, e.g. "KS" and "BAL" give "KSBAL". Only the first
            ' row per key is queued.
            If Not OdlozeneMj01.ContainsKey(lCis_mj.mj & lCis_mj.mj01) Then
                mjp = New Cis_mjPom()
                mjp.PrepoctovaMJ = lCis_mj.mj_a
                ' The label count is menovatel divided by citatel, passed to Round2 with 3. For
                ' example menovatel 12 and citatel 1 give 12.
                mjp.PocetJednPreTlacStitkov = Matematicke.Round2(lCis_mj.menovatel / lCis_mj.citatel, 3)
                mjp.MJpovodna = lCis_mj.mj
                mjp.MJ01povodna = lCis_mj.mj01

                OdlozeneMj01.Add(lCis_mj.mj & lCis_mj.mj01, mjp)
            End If

        End If
        uow.CommitChanges()

    End Sub

#End Region

End Class
