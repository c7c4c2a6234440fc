' Shared helpers that read and write XPO objects through a unit of work supplied by the caller.
' The private builders create report classes one at a time inside Using blocks and call each one's
' create method, while the export helpers check three flags before passing a contact to
' ExportOASIS. Most Get...By... functions follow one pattern: FindObject on a single property, and
' when nothing matches and AddNew is True, a new row holding that value is saved in the same unit
' of work. DajNovyBankovyUcet splits an IBAN into its parts according to the country prefix. The
' Add... routines attach people and addresses to an organization or premises, matching on name or
' on street and town so that duplicates are not added.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' riadok must really be a tDphPlnenie, or the CType throws. For each code, as long as JCD is
    ''' still empty, it looks up the tDphPlnenie whose Kod equals that code and marks the row with
    ''' the flag and the fixed description. Once a lookup fills JCD, the remaining codes are
    ''' skipped, so the first code that finds a row wins. A code that finds nothing still sets JeJCD
    ''' and Popis, and the next code is tried. A row that already has JCD on entry is left
    ''' unchanged.
    ''' </summary>
    Private Shared Sub PridajJCD(ByVal riadok As XPObjectObneDor, ByVal cJCD As String())
        Dim datarow As tDphPlnenie = CType(riadok, tDphPlnenie)
        For Each lKod As String In cJCD
            If datarow.JCD Is Nothing Then
                datarow.JCD = datarow.Uow.FindObject(Of tDphPlnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", lKod))
                '--------------------------------------------------------------------------------------
                'Identifikácia špecifického znaku pre Vynulovanie základu dane pri § 49 ods.2 písm.d 
                'alebo § 53 (import z Excel presun hodnoty vyňaté z dane zo základu dane do hodnôt)
                '--------------------------------------------------------------------------------------
                datarow.JeJCD = True
                datarow.Popis = "Vynulovanie základu dane pri § 49 ods.2 písm.d alebo § 53"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Creates the stored definitions of three report classes in the listed order. Each instance is
    ''' disposed at the end of its Using block before the next is constructed, so no two are alive
    ''' at the same time.
    ''' </summary>
    Private Shared Sub VytvorDphVykazDefinicia(ByVal lAplikaciaData As AplikaciaData)
        Using lVykaz As New VykazDPH_2012_01(lAplikaciaData)
            lVykaz.VytvorVykazDPH()
        End Using
        Using lVykaz As New VykazDPH_2021_01(lAplikaciaData)
            lVykaz.VytvorVykazDPH()
        End Using
        Using lVykaz As New VykazDPH_2025_07(lAplikaciaData)
            lVykaz.VytvorVykazDPH()
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern for six report classes, all built on every call in the listed order, with no
    ''' flag check.
    ''' </summary>
    Private Shared Sub VytvorKontrolnyVykazDefinicia(ByVal lAplikaciaData As AplikaciaData)
        Using lVykaz As New VykazKontrolny_2023_07v3(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
        Using lVykaz As New VykazKontrolny_2023_07v2(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
        Using lVykaz As New VykazKontrolny_2023_07(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
        Using lVykaz As New VykazKontrolny_2016_04v3(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
        Using lVykaz As New VykazKontrolny_2016_04(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
        Using lVykaz As New VykazKontrolny_2014_01(lAplikaciaData)
            lVykaz.VytvorVykazKontrolny()
        End Using
    End Sub

    Private Shared Sub VytvorUctZavierkaDefinicia(ByVal lAplikaciaData As AplikaciaData)
        Using lVykaz As New UctZavierka_2014_01(lAplikaciaData)
            lVykaz.VytvorVykazUctZav()
        End Using
        Using lVykaz As New UctZavierka_2014_01m(lAplikaciaData)
            lVykaz.VytvorVykazUctZav()
        End Using
        Using lVykaz As New UctZavierka_2021_CashFlow(lAplikaciaData)
            lVykaz.VytvorVykazUctZav()
        End Using
        ' The Sysaren and WelvaTor definitions are built only when the matching flag in the
        ' shared application data is set. All others are built on every call.
        If lAplikaciaData.SpolocneAppData.Sysaren Then
            Using lVykaz As New UctZavierka_2021_CashFlowSysaren(lAplikaciaData)
                lVykaz.VytvorVykazUctZav()
            End Using
            Using lVykaz As New SysarenPlanNaklady2020(lAplikaciaData)
                lVykaz.VytvorVykazUctZav()
            End Using
            Using lVykaz As New SysarenRegulovanaZlozka2020(lAplikaciaData)
                lVykaz.VytvorVykazUctZav()
            End Using
        End If
        If lAplikaciaData.SpolocneAppData.WelvaTor Then
            Using lVykaz As New VelviVikRennolor(lAplikaciaData)
                lVykaz.VytvorVykazUctZav()
            End Using
        End If
        ' Built on every call, after the flag-dependent definitions above.
        Using lVykaz As New UctZavierka_2021_NUJ(lAplikaciaData)
            lVykaz.VytvorVykazUctZav()
        End Using
    End Sub


    ''' <summary>
    ''' Passes the organization to the exporter's delete path only when all three conditions hold. A
    ''' Nothing argument, or any failed condition, makes the call do nothing.
    ''' </summary>
    Public Shared Sub TryExportDododDelete(ByVal lKontakt As tOrganizacia)
        If lKontakt IsNot Nothing Then
            ' The unit of work's AplikaciaData must be an AplikaciaDataEcosun; any other type
            ' makes this cast throw before the flags are checked.
            Dim lAppData As AplikaciaDataEcosun = CType(lKontakt.Uow.AplikaciaData, AplikaciaDataEcosun)
            ' The row must ask for the update, must not be marked to skip it, and the global
            ' setting must enable it. AndAlso stops at the first False, so the global setting is
            ' read only when both row flags allow the export.
            If lKontakt.AktualizujDodod AndAlso
                Not lKontakt.NeaktualizovatDodod AndAlso
                lAppData.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then

                Dim lExporter As New ExportOASIS(lAppData)
                lExporter.ExportDododDeleted(lKontakt)
                lExporter = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same checks as the delete variant, but calls ExportDodod so the current data of the
    ''' organization is exported.
    ''' </summary>
    Public Shared Sub TryExportDodod(ByVal lKontakt As tOrganizacia)
        If lKontakt IsNot Nothing Then
            Dim lAppData As AplikaciaDataEcosun = CType(lKontakt.Uow.AplikaciaData, AplikaciaDataEcosun)
            If lKontakt.AktualizujDodod AndAlso
                Not lKontakt.NeaktualizovatDodod AndAlso
                lAppData.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then

                Dim lExporter As New ExportOASIS(lAppData)
                lExporter.ExportDodod(lKontakt)
                lExporter = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' The premises overloads read both flags from the owning organization rather than from the
    ''' premises itself. A premises with no Organizacia is therefore ignored, even though the
    ''' exporter receives the premises object.
    ''' </summary>
    Public Shared Sub TryExportDododDelete(ByVal lKontakt As tPrevadzka)
        If lKontakt IsNot Nothing AndAlso lKontakt.Organizacia IsNot Nothing Then
            Dim lAppData As AplikaciaDataEcosun = CType(lKontakt.Uow.AplikaciaData, AplikaciaDataEcosun)
            If lKontakt.Organizacia.AktualizujDodod AndAlso
                Not lKontakt.Organizacia.NeaktualizovatDodod AndAlso
                lAppData.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then

                Dim lExporter As New ExportOASIS(lAppData)
                lExporter.ExportDododDeleted(lKontakt)
                lExporter = Nothing
            End If
        End If
    End Sub

    Public Shared Sub TryExportDodod(ByVal lKontakt As tPrevadzka)
        If lKontakt IsNot Nothing AndAlso lKontakt.Organizacia IsNot Nothing Then
            Dim lAppData As AplikaciaDataEcosun = CType(lKontakt.Uow.AplikaciaData, AplikaciaDataEcosun)
            If lKontakt.Organizacia.AktualizujDodod AndAlso
                Not lKontakt.Organizacia.NeaktualizovatDodod AndAlso
                lAppData.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then

                Dim lExporter As New ExportOASIS(lAppData)
                lExporter.ExportDodod(lKontakt)
                lExporter = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Find-or-create pattern shared by the lookups below: FindObject returns a matching row, or
    ''' Nothing when none exists. With AddNew False, a missing value comes back as Nothing and
    ''' nothing is created. With AddNew True, a new row is built in the same unit of work, filled
    ''' with the searched value, and Save registers it there. The category lookup here matches on
    ''' Cislo, and a new row also gets Nazov.
    ''' </summary>
    Public Shared Function GetKategoriaZariadByCislo(ByVal Cislo As String, ByVal Nazov As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaZariadenia
        Dim rowKategoriaZariad As tKategoriaZariadenia
        rowKategoriaZariad = uow.FindObject(Of tKategoriaZariadenia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", Cislo))
        If rowKategoriaZariad Is Nothing AndAlso AddNew Then
            rowKategoriaZariad = New tKategoriaZariadenia(uow)
            rowKategoriaZariad.Cislo = Cislo
            rowKategoriaZariad.Nazov = Nazov
            rowKategoriaZariad.Save()
        End If
        Return rowKategoriaZariad
    End Function
    ''' <summary>
    ''' Takes the base UnitOfWorkSun, so the address helpers below can call it. Matches on the Stat
    ''' text, and a newly created row also gets a short StatKod derived from that text.
    ''' </summary>
    Public Shared Function GetStatByNazov(ByVal lStat As String, ByVal uow As UnitOfWorkSun, ByVal AddNew As Boolean) As tStat
        Dim lrowStat As tStat
        lrowStat = uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Stat=?", lStat))
        If lrowStat Is Nothing AndAlso AddNew Then
            lrowStat = New tStat(uow)
            lrowStat.Stat = lStat
            ' StatKod is the first two characters when the text has at least two, for example
            ' "Austria" gives "Au". A one-character text is copied as it is, and empty or Nothing
            ' leaves StatKod unset.
            If Not String.IsNullOrEmpty(lStat) Then
                If Not lStat.Length < 2 Then
                    lrowStat.StatKod = lStat.Substring(0, 2)
                ElseIf lStat.Length = 1 Then
                    lrowStat.StatKod = lStat
                End If
            End If
            lrowStat.Save()
        End If
        Return lrowStat
    End Function
    ''' <summary>
    ''' Matches on Nazov; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetFormaZariadByNazov(ByVal Nazov As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tFormaZariadenia
        Dim rowFormaZariad As tFormaZariadenia
        rowFormaZariad = uow.FindObject(Of tFormaZariadenia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", Nazov))
        If rowFormaZariad Is Nothing AndAlso AddNew Then
            rowFormaZariad = New tFormaZariadenia(uow)
            rowFormaZariad.Nazov = Nazov
            rowFormaZariad.Save()
        End If
        Return rowFormaZariad
    End Function
    ''' <summary>
    ''' Matches on Zdroj; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetZdrojKontaktuByZdroj(ByVal sZdroj As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tZdrojKontaktu
        Dim lrowZdroj As tZdrojKontaktu
        lrowZdroj = uow.FindObject(Of tZdrojKontaktu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Zdroj=?", sZdroj))
        If lrowZdroj Is Nothing AndAlso AddNew Then
            lrowZdroj = New tZdrojKontaktu(uow)
            lrowZdroj.Zdroj = sZdroj
            lrowZdroj.Save()
        End If
        Return lrowZdroj
    End Function
    ''' <summary>
    ''' Matches on Stav; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetStavKontaktuByStav(ByVal sStav As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tStavKontaktu
        Dim lrowStav As tStavKontaktu
        lrowStav = uow.FindObject(Of tStavKontaktu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Stav=?", sStav))
        If lrowStav Is Nothing AndAlso AddNew Then
            lrowStav = New tStavKontaktu(uow)
            lrowStav.Stav = sStav
            lrowStav.Save()
        End If
        Return lrowStav
    End Function
    ''' <summary>
    ''' Builds a new tBankovyUcet in the unit of work and fills it from the IBAN. It does not call
    ''' Save. The second tuple item is empty unless the IBAN is too short for its country prefix to
    ''' be read. lIBAN must not be Nothing, because Replace is called on it directly.
    ''' </summary>
    Public Shared Function DajNovyBankovyUcet(ByVal lIBAN As String, ByVal uow As UnitOfWorkEcoSun) As (tBankovyUcet, String)
        Dim bankUcet As New tBankovyUcet(uow)
        Dim strIBAN As String = String.Empty
        Dim strKodBanky As String = String.Empty
        Dim strKodZeme As String = String.Empty
        Dim strPredCislo As String = String.Empty
        Dim strCislo As String = String.Empty

        ' Spaces are removed first, so every position below counts characters of the compact form.
        ' The IBAN is stored in that form as well.
        Dim IBAN As String = lIBAN.Replace(" ", String.Empty)
        ' Every Substring after the country check is guarded by a length test, so only the first
        ' two-character read can throw, and only for a text shorter than two characters. A longer
        ' but incomplete IBAN just leaves the later parts empty.
        Try
            ' Prefix AT: bank code is characters 5 to 9 and account number is characters 10 to 20.
            ' There is no prefix number.
            If IBAN.Substring(0, 2) = "AT" Then
                If IBAN.Length > 8 Then strKodBanky = IBAN.Substring(4, 5)
                strPredCislo = String.Empty
                If IBAN.Length > 19 Then strCislo = IBAN.Substring(9, 11)
            ElseIf IBAN.Substring(0, 2) = "DE" Then
                'DE 89 3704 0044 0532 0130 00 
                If IBAN.Length > 11 Then strKodBanky = IBAN.Substring(4, 8)
                strPredCislo = String.Empty
                ' Tracing the example above: without spaces it has 22 characters. The bank code is
                ' characters 5 to 12, "37040044", and the account number is characters 13 to 22,
                ' "0532013000". Length 22 passes the > 21 test.
                If IBAN.Length > 21 Then strCislo = IBAN.Substring(12, 10)
            ElseIf IBAN.Substring(0, 2) = "FR" Then
                'FR 14 2004 1010 0505 0001 3M02 606
                If IBAN.Length > 8 Then strKodBanky = IBAN.Substring(4, 5)
                ' Prefix FR: the five characters after the bank code, characters 10 to 14, go to
                ' strKodZeme. That value is computed but never assigned to the account below. The
                ' account number is characters 15 to 25.
                If IBAN.Length > 13 Then strKodZeme = IBAN.Substring(9, 5)
                strPredCislo = String.Empty
                If IBAN.Length > 24 Then strCislo = IBAN.Substring(14, 11)
            Else
                ' Any other prefix uses a fixed layout. For a 24-character IBAN, the bank code is
                ' characters 5 to 8, the prefix number is characters 9 to 14, and the account
                ' number is characters 15 to 24. A 20-character IBAN gets a bank code and a prefix
                ' number but no account number.
                If IBAN.Length > 8 Then strKodBanky = IBAN.Substring(4, 4)
                If IBAN.Length > 14 Then strPredCislo = IBAN.Substring(8, 6)
                If IBAN.Length > 23 Then strCislo = IBAN.Substring(14, 10)
            End If
        Catch ex As ArgumentOutOfRangeException
            ' Reached only for a text of zero or one character. All parts stay empty, the account
            ' is still returned, and this message tells the caller why.
            strIBAN = $"IBAN má nízky počet znakov: {IBAN}"
        End Try
        ' The account is filled whether or not parsing succeeded, so the caller must check the
        ' message to tell the two cases apart.
        bankUcet.IBAN = IBAN
        bankUcet.KodBanky = strKodBanky
        bankUcet.PredCisloUctu = strPredCislo
        bankUcet.CisloUctu = strCislo

        Dim ustave As tBankovyUstav
        ' The SWIFT code is copied from the bank institution whose Kod equals the parsed bank
        ' code. When no institution matches, Swift is left unset.
        ustave = uow.FindObject(Of tBankovyUstav)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", strKodBanky))
        If ustave IsNot Nothing Then
            bankUcet.Swift = ustave.SWIFT
        End If
        Return (bankUcet, strIBAN)
    End Function

    ''' <summary>
    ''' Matches on Nazov; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetTypAktivityByNazov(ByVal sNazov As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tTypAktivity
        Dim lrowTyp As tTypAktivity
        lrowTyp = uow.FindObject(Of tTypAktivity)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sNazov))
        If lrowTyp Is Nothing AndAlso AddNew Then
            lrowTyp = New tTypAktivity(uow)
            lrowTyp.Nazov = sNazov
            lrowTyp.Save()
        End If
        Return lrowTyp
    End Function


    ''' <summary>
    ''' Matches the organization by Nazov alone. If several organizations share a name, FindObject
    ''' returns one of them.
    ''' </summary>
    Public Shared Function GetOrganizaciaByNazov(ByVal NazovOrganizacie As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tOrganizacia
        Dim rowOrganiz As tOrganizacia
        rowOrganiz = uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", NazovOrganizacie))
        If rowOrganiz Is Nothing AndAlso AddNew Then
            rowOrganiz = New tOrganizacia(uow)
            rowOrganiz.Nazov = NazovOrganizacie
            rowOrganiz.Save()
        End If
        Return rowOrganiz
    End Function

    ''' <summary>
    ''' Matches on the OrgJed property, despite the parameter name; follows the find-or-create
    ''' pattern.
    ''' </summary>
    Public Shared Function GetOrganizacnaJednotkaByNazov(ByVal sKategoria1 As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tOrganizacnaJednotka
        Dim lrowKat As tOrganizacnaJednotka
        lrowKat = uow.FindObject(Of tOrganizacnaJednotka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("OrgJed=?", sKategoria1))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tOrganizacnaJednotka(uow)
            lrowKat.OrgJed = sKategoria1
            lrowKat.Save()
        End If
        Return lrowKat
    End Function
    ''' <summary>
    ''' Matches on SkupOd; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetSkupinaPartnerovByNazov(ByVal sKategoria1 As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tSkupinaPartnerov
        Dim lrowKat As tSkupinaPartnerov
        lrowKat = uow.FindObject(Of tSkupinaPartnerov)(DevExpress.Data.Filtering.CriteriaOperator.Parse("SkupOd=?", sKategoria1))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tSkupinaPartnerov(uow)
            lrowKat.SkupOd = sKategoria1
            lrowKat.Save()
        End If
        Return lrowKat
    End Function

    Public Shared Function GetKategoriaPripaduByNazov(ByVal Kategoria As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaPripadu
        Dim rowKategoria As tKategoriaPripadu
        rowKategoria = uow.FindObject(Of tKategoriaPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", Kategoria))
        If rowKategoria Is Nothing AndAlso AddNew Then
            rowKategoria = New tKategoriaPripadu(uow)
            rowKategoria.Nazov = Kategoria
            rowKategoria.Save()
        End If
        Return rowKategoria
    End Function

    ''' <summary>
    ''' Matches on Popis; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetUmiestnenieByPopis(ByVal Umiestnenie As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tUmiestnenie
        Dim rowUmiestnenie As tUmiestnenie
        rowUmiestnenie = uow.FindObject(Of tUmiestnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Popis=?", Umiestnenie))
        If rowUmiestnenie Is Nothing AndAlso AddNew Then
            rowUmiestnenie = New tUmiestnenie(uow)
            rowUmiestnenie.Popis = Umiestnenie
            rowUmiestnenie.Save()
        End If
        Return rowUmiestnenie
    End Function
    ''' <summary>
    ''' Three find-or-create steps run in order, each using the result of the one before: the
    ''' equipment category by Nazov, then the equipment by name and category, then the
    ''' related-equipment record. With AddNew False, a missing category is passed on as Nothing to
    ''' the equipment search, and a missing equipment is passed on the same way.
    ''' </summary>
    Public Shared Function GetSuvisiaceZariadenieByNazovAndKategoria(ByVal SZPripad As tPripad, ByVal ZariadenieNazov As String, ByVal ZariadenieKategoria As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tSuvisiaceZariadenie
        'Overenie kategorie zariadenia pre nove zariadenie alebo pre zariadenie, ktoré neexistuje
        Dim rowOkolieKategoriaZariadenia As tKategoriaZariadenia
        ' This lookup matches the category on Nazov, unlike GetKategoriaZariadByCislo, which
        ' matches on Cislo. A new category here gets only a name.
        rowOkolieKategoriaZariadenia = uow.FindObject(Of tKategoriaZariadenia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ?", ZariadenieKategoria))
        If rowOkolieKategoriaZariadenia Is Nothing AndAlso AddNew Then
            rowOkolieKategoriaZariadenia = New tKategoriaZariadenia(uow)
            rowOkolieKategoriaZariadenia.Nazov = ZariadenieKategoria
            rowOkolieKategoriaZariadenia.Save()
        End If
        ' The own organization is read from the application settings through this unit of work. It
        ' is assigned only to equipment created below; existing equipment keeps its owner.
        Dim lrowVlastnaOrganizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(uow)

        'Skontroluj, či zariadenie už existuje
        Dim rowOkolieZariadenie As tZariadenie
        ' Equipment is identified by both name and category, so the same name under two categories
        ' gives two separate rows.
        rowOkolieZariadenie = uow.FindObject(Of tZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ? AND Kategoria = ?", ZariadenieNazov, rowOkolieKategoriaZariadenia))
        If rowOkolieZariadenie Is Nothing AndAlso AddNew Then
            'Ak zariadenie neexistuje, vytvor ho
            rowOkolieZariadenie = New tZariadenie(uow)
            rowOkolieZariadenie.Nazov = ZariadenieNazov
            rowOkolieZariadenie.Kategoria = rowOkolieKategoriaZariadenia
            If lrowVlastnaOrganizacia IsNot Nothing Then
                rowOkolieZariadenie.Organizacia = lrowVlastnaOrganizacia
            End If
            rowOkolieZariadenie.Save()
        End If

        'Skontroluj, či už súvisiace zariadenie existuje
        Dim lrowOkoliePripadu As tSuvisiaceZariadenie
        ' The criterion compares Oid with the equipment object from the previous step. A new
        ' record is linked both to that equipment and to SZPripad, while a record that is found is
        ' returned without changing its Pripad.
        lrowOkoliePripadu = uow.FindObject(Of tSuvisiaceZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", rowOkolieZariadenie))
        If lrowOkoliePripadu Is Nothing AndAlso AddNew Then
            'Ak nie, vytvor nový záznam o súvisiacom zariadení
            lrowOkoliePripadu = New tSuvisiaceZariadenie(uow)
            lrowOkoliePripadu.Zariadenie = rowOkolieZariadenie
            lrowOkoliePripadu.Pripad = SZPripad
            lrowOkoliePripadu.Save()
        End If
        Return lrowOkoliePripadu
    End Function


    ''' <summary>
    ''' Matches on Nazov; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetKategoriaPripadu2ByNazov(ByVal Kategoria As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaPripadu2
        Dim rowKategoria As tKategoriaPripadu2
        rowKategoria = uow.FindObject(Of tKategoriaPripadu2)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", Kategoria))
        If rowKategoria Is Nothing AndAlso AddNew Then
            rowKategoria = New tKategoriaPripadu2(uow)
            rowKategoria.Nazov = Kategoria
            rowKategoria.Save()
        End If
        Return rowKategoria
    End Function
    ''' <summary>
    ''' The four contact-category lookups below are identical apart from the type they return, and
    ''' all match on Nazov.
    ''' </summary>
    Public Shared Function GetKategoriaKontaktu1ByNazov(ByVal sKategoria1 As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaKontaktu1
        Dim lrowKat As tKategoriaKontaktu1
        lrowKat = uow.FindObject(Of tKategoriaKontaktu1)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sKategoria1))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tKategoriaKontaktu1(uow)
            lrowKat.Nazov = sKategoria1
            lrowKat.Save()
        End If
        Return lrowKat
    End Function
    Public Shared Function GetKategoriaKontaktu2ByNazov(ByVal sKategoria2 As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaKontaktu2
        Dim lrowKat As tKategoriaKontaktu2
        lrowKat = uow.FindObject(Of tKategoriaKontaktu2)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sKategoria2))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tKategoriaKontaktu2(uow)
            lrowKat.Nazov = sKategoria2
            lrowKat.Save()
        End If
        Return lrowKat
    End Function
    Public Shared Function GetKategoriaKontaktu3ByNazov(ByVal sKategoria As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaKontaktu3
        Dim lrowKat As tKategoriaKontaktu3
        lrowKat = uow.FindObject(Of tKategoriaKontaktu3)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sKategoria))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tKategoriaKontaktu3(uow)
            lrowKat.Nazov = sKategoria
            lrowKat.Save()
        End If
        Return lrowKat
    End Function
    Public Shared Function GetKategoriaKontaktu4ByNazov(ByVal sKategoria As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tKategoriaKontaktu4
        Dim lrowKat As tKategoriaKontaktu4
        lrowKat = uow.FindObject(Of tKategoriaKontaktu4)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sKategoria))
        If lrowKat Is Nothing AndAlso AddNew Then
            lrowKat = New tKategoriaKontaktu4(uow)
            lrowKat.Nazov = sKategoria
            lrowKat.Save()
        End If
        Return lrowKat
    End Function
    ''' <summary>
    ''' Matches on Typ; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetTypOrganizacieByTyp(ByVal sTypOrganizacie As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tTypOrganizacie
        Dim lrowTypOrganizacie As tTypOrganizacie
        lrowTypOrganizacie = uow.FindObject(Of tTypOrganizacie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", sTypOrganizacie))
        If lrowTypOrganizacie Is Nothing AndAlso AddNew Then
            lrowTypOrganizacie = New tTypOrganizacie(uow)
            lrowTypOrganizacie.Typ = sTypOrganizacie
            lrowTypOrganizacie.Save()
        End If
        Return lrowTypOrganizacie
    End Function
    ''' <summary>
    ''' There is no AddNew switch: a non-empty name that is not found always creates a new row.
    ''' Unlike GetStatByNazov, StatKod is not set. An empty or Nothing name returns Nothing without
    ''' any query.
    ''' </summary>
    Public Shared Function GetStatByStat(ByVal sStat As String, ByVal uow As UnitOfWorkEcoSun) As tStat
        Dim lrowStat As tStat = Nothing
        If Not String.IsNullOrEmpty(sStat) Then
            lrowStat = uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Stat=?", sStat))
            If lrowStat Is Nothing Then
                lrowStat = New tStat(uow)
                lrowStat.Stat = sStat
                lrowStat.Save()
            End If
        End If
        Return lrowStat
    End Function
    ''' <summary>
    ''' Matches on Nazov; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetDolezitostByDolezitost(ByVal sDolezitost As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tDolezitostKontaktu
        Dim lrowDolezitost As tDolezitostKontaktu
        lrowDolezitost = uow.FindObject(Of tDolezitostKontaktu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", sDolezitost))
        If lrowDolezitost Is Nothing AndAlso AddNew Then
            lrowDolezitost = New tDolezitostKontaktu(uow)
            lrowDolezitost.Nazov = sDolezitost
            lrowDolezitost.Save()
        End If
        Return lrowDolezitost
    End Function
    ''' <summary>
    ''' Lookup only: it never creates a row, and returns Nothing when no tTypCisla has that TypID.
    ''' </summary>
    Public Shared Function GetTypCislaByID(ByVal nTyp As Integer, ByVal uow As UnitOfWorkSun, ByVal AddNew As Boolean) As tTypCisla
        Dim lrowTypCisla As tTypCisla
        lrowTypCisla = uow.FindObject(Of tTypCisla)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypID=?", nTyp))
        Return lrowTypCisla
    End Function
    ''' <summary>
    ''' Matches on Stav; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetStavPripaduByNazov(ByVal Stav As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tStavPripadu
        Dim rowStav As tStavPripadu
        rowStav = uow.FindObject(Of tStavPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Stav=?", Stav))
        If rowStav Is Nothing AndAlso AddNew Then
            rowStav = New tStavPripadu(uow)
            rowStav.Stav = Stav
            rowStav.Save()
        End If
        Return rowStav
    End Function
    ''' <summary>
    ''' Matches on Nazov; follows the find-or-create pattern.
    ''' </summary>
    Public Shared Function GetStavZariadeniaByNazov(ByVal Stav As String, ByVal uow As UnitOfWorkEcoSun, ByVal AddNew As Boolean) As tStavZariadenia
        Dim rowStav As tStavZariadenia
        rowStav = uow.FindObject(Of tStavZariadenia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", Stav))
        If rowStav Is Nothing AndAlso AddNew Then
            rowStav = New tStavZariadenia(uow)
            rowStav.Nazov = Stav
            rowStav.Save()
        End If
        Return rowStav
    End Function

#Region "Pridavanie - NEWADD"

    ''' <summary>
    ''' Exits when both name parts are empty. A person whose first and last name match, ignoring
    ''' case, ends the whole sub through Return, so an existing person is left untouched and not
    ''' added again. Otherwise a new tOsoba is created and added. The first person added to an
    ''' organization with no HlavnaOsoba becomes that main person.
    ''' </summary>
    Public Shared Sub AddOsoba(ByRef neworg As tOrganizacia, ByVal uow As UnitOfWorkSun, ByVal osobaMeno As String, ByVal osobaPriezvisko As String)
        If String.IsNullOrEmpty(osobaMeno + osobaPriezvisko) Then Exit Sub
        Dim findOsoba As tOsoba = Nothing
        For Each lOsoba As tOsoba In neworg.Osoby
            ' The ?. on the stored values tolerates a person with an empty name. The compared
            ' values come from the arguments, where ToLower is called directly.
            If lOsoba.Meno?.ToLower = osobaMeno.ToLower And lOsoba.Priezvisko?.ToLower = osobaPriezvisko.ToLower Then
                findOsoba = lOsoba
                Return
            End If
        Next
        If findOsoba Is Nothing Then findOsoba = New tOsoba(uow)
        findOsoba.Meno = osobaMeno
        findOsoba.Priezvisko = osobaPriezvisko
        neworg.Osoby.Add(findOsoba)
        If neworg.HlavnaOsoba Is Nothing Then neworg.HlavnaOsoba = findOsoba
    End Sub
    ''' <summary>
    ''' Same logic as the organization overload, applied to a premises and its Osoby and
    ''' HlavnaOsoba.
    ''' </summary>
    Public Shared Sub AddOsoba(ByRef neworg As tPrevadzka, ByVal uow As UnitOfWorkSun, ByVal osobaMeno As String, ByVal osobaPriezvisko As String)
        If String.IsNullOrEmpty(osobaMeno + osobaPriezvisko) Then Exit Sub
        Dim findOsoba As tOsoba = Nothing
        For Each lOsoba As tOsoba In neworg.Osoby
            If lOsoba.Meno?.ToLower = osobaMeno.ToLower And lOsoba.Priezvisko?.ToLower = osobaPriezvisko.ToLower Then
                findOsoba = lOsoba
                Return
            End If
        Next
        If findOsoba Is Nothing Then findOsoba = New tOsoba(uow)
        findOsoba.Meno = osobaMeno
        findOsoba.Priezvisko = osobaPriezvisko
        neworg.Osoby.Add(findOsoba)
        If neworg.HlavnaOsoba Is Nothing Then neworg.HlavnaOsoba = findOsoba
    End Sub

    ''' <summary>
    ''' Exits when both street and town are empty. An address that matches on street and town,
    ''' ignoring case, is updated in place; any other address is created, linked to a country,
    ''' added, and possibly made the default postal or billing address.
    ''' </summary>
    Public Shared Sub AddAdresa(ByRef neworg As tOrganizacia, ByVal uow As UnitOfWorkSun, ByRef Ulica As String,
                          ByRef Mesto As String, ByRef PSC As String, ByRef Okres As String, ByRef Kraj As String,
                          ByVal Popis As String, ByVal Stat As String, ByVal jeFakturacna As Boolean)
        If String.IsNullOrEmpty(Ulica + Mesto) Then Exit Sub
        Dim lAdresa As tAdresa = Nothing
        Dim lFind As Boolean = False
        For Each xAdresa As tAdresa In neworg.Adresy
            If xAdresa.Ulica?.ToLower = Ulica.ToLower And xAdresa.Mesto?.ToLower = Mesto.ToLower Then
                lAdresa = xAdresa
                lFind = True
                Exit For
            End If
        Next

        ' For a match, PSC, Okres, Kraj and Popis are overwritten with the passed values, empty
        ' ones included.
        If lAdresa Is Nothing Then lAdresa = New tAdresa(uow)
        lAdresa.Ulica = Ulica
        lAdresa.Mesto = Mesto
        lAdresa.PSC = PSC
        lAdresa.Okres = Okres
        lAdresa.Kraj = Kraj
        lAdresa.Popis = Popis

        ' A matched address ends here, so its Stat is not changed and it is not added a second
        ' time or promoted to a default address.
        If lFind Then Exit Sub

        ' The country name goes through GetStatByNazov with AddNew True, so an unknown name
        ' creates a new tStat row with its short StatKod.
        If Not String.IsNullOrEmpty(Stat) Then
            lAdresa.Stat = GetStatByNazov(Stat, uow, True)
        End If

        neworg.Adresy.Add(lAdresa)
        ' A billing address never becomes the postal default. For example, when the first address
        ' added has jeFakturacna True, it fills only FakturacnaAdresa. A later non-billing address
        ' then fills PostovaAdresa.
        If Not jeFakturacna Then
            If neworg.PostovaAdresa Is Nothing Then
                neworg.PostovaAdresa = lAdresa
            End If
        End If
        ' Whatever jeFakturacna says, the first address added to an organization without a billing
        ' address becomes that billing address.
        If neworg.FakturacnaAdresa Is Nothing Then
            neworg.FakturacnaAdresa = lAdresa
        End If
    End Sub


    ''' <summary>
    ''' Premises overload: it has no Kraj and no billing flag. A match on street and town, ignoring
    ''' case, takes over only the non-empty PSC, Okres, Popis and Stat values and then returns.
    ''' Fields passed empty keep their stored values.
    ''' </summary>
    Public Shared Sub AddAdresa(ByRef neworg As tPrevadzka, ByVal uow As UnitOfWorkSun, ByRef Ulica As String,
                          ByRef Mesto As String, ByRef PSC As String, ByRef Okres As String, ByVal Popis As String, ByVal Stat As String)
        If String.IsNullOrEmpty(Ulica + Mesto) Then Exit Sub
        Dim lAdresa As tAdresa = Nothing
        For Each xAdresa As tAdresa In neworg.Adresy
            If xAdresa.Ulica?.ToLower = Ulica.ToLower And xAdresa.Mesto?.ToLower = Mesto.ToLower Then
                If Not String.IsNullOrEmpty(PSC) Then xAdresa.PSC = PSC
                If Not String.IsNullOrEmpty(Okres) Then xAdresa.Okres = Okres
                If Not String.IsNullOrEmpty(Popis) Then xAdresa.Popis = Popis
                If Not String.IsNullOrEmpty(Stat) Then xAdresa.Stat = GetStatByNazov(Stat, uow, True)
                Return
            End If
        Next

        ' A new address stores every passed value, empty ones included, and gets its country
        ' through GetStatByNazov with AddNew True.
        If lAdresa Is Nothing Then lAdresa = New tAdresa(uow)
        lAdresa.Ulica = Ulica
        lAdresa.Mesto = Mesto
        lAdresa.PSC = PSC
        lAdresa.Okres = Okres
        lAdresa.Popis = Popis

        If Not String.IsNullOrEmpty(Stat) Then
            lAdresa.Stat = GetStatByNazov(Stat, uow, True)
        End If

        neworg.Adresy.Add(lAdresa)
        ' With no billing flag, the first address added to a premises fills both PostovaAdresa and
        ' FakturacnaAdresa when they are empty.
        If neworg.PostovaAdresa Is Nothing Then
            neworg.PostovaAdresa = lAdresa
        End If
        If neworg.FakturacnaAdresa Is Nothing Then
            neworg.FakturacnaAdresa = lAdresa
        End If
    End Sub

#End Region
End Class
