' Reads a year's folder of DBF payroll tables into an in-memory import plan and then checks that
' plan against the target XPO database. Priprav drives the read side: it resets the result, loads
' and hashes the source files through NacitajTabulky, runs the preparation steps that fill
' Zaznamy, drops fields the target types cannot take, and derives a content checksum that it
' stamps into each employment relation. OverCiel is the target-side check run with a unit of work:
' it pairs each planned record with any existing object, trims fields to the persistent model,
' resolves references through VyhladajOdkaz with a shared cache, fills defaults via
' DoplnPredvoleneHodnoty and marks records to skip. Within these methods, problems go to
' Vrat.Varovania, and the only entry added to Vrat.Chyby is the organization mismatch.
Option Strict On
Option Explicit On
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class ImportStepMzdy

#Region "Privátne"

   ''' <summary>
   ''' Clears every collection and flag in Vrat and in the working dictionaries first, so a second
   ''' call on the same instance starts from an empty plan instead of merging with the previous one.
   ''' </summary>
   Private Sub Priprav()
      Me.Vrat.Chyby.Clear()
      Me.Vrat.Varovania.Clear()
      Me.Vrat.ChybajuceMapovania.Clear()
      Me.Vrat.PoctyZdrojov.Clear()
      Me.Vrat.PoctyCielov.Clear()
      Me.Vrat.Ulozene = False
      Me.Vrat.UzImportovane = False
      Me.Vrat.KontrolnySucet = Nothing
      Me.Zaznamy.Clear()
      Me.Subory.Clear()
      Me.Zamestnanci.Clear()
      Me.Pomery.Clear()
      Me.ZdrojPomerov.Clear()
      Me.MesacnePomery.Clear()
      Me.Mzdy.Clear()
      Me.AktualneParametre.Clear()

      ' Validation comes before any file access: a year outside 1900–9998, or an empty MigraciaId
      ' or OrganizaciaOid, throws at once.
      If Me.Konfiguracia.Rok < 1900 OrElse Me.Konfiguracia.Rok > 9998 OrElse Me.Konfiguracia.MigraciaId = Guid.Empty OrElse
         Me.Konfiguracia.OrganizaciaOid = Guid.Empty Then Throw New ArgumentException("Treba zadať rok, stabilné MigraciaId a OrganizaciaOid.")

      ' DatumStavu starts at 1 January of the year, and NacitajTabulky raises it to the latest
      ' period found in mesobdobie.
      Me.DatumStavu = New Date(Me.Konfiguracia.Rok, 1, 1)
      If Not IO.Directory.Exists(Me.Konfiguracia.CestaRoka) Then Throw New IO.DirectoryNotFoundException("Neexistuje zdrojový ročný priečinok.")

      ' The Finally disposes every loaded DataTable and empties Tabulky even when a step or the
      ' snapshot check throws, so no table outlives this call.
      Try
         Me.NacitajTabulky(Me.Konfiguracia.CestaRoka, "")

         ' A missing core table is only a warning. The history tables are required only when
         ' ImportovatHistoriu is on, matching what NacitajTabulky opens.
         Dim povinne As New List(Of String) From {"mz11", "mz11_pp", "mesobdobie"}
         If Me.Konfiguracia.ImportovatHistoriu Then povinne.AddRange({"mz24", "mz24_pp", "rocny_dm", "mz50_dm"})
         For Each tabulka As String In povinne
            If Not Me.Tabulky.ContainsKey(tabulka) Then Me.Vrat.Varovania.Add($"Chýba zdrojová tabuľka {tabulka}.dbf; jej údaje sa vynechajú.")
         Next

         Me.VyberZamestnancov()
         Me.PripravPersonalistiku()
         If Me.Konfiguracia.ImportovatHistoriu Then Me.PripravHistorie()
         Me.PripravPodklady()
         Me.PripravAktualnePriemery()
         ' Runs after all preparation steps, so it checks every field they planned.
         Me.OverVlastnostiPlanu()

         ' Counts planned records per target type name. OverCiel later replaces these counts with
         ' ones that leave out skipped records.
         For Each zaznam In Me.Zaznamy.Values
            Dim nazov As String = zaznam.Typ.Name
            If Not Me.Vrat.PoctyCielov.ContainsKey(nazov) Then Me.Vrat.PoctyCielov.Add(nazov, 0)
            Me.Vrat.PoctyCielov(nazov) += 1
         Next

         ' The checksum text is canonical. File entries are sorted case-insensitively by path and
         ' written with lower-case file names, records are sorted by Oid, and fields are sorted
         ' ordinally, so the same files and plan give the same hash whatever the dictionary order.
         ' The extra first line makes a run without history hash differently from one with history
         ' over the same files.
         Dim zdroj As New System.Text.StringBuilder
         If Not Me.Konfiguracia.ImportovatHistoriu Then zdroj.AppendLine("ImportovatHistoriu:False")
         For Each zdrojovySubor As KeyValuePair(Of String, String) In Me.Subory.OrderBy(Function(p) p.Key, StringComparer.OrdinalIgnoreCase)
            zdroj.Append(IO.Path.GetFileName(zdrojovySubor.Key).ToLowerInvariant).Append(":"c).Append(zdrojovySubor.Value).AppendLine
         Next
         For Each zaznam In Me.Zaznamy.Values.OrderBy(Function(z) z.Oid)
            zdroj.Append(zaznam.Typ.FullName).Append(zaznam.Oid.ToString("N"))
            For Each pole As KeyValuePair(Of String, Object) In zaznam.Polia.OrderBy(Function(p) p.Key, StringComparer.Ordinal)
               Dim hodnotaPodpisu As String = PodpisHodnoty(pole.Value)
               ' Key and value each get a length prefix. Key "AB" with value "C" gives "2:AB1:C",
               ' which cannot collide with key "A" and value "BC", giving "1:A2:BC".
               zdroj.Append(pole.Key.Length).Append(":"c).Append(pole.Key).Append(hodnotaPodpisu.Length).Append(":"c).Append(hodnotaPodpisu)
            Next
            zdroj.AppendLine
         Next
         Me.Vrat.KontrolnySucet = HashBajtov(Text.Encoding.UTF8.GetBytes(zdroj.ToString))

         ' Each relation gets ImportOid "STEP:<checksum>:<ID_MZ11>:<OSCIS>" from its source row in
         ' ZdrojPomerov under the same key. This is set after hashing, so ImportOid is not part of
         ' the checksum.
         For Each pomer In Me.Pomery
            pomer.Value.Polia("ImportOid") = "STEP:" & Me.Vrat.KontrolnySucet & ":" & S(Me.ZdrojPomerov(pomer.Key), "ID_MZ11") & ":" & S(Me.ZdrojPomerov(pomer.Key), "OSCIS")
         Next
      Finally
         For Each tabulka As DataTable In Me.Tabulky.Values
            tabulka.Dispose()
         Next
         Me.Tabulky.Clear()
      End Try
   End Sub

   ''' <summary>
   ''' Checks each planned field against the CLR property of its target type by reflection. It only
   ''' narrows the plan: it removes a field or replaces its value with DBNull, each time with a
   ''' warning.
   ''' </summary>
   Private Sub OverVlastnostiPlanu()
      For Each zaznam In Me.Zaznamy.Values
         ' Iterates a ToList copy because fields are removed or overwritten inside the loop.
         For Each pole As KeyValuePair(Of String, Object) In zaznam.Polia.ToList
            Dim vlastnost As Reflection.PropertyInfo = zaznam.Typ.GetProperty(pole.Key)
            If vlastnost Is Nothing OrElse Not vlastnost.CanWrite Then
               Me.Vrat.Varovania.Add("Neexistujúca alebo nezapisovateľná property " & zaznam.Typ.Name & "." & pole.Key & ": pole sa vynechalo.")
               zaznam.Polia.Remove(pole.Key)
               Continue For
            End If

            ' A reference is kept only if the property type is assignable from its target type. A
            ' reference typed as a base class, aimed at a property of a derived type, becomes
            ' NULL.
            Dim referencia As Odkaz = TryCast(pole.Value, Odkaz)
            If referencia IsNot Nothing AndAlso Not vlastnost.PropertyType.IsAssignableFrom(referencia.Typ) Then
               zaznam.Polia(pole.Key) = DBNull.Value
               Me.Vrat.Varovania.Add("Nekompatibilná referencia " & zaznam.Typ.Name & "." & pole.Key & ": doplnené NULL.")
            End If

            ' Plain values must already be instances of the property type, unwrapped from
            ' Nullable, and are not converted. An Integer planned for a Decimal property is
            ' nulled, and an enum value must also be a defined member. References skip this check.
            If Not (pole.Value Is Nothing OrElse Convert.IsDBNull(pole.Value) OrElse referencia IsNot Nothing) Then
               Dim typ As Type = If(Nullable.GetUnderlyingType(vlastnost.PropertyType), vlastnost.PropertyType)
               If Not (typ.IsInstanceOfType(pole.Value) AndAlso (Not typ.IsEnum OrElse [Enum].IsDefined(typ, pole.Value))) Then
                  zaznam.Polia(pole.Key) = DBNull.Value
                  Me.Vrat.Varovania.Add("Neplatná hodnota " & zaznam.Typ.Name & "." & pole.Key & ": doplnené NULL.")
               End If
            End If
         Next
      Next
   End Sub

   ''' <summary>
   ''' Loads each listed DBF table that exists in the folder into Tabulky and records a hash of
   ''' every file read in Subory for the checksum. It fails if a file changes while being read.
   ''' </summary>
   Private Sub NacitajTabulky(ByVal priecinok As String, ByVal prefix As String)
      ' Only a call with an empty prefix loads anything, so the keys in Tabulky and PoctyZdrojov
      ' are bare table names.
      If prefix.Length > 0 Then Return
      ' mesobdobie is first, so DatumStavu is already raised to the latest period before the mz24
      ' tables take their date value from it.
      Dim tabulky As String() = "mesobdobie institut mz11 mz11_pp mz11_dm mz11_dov mz11_eldp mz11_nem mz11_iscp mz11_zp mz11_rlfo mz11_ddp mz11_podm mzdeti mz24 mz24_pp mz24_dm mz24_nem mz24_ddp mzqp rocny_dm mz50_dm podkladnp pracakde roczuct mesprehlad rhlasenie zamodvody platby ucty".Split({" "c})
      For Each tabulka As String In tabulky
         ' Without history, these tables are never opened, so they are neither hashed nor counted.
         If prefix.Length = 0 AndAlso Not Me.Konfiguracia.ImportovatHistoriu AndAlso
            {"mz11_dov", "mz11_eldp", "mz11_zp", "mz11_rlfo", "mz24_nem", "mz24_ddp", "mzqp", "rocny_dm", "mz50_dm", "podkladnp",
             "roczuct", "mesprehlad", "rhlasenie", "zamodvody", "platby", "ucty"}.Contains(tabulka) Then Continue For
         Dim subor As String = IO.Path.Combine(priecinok, tabulka & ".dbf")
         If Not IO.File.Exists(subor) Then Continue For
         ' The hash is taken before reading and compared again afterwards, which catches a file
         ' rewritten during the read. A memo .fpt beside the table is hashed the same way when
         ' present.
         Dim hash As String = HashSuboru(subor)
         Dim memo As String = IO.Path.ChangeExtension(subor, ".fpt")
         If IO.File.Exists(memo) Then Me.Subory(memo) = HashSuboru(memo)
         ' Without history, mz24, mz24_pp and mz24_dm get the DatumStavu month as "yyyyMM" for the
         ' reader; a latest period in March gives the year followed by "03". With history, Nothing
         ' is passed.
         Dim datumHodnota As String = If(prefix.Length = 0 AndAlso Not Me.Konfiguracia.ImportovatHistoriu AndAlso
                                         {"mz24", "mz24_pp", "mz24_dm"}.Contains(tabulka), Me.DatumStavu.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)
         Dim data As DataTable
         Try
            data = StepMzdyDbf.Nacitaj(subor, True, datumHodnota)
         Catch ex As IO.InvalidDataException
            Me.Subory(subor) = hash
            Me.Vrat.Varovania.Add("Nečitateľná tabuľka " & tabulka & ".dbf sa vynechala.")
            Continue For
         End Try
         ' The reader returns non-fatal row problems in the ChybyCitania extended property, and
         ' these are copied as warnings.
         Me.Vrat.Varovania.AddRange(CType(data.ExtendedProperties("ChybyCitania"), List(Of String)))
         Me.Subory(subor) = hash
         ' A change during reading fails the whole Priprav with IOException.
         If hash <> HashSuboru(subor) OrElse (Me.Subory.ContainsKey(memo) AndAlso Me.Subory(memo) <> HashSuboru(memo)) Then
            Throw New IO.IOException("Zdrojový snapshot sa počas čítania zmenil.")
         End If
         Me.Tabulky.Add(prefix & tabulka, data)
         Me.Vrat.PoctyZdrojov.Add(prefix & tabulka, data.Rows.Count)
         ' DatumStavu becomes the latest MZOBDOBIE value found, but it never moves below 1 January
         ' of the year.
         If prefix.Length = 0 AndAlso tabulka = "mesobdobie" Then
            For Each zaznamMz As DataRow In Me.Riadky("mesobdobie")
               Dim datum As Date = Me.Obdobie(S(zaznamMz, "MZOBDOBIE"))
               If datum > Me.DatumStavu Then Me.DatumStavu = datum
            Next
         End If
      Next
   End Sub

   ''' <summary>
   ''' Matches the plan against the target inside uow. It fills objekty with each record and its
   ''' existing object (or Nothing), and odkazy with each resolved reference. Along the way it trims
   ''' fields, adds defaults, sets Preskocit and updates Vrat.
   ''' </summary>
   Private Sub OverCiel(ByVal uow As UnitOfWorkEcoSun, ByVal objekty As Dictionary(Of Zaznam, XPObjectObneDor), ByVal odkazy As Dictionary(Of Odkaz, Object))
      Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaDataEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(uow)
      ' On a mismatch it returns early, leaving objekty and odkazy empty and the counts from
      ' Priprav unchanged.
      If vlastnaOrganizacia Is Nothing OrElse vlastnaOrganizacia.Oid <> Konfiguracia.OrganizaciaOid Then
         Me.Vrat.Chyby.Add("OrganizaciaOid sa nezhoduje s vlastnou organizáciou cieľového prostredia.")
         Return
      End If

      Dim existujuceMigracie As Integer = 0
      Dim lookupCache As New Dictionary(Of String, Object)(StringComparer.Ordinal)
      For Each zaznam In Zaznamy.Values
         ' An object already stored under the planned Oid is counted and paired with its record,
         ' so that record updates the object instead of creating one.
         Dim existujuci As XPObjectObneDor = DirectCast(CType(uow, Session).GetObjectByKey(zaznam.Typ, zaznam.Oid), XPObjectObneDor)
         ' Code-list types and records planned with lookup criteria are marked Preskocit and
         ' paired with Nothing before any field checks.
         If JeCiselnik(zaznam.Typ) OrElse zaznam.KriteriaCiselnika IsNot Nothing Then
            zaznam.Preskocit = True
            objekty.Add(zaznam, Nothing)
            Continue For
         End If
         If existujuci IsNot Nothing Then
            existujuceMigracie += 1
            Me.Vrat.Varovania.Add("Existujúci záznam " & zaznam.Typ.Name & " z rovnakej migrácie sa aktualizuje a doplní.")
         End If
         objekty.Add(zaznam, existujuci)
         Dim trieda As XPClassInfo = CType(uow, Session).Dictionary.GetClassInfo(zaznam.Typ)
         For Each pole As KeyValuePair(Of String, Object) In zaznam.Polia.ToList
            Dim vlastnost As XPMemberInfo = trieda.FindMember(pole.Key)
            ' These four members are accepted even when not persistent. Any other member must be
            ' persistent and not read-only, or the field is dropped.
            Dim dynamickePole As Boolean = {"KmenParametre", "PamKmenParametre", "Parametre", "DruhZadany"}.Contains(pole.Key)
            If vlastnost Is Nothing OrElse Not (vlastnost.IsPersistent OrElse dynamickePole) OrElse vlastnost.IsReadOnly Then
               Me.Vrat.Varovania.Add("Nezapisovateľné cieľové pole " & zaznam.Typ.Name & "." & pole.Key & ": pole sa vynechalo.")
               zaznam.Polia.Remove(pole.Key)
            Else
               ' A string longer than the column's MappingFieldSize becomes NULL rather than being
               ' truncated. A size of 0 or less is not checked.
               If TypeOf pole.Value Is String AndAlso vlastnost.MappingFieldSize > 0 AndAlso CStr(pole.Value).Length > vlastnost.MappingFieldSize Then
                  zaznam.Polia(pole.Key) = DBNull.Value
                  Me.Vrat.Varovania.Add("Hodnota presahuje veľkosť cieľového poľa " & zaznam.Typ.Name & "." & pole.Key & ": doplnené NULL.")
               End If

               Dim referencia As Odkaz = TryCast(pole.Value, Odkaz)
               ' Only references without a planned target (Plan) need a database lookup, and each
               ' distinct Odkaz is resolved once into odkazy.
               If referencia Is Nothing OrElse referencia.Plan IsNot Nothing OrElse odkazy.ContainsKey(referencia) Then Continue For
               odkazy.Add(referencia, VyhladajOdkaz(uow, referencia, lookupCache))
            End If
         Next
         If Not zaznam.Preskocit Then Me.DoplnPredvoleneHodnoty(uow, zaznam, odkazy, lookupCache)
      Next
      ' An employee is skipped when its OSC or RodneCislo already belongs to another person of the
      ' same organization. OSC must be convertible by CInt.
      For Each zamestnanec In Me.Zamestnanci.Values
         If zamestnanec.Preskocit Then Continue For
         Dim osc As Integer = CInt(zamestnanec.Polia("OSC"))
         If CType(uow, Session).FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid<>? And Organizacia.Oid=? And (OSC=? Or RodneCislo=?)", zamestnanec.Oid, Konfiguracia.OrganizaciaOid,
                                                                            osc, zamestnanec.Polia("RodneCislo"))) Is Nothing Then Continue For
         zamestnanec.Preskocit = True
         Me.Vrat.Varovania.Add("V cieli existuje osoba s rovnakou identitou; jej import a súvisiace údaje sa vynechajú.")
      Next
      For Each pomer In Me.Pomery.Values
         If pomer.Preskocit Then Continue For
         ' The number check is not limited to the organization: any other relation with the same
         ' Cislo causes the skip.
         If CType(uow, Session).FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid<>? And Cislo=?", pomer.Oid, pomer.Polia("Cislo"))) Is Nothing Then Continue For
         pomer.Preskocit = True
         Me.Vrat.Varovania.Add("V cieli existuje číslo pracovného pomeru; jeho import a súvisiace údaje sa vynechajú.")
      Next
      Me.VynechajZavisleZaznamy(objekty)
      ' True only when at least one record already existed and every record still to be imported
      ' has an existing object, meaning nothing new would be created.
      Me.Vrat.UzImportovane = (existujuceMigracie > 0 AndAlso Me.Zaznamy.Values.Where(Function(z) Not z.Preskocit).All(
                               Function(z) objekty(z) IsNot Nothing))
      ' Target counts are rebuilt after skipping, replacing those from Priprav.
      Me.Vrat.PoctyCielov.Clear()
      For Each mz In Me.Zaznamy.Values.Where(Function(z) Not z.Preskocit)
         If Not Me.Vrat.PoctyCielov.ContainsKey(mz.Typ.Name) Then Me.Vrat.PoctyCielov.Add(mz.Typ.Name, 0)
         Me.Vrat.PoctyCielov(mz.Typ.Name) += 1
      Next

   End Sub

   ''' <summary>
   ''' Resolves one reference to a target object or DBNull. Results are cached by type, Oid and
   ''' criteria text, so each distinct lookup queries and warns at most once per cache.
   ''' </summary>
   Private Function VyhladajOdkaz(ByVal uow As UnitOfWorkEcoSun, ByVal odkaz As Odkaz, ByVal lookupCache As Dictionary(Of String, Object)) As Object
      Dim kluc As String = odkaz.Typ.FullName & odkaz.Oid.ToString("N") & Convert.ToString(odkaz.Kriteria, Globalization.CultureInfo.InvariantCulture)
      If Not lookupCache.ContainsKey(kluc) Then
         Dim nalezeny As Object = Nothing
         ' A non-empty Oid means a direct key lookup. Otherwise the criteria are queried for at
         ' most 2 objects, which is enough to tell a unique match from an ambiguous one.
         If odkaz.Oid <> Guid.Empty Then
            nalezeny = CType(uow, Session).GetObjectByKey(odkaz.Typ, odkaz.Oid)
         Else
            Dim nalezene As List(Of Object) = CType(uow, Session).GetObjects(CType(uow, Session).Dictionary.GetClassInfo(odkaz.Typ), odkaz.Kriteria, Nothing, 2, False, False).Cast(Of Object).ToList
            If nalezene.Count = 1 Then nalezeny = nalezene(0)
            ' An ambiguous match gets two warnings, this one and the missing one below, because
            ' nalezeny stays Nothing.
            If nalezene.Count > 1 Then Me.Vrat.Varovania.Add("Nejednoznačný cieľový odkaz " & odkaz.Typ.Name & ": doplnené NULL.")
         End If
         ' DBNull is cached instead of Nothing, so a failed lookup is remembered and callers get a
         ' value that stands for NULL.
         lookupCache.Add(kluc, If(nalezeny, DBNull.Value))
         If nalezeny Is Nothing Then Me.Vrat.Varovania.Add("Chýba cieľový odkaz " & odkaz.Typ.Name & ": doplnené NULL.")
      End If
      Return lookupCache(kluc)
   End Function

   ''' <summary>
   ''' Adds a default reference, chosen by record type, to any field that is still empty after
   ''' resolution. A field holding a value, a planned reference or a resolved reference keeps it.
   ''' </summary>
   Private Sub DoplnPredvoleneHodnoty(ByVal uow As UnitOfWorkEcoSun, ByVal zaznam As Zaznam, ByVal odkazy As Dictionary(Of Odkaz, Object), ByVal lookupCache As Dictionary(Of String, Object))
      Dim predvoleneOdkazy As New Dictionary(Of String, Object)(StringComparer.Ordinal)
      If zaznam.Typ Is GetType(tPamPracovnyPomerParametre) Then
         predvoleneOdkazy.Add("PlanovaciKalendar", Me.Hladaj(GetType(tPlanovacieKalendare), CriteriaOperator.Parse("Zakladny=?", True)))
         predvoleneOdkazy.Add("DruhRLFO", Me.Hladaj(GetType(tcisDruhRLFO), CriteriaOperator.Parse("TypZamestnancaSP=?", "ZEC")))
         predvoleneOdkazy.Add("PracovnaFunkcia", Me.Hladaj(GetType(tCisPracFunkciaPam), CriteriaOperator.Parse("Nazov=?", "THP zamestnanec")))
      ElseIf zaznam.Typ Is GetType(tPamPracovnyPomer) Then
         predvoleneOdkazy.Add("DruhZamestnania", Me.Hladaj(GetType(tcisDruhZamestnania), CriteriaOperator.Parse("DruhZamestnania=?", "000")))
      ElseIf zaznam.Typ Is GetType(tPamRegistracnyListFO) Then
         predvoleneOdkazy.Add("DruhRLFO", Me.Hladaj(GetType(tcisDruhRLFO), CriteriaOperator.Parse("TypZamestnancaSP=?", "ZEC")))
      ElseIf zaznam.Typ Is GetType(tPamMzdove) Then
         Dim ciastka As Object = Nothing
         Dim platnostOd As Object = Nothing
         zaznam.Polia.TryGetValue("Ciastka", ciastka)
         zaznam.Polia.TryGetValue("PlatnostOd", platnostOd)
         ' A missing or NULL Ciastka counts as 0. A missing, NULL or default-Date PlatnostOd falls
         ' back to DatumStavu.
         Dim ciastkaHodnota As Decimal = If(ciastka Is Nothing OrElse Convert.IsDBNull(ciastka), 0D, Convert.ToDecimal(ciastka, Globalization.CultureInfo.InvariantCulture))
         Dim platnostHodnota As Date = If(platnostOd Is Nothing OrElse Convert.IsDBNull(platnostOd) OrElse CDate(platnostOd) = Nothing, Me.DatumStavu, CDate(platnostOd))
         ' The amount picks the definition: Ciastka 85 gives "M003", while 1200 gives "M002", and
         ' exactly 100 also gives "M002".
         predvoleneOdkazy.Add("MzdovaPolozka", Me.Definicia(If(ciastkaHodnota < 100, "M003", "M002"), platnostHodnota))
      ElseIf zaznam.Typ Is GetType(tPamKmen) Then
         predvoleneOdkazy.Add(String.Format("{0}", "Narodnost"), Me.Hladaj(GetType(tNarodnost), CriteriaOperator.Parse(String.Format("{0}=?", "Narodnost"), "Slovenská")))
         predvoleneOdkazy.Add(String.Format("{0}", "StatObcianstvo"), Me.Hladaj(GetType(tStat), CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), "703")))
         predvoleneOdkazy.Add(String.Format("{0}", "StatNarodenia"), Me.Hladaj(GetType(tStat), CriteriaOperator.Parse(String.Format("{0}=?", "StatKod"), "703")))
      End If
      For Each pomocnyOdkaz As KeyValuePair(Of String, Object) In predvoleneOdkazy
         Dim hodnota As Object = Nothing
         zaznam.Polia.TryGetValue(pomocnyOdkaz.Key, hodnota)
         Dim doplnenyOdkaz As Odkaz = TryCast(hodnota, Odkaz)
         ' A reference planned in this import counts as filled. An unplanned one counts only if it
         ' resolved to an object, so it must already be a key in odkazy.
         If doplnenyOdkaz IsNot Nothing Then hodnota = If(doplnenyOdkaz.Plan, odkazy(doplnenyOdkaz))
         If Not (hodnota Is Nothing OrElse Convert.IsDBNull(hodnota)) Then Continue For
         Dim odkaz As Odkaz = CType(pomocnyOdkaz.Value, Odkaz)
         hodnota = Me.VyhladajOdkaz(uow, odkaz, lookupCache)
         ' The field now holds the default Odkaz, and its resolution goes into odkazy like any
         ' other reference, even when nothing was found.
         zaznam.Polia(pomocnyOdkaz.Key) = odkaz
         odkazy.Add(odkaz, hodnota)
         ' A warning is added only when the default was found. A missing default has already
         ' warned in VyhladajOdkaz.
         If Not Convert.IsDBNull(hodnota) Then Me.Vrat.Varovania.Add("Cieľové pole " & zaznam.Typ.Name & "." & pomocnyOdkaz.Key & ": doplnená predvolená hodnota.")
      Next
   End Sub

#End Region

End Class
End Namespace
