' Builds the personnel part of the payroll import from the source tables mz11, mz24, mz24_pp and
' mz11_pp. Cards sharing a birth number are merged into one master record, while each card keeps
' its own entry in the Zamestnanci map. For each person, the method then writes yearly and monthly
' parameter records and a record for the state date. Next it collects employment-relationship rows
' into ZdrojPomerov and MesacnePomery, and turns them into relationship records that it stores in
' Pomery. Family and deduction preparation run last, once these maps are filled.
Imports System.Data

Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
    Partial Public Class ImportStepMzdy

#Region "Private Fields"

#End Region

#Region "Private Methods"

        Private Sub PripravPersonalistiku()

            Dim Zamestnanec = 0
            Dim RodneCisla As New HashSet(Of Integer)
            Dim Platne As New Dictionary(Of String, Zaznam)(StringComparer.Ordinal)
            ' The sort puts cards with no exit date first, then the latest start date, then the
            ' highest card ID. Because of this, the first card seen for a birth number is the one
            ' whose data fills the master record, and the other cards are only attached to it.
            Dim Karty = Riadky("mz11").OrderByDescending(Function(r) Me.D(r, "VYSTUP") = DateTime.MinValue).ThenByDescending(Function(r) Me.D(r, "NASTUP")).ThenByDescending(Function(r) Me.N(r, "ID_MZ11")).ToList()

            For Each Pomer In Karty

                Dim IDMz = Me.I(Pomer, "ID_MZ11")
                Dim IDPersonalne = Me.I(Pomer, "OSCIS")
                Dim RodneCislo = Me.S(Pomer, "RODNECIS").Replace("/", "").Replace(" ", "")

                ' OrElse short-circuits, so the personal number is added to the set only after the
                ' first three checks pass. A card later rejected for an empty birth number has
                ' still used up its personal number. The row number in the warning is 1-based.
                If IDMz <= 0 OrElse IDPersonalne <= 0 OrElse Zamestnanci.ContainsKey(IDMz) OrElse Not RodneCisla.Add(IDPersonalne) OrElse RodneCislo.Length = 0 Then
                    Vrat.Varovania.Add("mz11: chýbajúca alebo duplicitná identita zamestnanca (aktívny riadok " & (Pomer.Table.Rows.IndexOf(Pomer) + 1).ToString(Globalization.CultureInfo.InvariantCulture) & ").")
                    Continue For
                End If

                Dim Kmen As Zaznam = Nothing

                ' A card whose birth number has already been seen is mapped to the existing master
                ' record, and none of its own fields are written. Only a differing, non-empty
                ' birth date is reported.
                If Platne.TryGetValue(RodneCislo, Kmen) Then

                    If Not Convert.IsDBNull(Kmen.Polia("DatumNarodenia")) AndAlso Me.D(Pomer, "DATNAR") <> DateTime.MinValue AndAlso CDate(Kmen.Polia("DatumNarodenia")) <> Me.D(Pomer, "DATNAR") Then
                        Vrat.Varovania.Add("mz11: karty s rovnakým rodným číslom majú rôzne dátumy narodenia.")
                    End If

                    Zamestnanci.Add(IDMz, Kmen)
                    Zamestnanec += 1

                Else

                    ' The record key uses the card ID of the first card kept for this birth
                    ' number. The normalized birth number, with slashes and spaces removed, is
                    ' what links later cards to it.
                    Kmen = Me.Pridaj(GetType(tPamKmen), "kmen:" & IDMz, Nothing)
                    Platne.Add(RodneCislo, Kmen)
                    Zamestnanci.Add(IDMz, Kmen)

                    Kmen.Polia("Organizacia") = Me.Ref(GetType(tOrganizacia), Konfiguracia.OrganizaciaOid)
                    Kmen.Polia("OSC") = IDPersonalne
                    Kmen.Polia("RodneCislo") = RodneCislo
                    Kmen.Polia("Meno") = Me.Hodnota(Pomer, "MENO", GetType(String))
                    Kmen.Polia("Priezvisko") = Me.Hodnota(Pomer, "PRIEZVISKO", GetType(String))
                    Kmen.Polia("RodnePriezvisko") = Me.Hodnota(Pomer, "ROD_MENO", GetType(String))
                    Kmen.Polia("DatumNarodenia") = Me.Hodnota(Pomer, "DATNAR", GetType(DateTime))
                    Kmen.Polia("DatumNastupu") = Me.Hodnota(Pomer, "NASTUP", GetType(DateTime))
                    Kmen.Polia("DatumVystupu") = Me.Hodnota(Pomer, "VYSTUP", GetType(DateTime))

                    ' Only the codes 1 and 2 are recognized, and any other value leaves the gender
                    ' NULL with a warning.
                    If Me.N(Pomer, "POHLAVIE") = 1 Then
                        Kmen.Polia("Pohlavie") = enumPohlavie.Muz
                    ElseIf Me.N(Pomer, "POHLAVIE") = 2 Then
                        Kmen.Polia("Pohlavie") = enumPohlavie.Zena
                    Else
                        Kmen.Polia("Pohlavie") = DBNull.Value
                        Vrat.Varovania.Add("mz11: neznáme označenie pohlavia; doplnené NULL.")
                    End If

                    ' An unset insurer in the configuration is reported as a mapping error for
                    ' every new master record, and the field is stored as NULL.
                    If Konfiguracia.SocialnaPoistovnaOid = Guid.Empty Then
                        Me.ChybaMapovania("SocialnaPoistovnaOid", "povinná poisťovňa zamestnávateľa")
                        Kmen.Polia("SocPoistovna") = DBNull.Value
                    Else
                        Kmen.Polia("SocPoistovna") = Me.Ref(GetType(tSocPoistovna), Konfiguracia.SocialnaPoistovnaOid)
                    End If

                    Dim MiestoNarodenia = Me.S(Pomer, "MIESTONAR")

                    If MiestoNarodenia <> "" Then Kmen.Polia("MiestoNarodenia") = Me.Hladaj(GetType(tObce), CriteriaOperator.Parse("NazovObce=?", MiestoNarodenia))

                    Dim Titul = Me.S(Pomer, "TITULPRED")

                    If Titul <> "" Then Kmen.Polia("Titul") = Me.Hladaj(GetType(tTitul), CriteriaOperator.Parse("Titul=?", Titul))

                    Titul = Me.S(Pomer, "TITULZA")

                    If Titul <> "" Then Kmen.Polia("TitulZa") = Me.Hladaj(GetType(tTitulZa), CriteriaOperator.Parse("TitulZa=?", Titul))

                    If Me.S(Pomer, "STATPRISL") <> "" Then Kmen.Polia("StatObcianstvo") = Me.Hladaj(GetType(tStat), CriteriaOperator.Parse("StatKod=?", Me.S(Pomer, "STATPRISL")))

                    Dim DomacaAdresa As Zaznam = Me.VytvorAdresu(Pomer, "", IDMz)
                    Kmen.Polia("DomacaAdresa") = Me.Ref(DomacaAdresa)
                    ' A separate postal address is created only when the postal municipality or
                    ' street is filled in. Otherwise both fields reference the same home address
                    ' record.
                    Dim PostovaAdresa As Zaznam = If(Me.S(Pomer, "OBEC_P") <> "" OrElse Me.S(Pomer, "ULICA_P") <> "", Me.VytvorAdresu(Pomer, "_P", IDMz), DomacaAdresa)
                    Kmen.Polia("PostovaAdresa") = Me.Ref(PostovaAdresa)

                    Me.Komunikacia(Kmen, IDMz, Me.S(Pomer, "TELBYD"), False)
                    Me.Komunikacia(Kmen, IDMz, Me.S(Pomer, "EMAIL"), True)

                    ' The year-start parameter record is keyed by card ID and configured year, and
                    ' it is valid from 1 January, month 1. The later state-date copy reads its
                    ' fields from the record under this same key.
                    Dim KmenParametre As Zaznam = Me.Pridaj(GetType(tKmenParametre), "kmenparam:" & IDMz & ":" & Konfiguracia.Rok, Nothing)
                    KmenParametre.Polia("Rodic") = Me.Ref(Kmen)
                    KmenParametre.Polia("PlatnostOd") = New DateTime(Konfiguracia.Rok, 1, 1)
                    KmenParametre.Polia("Rok") = Konfiguracia.Rok
                    KmenParametre.Polia("Mesiac") = 1

                    Dim RodinnyStav = Me.S(Pomer, "RODSTAV")

                    KmenParametre.Polia("RodinnyStav") = DBNull.Value

                    If RodinnyStav <> "" Then KmenParametre.Polia("RodinnyStav") = Me.Hladaj(GetType(tRodinnyStav), CriteriaOperator.Parse("RodinnyStavKod=?", RodinnyStav))

                    Kmen.Polia("KmenParametre") = Me.Ref(KmenParametre)

                    Dim Vzdelanie = Me.S(Pomer, "VZDELANIE")
                    Kmen.Polia("StatisNajvyssieVzdelanie") = DBNull.Value

                    ' Source education codes are translated through the configured map. An
                    ' unmapped code is reported and leaves the field NULL rather than being looked
                    ' up directly.
                    If Vzdelanie <> "" Then

                        Dim VzdelanieKod As String = Nothing

                        If Konfiguracia.Vzdelanie.TryGetValue(Vzdelanie, VzdelanieKod) Then
                            Kmen.Polia("StatisNajvyssieVzdelanie") = Me.Hladaj(GetType(tNajvyssieVzdelanieTR), CriteriaOperator.Parse("NajvyssieVzdelanieKod=?", VzdelanieKod))
                        Else
                            Me.ChybaMapovania("Vzdelanie", Vzdelanie)
                            Kmen.Polia("StatisNajvyssieVzdelanie") = DBNull.Value
                        End If

                    End If

                End If

            Next Pomer

            ' The count covers only cards attached to an existing master, not the first card of
            ' each person.
            If Zamestnanec > 0 Then Vrat.Varovania.Add("Karty s rovnakým rodným číslom boli spojené do jedného osobného kmeňa; samostatné pracovné pomery zostávajú zachované. Počet pripojených kariet: " & Zamestnanec.ToString(Globalization.CultureInfo.InvariantCulture) & ".")

            ' GroupBy keeps the sorted order of Karty, so the first row of each group is the
            ' preferred card chosen by the sort above.
            For Each ZamestnanecOid In Karty.Where(Function(r) Zamestnanci.ContainsKey(Me.I(r, "ID_MZ11"))).GroupBy(Function(r) Zamestnanci(Me.I(r, "ID_MZ11")).Oid)

                Dim PrvyPomer As DataRow = ZamestnanecOid.First()

                Me.KmenParametre(PrvyPomer, PrvyPomer, New DateTime(Konfiguracia.Rok, 1, 1))
                Dim ParametreZamestnancov = New HashSet(Of Integer)(ZamestnanecOid.Select(Function(r) Me.I(r, "ID_MZ11")))

                ' Health rows from all of the person's cards are grouped by payroll period in
                ' ordinal order. Within each month, the card with the lowest ID supplies the
                ' values, and a warning is added when the cards disagree on the insurer code or
                ' the NEUMINPRED flag.
                For Each ZdravotnyMesiac In Riadky("mz24").Where(Function(r) ParametreZamestnancov.Contains(Me.I(r, "ID_MZ11"))).GroupBy(Function(r) Me.S(r, "MZOBDOBIE")).OrderBy(Function(g) g.Key, StringComparer.Ordinal)

                    If ZdravotnyMesiac.Select(Function(r) Me.S(r, "KOD_ZP") & ":" & Me.B(r, "NEUMINPRED")).Distinct().Count() > 1 Then Vrat.Varovania.Add("mz24: súbežné karty jednej osoby majú rozdielne zdravotné parametre v mesiaci.")

                    Dim ReprezentatKey = ZdravotnyMesiac.OrderBy(Function(r) Me.I(r, "ID_MZ11")).First()
                    Dim Reprezentat As DataRow = ZamestnanecOid.First(Function(r) Me.I(r, "ID_MZ11") = Me.I(ReprezentatKey, "ID_MZ11"))
                    Me.KmenParametre(Reprezentat, ReprezentatKey, Me.Obdobie(ZdravotnyMesiac.Key))

                Next ZdravotnyMesiac

                Dim IDMz = Me.I(PrvyPomer, "ID_MZ11")
                Dim KmenAktualny = Zamestnanci(IDMz)
                ' The key combines the type's full name, the master Oid and the state date as
                ' yyyyMM. For example, a state date in March of year Y ends in "Y03". If a
                ' parameter record for that month already exists, for instance from the monthly
                ' loop above, it is reused instead of being created again.
                Dim Key = GetType(tPamKmenParametre).FullName & ":pamkmenparam:" & KmenAktualny.Oid.ToString("N") & ":" & Me.DatumStavu.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture)
                Dim DanovaDomena As Zaznam = Nothing

                If Zaznamy.TryGetValue(Key, DanovaDomena) Then
                    KmenAktualny.Polia("PamKmenParametre") = Me.Ref(DanovaDomena)
                Else
                    Me.KmenParametre(PrvyPomer, PrvyPomer, Me.DatumStavu)
                End If

                ' A January state date needs no separate current record, because the year-start
                ' record created earlier already starts in month 1.
                If Me.DatumStavu.Month = 1 Then Continue For
                ' Every field of the year-start parameters is copied into a record keyed by the
                ' state month. Only the validity date and the month are then replaced, and the
                ' master is repointed from the January record to this copy.
                Dim ZaciatocnePolia = Me.Pridaj(GetType(tKmenParametre), "kmenparam:" & IDMz & ":" & Konfiguracia.Rok, Nothing)
                Dim KmenParametreAktualny = Me.Pridaj(GetType(tKmenParametre), "kmenparamakt:" & IDMz & ":" & Me.DatumStavu.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)

                For Each Pole In ZaciatocnePolia.Polia
                    KmenParametreAktualny.Polia(Pole.Key) = Pole.Value
                Next Pole

                KmenParametreAktualny.Polia("PlatnostOd") = Me.DatumStavu
                KmenParametreAktualny.Polia("Mesiac") = Me.DatumStavu.Month
                KmenAktualny.Polia("KmenParametre") = Me.Ref(KmenParametreAktualny)

            Next ZamestnanecOid

            ' Rows are ordered by period, so ZdrojPomerov ends up holding the latest monthly row
            ' for each relationship ID. Only the first row per ID and period is kept in
            ' MesacnePomery.
            For Each MeziecOid In Riadky("mz24_pp").OrderBy(Function(r) Me.S(r, "MZOBDOBIE"))

                Dim IDPP = Me.I(MeziecOid, "ID_PP")
                Dim ImportKluc = IDPP & ":" & Me.S(MeziecOid, "MZOBDOBIE")

                If MesacnePomery.ContainsKey(ImportKluc) Then
                    Vrat.Varovania.Add("mz24_pp: duplicitný pracovný pomer v mesiaci.")
                Else
                    MesacnePomery.Add(ImportKluc, MeziecOid)
                    ZdrojPomerov(IDPP) = MeziecOid
                End If
            Next MeziecOid

            Dim PomerID As New HashSet(Of Integer)

            ' mz11_pp rows are processed after the monthly rows and overwrite them in
            ' ZdrojPomerov, so a mz11_pp row is the preferred source when both exist. A duplicate
            ' ID is reported, but the later row still replaces the earlier one.
            For Each PomerObdobie In Riadky("mz11_pp")

                Dim IDPP = Me.I(PomerObdobie, "ID_PP")

                If Not PomerID.Add(IDPP) Then Vrat.Varovania.Add("mz11_pp: duplicitné ID pracovného pomeru.")
                ZdrojPomerov(IDPP) = PomerObdobie

            Next PomerObdobie

            For Each Pomer In Me.ZdrojPomerov
                Dim PomerZdroj As DataRow = Pomer.Value
                Dim IDMz = Me.I(PomerZdroj, "ID_MZ11")
                ' Relationships with a non-positive ID, or whose card was rejected or is missing
                ' from Zamestnanci, produce only a warning and get no record.
                If Pomer.Key <= 0 OrElse Not Me.Zamestnanci.ContainsKey(IDMz) Then
                    Vrat.Varovania.Add("mz11_pp/mz24_pp: chýbajúci zamestnanec alebo neplatný kľúč pracovného pomeru.")
                    Continue For
                End If

                Dim PP = Me.Pridaj(GetType(tPamPracovnyPomer), "pp:" & Pomer.Key, Nothing)
                Me.Pomery.Add(Pomer.Key, PP)
                PP.Polia("Cislo") = Pomer.Key
                PP.Polia("Zamestnanec") = Me.Ref(Me.Zamestnanci(IDMz))
                PP.Polia("Zaciatok") = Me.Hodnota(PomerZdroj, "PP_OD", GetType(DateTime))

                PP.Polia("Koniec") = Me.Hodnota(PomerZdroj, "PP_DO", GetType(DateTime))
                PP.Polia("DobaUrcitaDo") = Me.Hodnota(PomerZdroj, "DOBAURCDO", GetType(DateTime))

                ' A missing fixed-term end date is treated as an open-ended relationship.
                PP.Polia("PracPomerNaDobu") = If(Me.D(PomerZdroj, "DOBAURCDO") = DateTime.MinValue, EnumPracovnyPomerNaDobu.NaDobuNeurcitu, EnumPracovnyPomerNaDobu.NaDobuUrcitu)

                If Me.D(PomerZdroj, "PP_OD") = DateTime.MinValue Then Vrat.Varovania.Add("Pracovný pomer nemá dátum začiatku; doplnené NULL.")

                ' An end date earlier than the start date is cleared, while a missing end date is
                ' left as it was read.
                If Me.D(PomerZdroj, "PP_DO") <> DateTime.MinValue AndAlso Me.D(PomerZdroj, "PP_DO") < Me.D(PomerZdroj, "PP_OD") Then
                    PP.Polia("Koniec") = DBNull.Value
                    Vrat.Varovania.Add("Pracovný pomer končí pred začiatkom; koniec nahradený NULL.")
                End If

                ' The probation end is the start date plus the given number of months, minus one
                ' day. For example, a start on the 1st with 3 months ends on the last day of the
                ' third month. A missing start date is sent through the same exception path that
                ' AddMonths uses for results out of range, so both cases store NULL with a
                ' warning.
                If Me.N(PomerZdroj, "SKUSDOBA") > 0 Then
                    Try

                        If Me.D(PomerZdroj, "PP_OD") = DateTime.MinValue OrElse Me.I(PomerZdroj, "SKUSDOBA") <= 0 Then
                            Throw New ArgumentOutOfRangeException
                        End If

                        PP.Polia("SkusobnaDobaDo") = Me.D(PomerZdroj, "PP_OD").AddMonths(Me.I(PomerZdroj, "SKUSDOBA")).AddDays(-1)
                    Catch e As ArgumentOutOfRangeException
                        PP.Polia("SkusobnaDobaDo") = DBNull.Value
                        Vrat.Varovania.Add("Neplatná skúšobná doba bola nahradená NULL.")
                    End Try
                End If

                PP.Polia("NepravidelnyPrijem") = Me.Hodnota(PomerZdroj, "NEPPRIJEM", GetType(Boolean))
                ' Only type code "5" is mapped to an agreement, and every other code becomes a
                ' standard employment relationship.
                PP.Polia("TypPracovnehoPomeru") = If(Me.S(PomerZdroj, "TYPPP") = "5", EnumPracovnyPomerTyp.Dohoda, EnumPracovnyPomerTyp.Osobny)
                If PomerZdroj.Table.Columns.Contains("ICPV") Then PP.Polia("ICPVznec") = Me.Hodnota(PomerZdroj, "ICPV", GetType(String))

                ' The occupation code comes from the owning card in mz11, not from the
                ' relationship row.
                Dim Kmen = Riadky("mz11").First(Function(r) Me.I(r, "ID_MZ11") = IDMz)
                Dim ZamestnanecOzisco As String = Me.S(Kmen, "KODCIN")
                If ZamestnanecOzisco <> "" Then PP.Polia("StatisISCO08") = Me.Hladaj(GetType(tSKISCO08), CriteriaOperator.Parse("Kod=?", ZamestnanecOzisco))

                ' Monthly rows are applied in period order. A row recorded under a different card
                ' than the relationship's source is skipped with a warning, so the parameters stay
                ' attached to a single owner.
                Dim Mesiace = Me.MesacnePomery.Values.Where(Function(r) Me.I(r, "ID_PP") = Pomer.Key).OrderBy(Function(r) Me.S(r, "MZOBDOBIE")).ToList()

                For Each Mesiac In Mesiace

                    If Me.I(Mesiac, "ID_MZ11") <> IDMz Then
                        Vrat.Varovania.Add("mz24_pp: pracovný pomer mení vlastníka; mesačné parametre sa vynechali.")
                        Continue For
                    End If

                    Me.ParametrePomeru(PP, Mesiac, Kmen, Me.Obdobie(Me.S(Mesiac, "MZOBDOBIE")))
                Next Mesiac

                ' The source row is applied last at the state date. The relationship links to its
                ' current parameters only if AktualneParametre holds an entry for this ID.
                Me.ParametrePomeru(PP, PomerZdroj, Kmen, Me.DatumStavu)
                If Me.AktualneParametre.ContainsKey(Pomer.Key) Then PP.Polia("Parametre") = Me.Ref(Me.AktualneParametre(Pomer.Key))
            Next Pomer

            ' At this point, Zamestnanci and Pomery contain every accepted card and relationship.
            Me.PripravRodinu()
            Me.PripravZrazky()

        End Sub

#End Region

    End Class 'ImportStepMzdy
End Namespace
