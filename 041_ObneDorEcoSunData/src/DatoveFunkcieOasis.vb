Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' Has only Shared members and no fields. Every call works from the AplikaciaData it is given and
''' from whatever the database already holds, so callers can use any builder on its own, as long as
''' the codes it links to already exist.
''' </summary>
Public Class DatoveFunkcieOasis
    ''' <summary>
    ''' Runs the builders in four guarded blocks, top to bottom. eNie skips the second and fourth
    ''' blocks, and eRocneOdDoTriggerEuro skips the first and third. Any other value of lenRocne
    ''' runs all four. Keep the order when adding a builder: VytvorKatalogOriginalOid links its new
    ''' catalog to the "ks" unit from VytvorCiselnikMJ, and VytvorKartuBodkavSkladoch iterates
    ''' whatever warehouses exist when it runs.
    ''' </summary>
    Public Shared Sub ImportCiselnikovOasis(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)
        'MJ
        If Not lenRocne = eRocneKonverzie.eRocneOdDoTriggerEuro Then
            ' Units come first because the catalog step in the next block links its new record to
            ' the unit whose Kod is "ks", and it finds that unit by lookup rather than creating
            ' it.
            DatoveFunkcieOasis.VytvorCiselnikMJ(lAplikaciaData)
        End If

        ' In eRocneOdDoTriggerEuro mode this block still runs while the unit step above was
        ' skipped, so in that mode the catalog step relies on a "ks" unit already stored in the
        ' database.
        If lenRocne <> eRocneKonverzie.eNie Then

            ' Sklady
            DatoveFunkcieOasis.VytvorCiselnikSkadov(lAplikaciaData)

            'Katalog
            DatoveFunkcieOasis.VytvorKatalogOriginalOid(lAplikaciaData, ".", String.Empty, eCharakterKarty.Neskladová)

            'Karta na bodkaVskladoch
            DatoveFunkcieOasis.VytvorKartuBodkavSkladoch(lAplikaciaData)

        End If


        ' Same guard as the unit block, so eRocneOdDoTriggerEuro skips it. The account codes and
        ' HS codes created here are the Kod values that the posting-definition builders further
        ' down this class look up through PridajVazbu.
        If Not lenRocne = eRocneKonverzie.eRocneOdDoTriggerEuro Then
            'Predkontacie
            DatoveFunkcieOasis.VytvorPredkontUcetOasis(lAplikaciaData)
            ' Adds the five HS codes, including "-". Every HS link in both posting-definition
            ' builders looks up that "-" code, in all three HS slots of every row.
            DatoveFunkcieOasis.VytvorPredkontHsOasis(lAplikaciaData)

            'colne sadzobniky
            DatoveFunkcieOasis.VytvorColnySadzobnik(lAplikaciaData)

            'profil
            DatoveFunkcieOasis.VytvorDotykProfilShop(lAplikaciaData)

            ' obalový materiál
            DatoveFunkcieOasis.VytvorObalMaterial(lAplikaciaData)

            'DSN
            DatoveFunkcieOasis.VytvorSadzbuDSN(lAplikaciaData)


        End If
        ' Same guard as the warehouse block, so payment kinds are added in every mode except eNie.
        ' They run last, after all other builders this method calls.
        If lenRocne <> eRocneKonverzie.eNie Then

            ' This builder is the only one here that sets IgnorovatZamknuteObdobie on its unit of
            ' work before building its table.
            DatoveFunkcieOasis.VytvorDruhPlatidlaShop(lAplikaciaData)


        End If

    End Sub

    ''' <summary>
    ''' Adds eight DSN rate rows, coded 1, 2a to 2c and 3a to 3d. Each row has an active flag, a
    ''' rate, a description and an MJ enum value. Rates use the Decimal(lo, mid, hi, isNegative,
    ''' scale) constructor, whose value is lo divided by ten to the power of scale. For example, lo
    ''' 15 with scale 2 is 0.15, 105 with scale 2 is 1.05, and 43 with scale 1 is 4.3.
    ''' </summary>
    Private Shared Sub VytvorSadzbuDSN(ByVal lAplikaciaData As AplikaciaData)
        ' Each row array follows this order: code, active flag as "True" or "False" text, rate as
        ' text, and description. The array length must stay at four to match.
        Dim vFields As String() = {"Kod", "Aktivna", "Sadzba", "Popis"}
        ' Passes False as the second argument, as VytvorObalMaterial does, while the unit, posting
        ' and customs builders pass True. The unit of work is created inline and reachable only
        ' through vTabulka. This method has no Using block and calls no CommitChanges of its own.
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, False, vFields, GetType(tSadzbaDSN),
                                             New UnitOfWorkEcoSun(lAplikaciaData))
        ' Name of the enum column that PridajEnum fills after each row. It is not in vFields, so
        ' its value is not part of the text array and is set by a separate call.
        Dim columnMJName As String = "MJ"
        ' Holds the row returned by PridajRiadok only until the PridajEnum call after it. Each new
        ' row overwrites it.
        Dim vRiadok As XPObjectObneDor = Nothing

        ' Decimal.ToString() formats with the current culture, so this rate text is "0.15" or
        ' "0,15" depending on the decimal separator in force when the import runs. The same
        ' applies to every rate below.
        vRiadok = vTabulka.PridajRiadok(New String() {"1", "True", New Decimal(15, 0, 0, False, 2).ToString,
                                                      "Balený sladený nápoj, určený na priamu konzumáciu"})
        ' MJ value 0. Every row takes 0 except 2c and 3d, which take 1. The last argument is False
        ' for all eight rows.
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        ' 105 at scale 2 gives 1.05, seven times the 0.15 of codes 1 and 2b. This is one of the
        ' three active rows, so it carries a description.
        vRiadok = vTabulka.PridajRiadok(New String() {"2a", "True", New Decimal(105, 0, 0, False, 2).ToString,
                                                      "Balená koncentrovaná látka, ktorá si vyžaduje prípravu pridaním vody, ľadu ..."})
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        ' Codes 2b, 2c, 3b, 3c and 3d are added inactive, as "False", with an empty description.
        ' 2b repeats the 0.15 rate of code 1.
        vRiadok = vTabulka.PridajRiadok(New String() {"2b", "False", New Decimal(15, 0, 0, False, 2).ToString, String.Empty})
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        ' 43 at scale 1 gives 4.3. This row is one of the two paired with MJ value 1 in the call
        ' that follows.
        vRiadok = vTabulka.PridajRiadok(New String() {"2c", "False", New Decimal(43, 0, 0, False, 1).ToString, String.Empty})
        vTabulka.PridajEnum(vRiadok, columnMJName, 1, False)
        ' 3 at scale 1 gives 0.3. The same rate is repeated for the inactive 3c row below.
        vRiadok = vTabulka.PridajRiadok(New String() {"3a", "True", New Decimal(3, 0, 0, False, 1).ToString,
                                                      "Balený sladený nápoj, ak obsahuje kofeín ..."})
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        ' 21 at scale 1 gives 2.1, with MJ value 0 like the other 3x rows except 3d.
        vRiadok = vTabulka.PridajRiadok(New String() {"3b", "False", New Decimal(21, 0, 0, False, 1).ToString, String.Empty})
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        vRiadok = vTabulka.PridajRiadok(New String() {"3c", "False", New Decimal(3, 0, 0, False, 1).ToString, String.Empty})
        vTabulka.PridajEnum(vRiadok, columnMJName, 0, False)
        ' 86 at scale 1 gives 8.6. Like 2c, this row takes MJ value 1 instead of 0 in the next
        ' call.
        vRiadok = vTabulka.PridajRiadok(New String() {"3d", "False", New Decimal(86, 0, 0, False, 1).ToString, String.Empty})
        vTabulka.PridajEnum(vRiadok, columnMJName, 1, False)

    End Sub

    ''' <summary>
    ''' Walks every warehouse and calls tSklad.ZavedBodkovuKartu for each one inside a single unit
    ''' of work, then commits once. The work runs only when PreverCiMozemKoliRocnejRobit allows it
    ''' for the tSklad type with eVsetky. Otherwise the Using block just disposes an unused unit of
    ''' work.
    ''' </summary>
    Private Shared Sub VytvorKartuBodkavSkladoch(ByVal lAplikaciaData As AplikaciaData)
        Dim lTyp As Type
        Dim lKatalog As tKatalog

        ' The gate is asked about tSklad, the type the loop iterates, even though a catalog
        ' variable is also handed to each call.
        lTyp = GetType(tSklad)

        'bodkaVskladoch
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            If TabulkaCiselnika.PreverCiMozemKoliRocnejRobit(lAplikaciaData, lTyp, uow, eNaplnenieCiselnikov.eVsetky) _
            Then
                ' Set to Nothing once, before the loop, not once per warehouse. The same variable
                ' is passed to every ZavedBodkovuKartu call.
                lKatalog = Nothing
                ' An XPCollection bound to uow loads every tSklad record visible to it. If there
                ' are no warehouses, the loop body never runs and the commit has nothing new from
                ' the loop to save.
                Dim vSklady As New DevExpress.Xpo.XPCollection(Of tSklad)(uow)

                For Each lSklad As tSklad In vSklady
                    ' Each call gets this method's unit of work, so anything it changes stays
                    ' pending in uow until the single CommitChanges after the loop.
                    tSklad.ZavedBodkovuKartu(uow, lKatalog, lSklad)
                Next
                ' One commit covers all warehouses. An exception in any iteration skips this line,
                ' so nothing from the loop is saved when the Using block ends.
                uow.CommitChanges()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Makes sure a catalog record with number lCislo exists and returns its key. It first looks
    ''' for a tKatalog with that Cislo, then asks OriginalOID.GetOidOrginal for a key in group KATA,
    ''' then looks for a record at that key. Only when both lookups find nothing does it write a
    ''' row, link the "ks" unit and the rate from ZakladnaSadzbaDPH, and commit.
    ''' ImportCiselnikovOasis calls it with number "." and an empty name.
    ''' </summary>
    Public Shared Function VytvorKatalogOriginalOid(ByVal lAplikaciaData As AplikaciaData, ByVal lCislo As String,
                                                    ByVal lNazov As String, ByVal lCharakter As eCharakterKarty) _
                                                    As Guid
        Dim lKatalog As tKatalog = Nothing
        Dim lOidKatalogu As Guid

        ' Assigning Nothing to a Guid gives its default value. The function returns this unchanged
        ' when the gate below refuses.
        lOidKatalogu = Nothing
        Dim lTyp As Type = GetType(tKatalog)
        ' vTabulka is built on this same uow. The code reads through vTabulka.uow and commits
        ' through uow, and the Using block disposes it whether or not a row was written.
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)

            ' Gate on the tKatalog type. When it returns False, nothing is looked up or written,
            ' and the default key from above is returned.
            If TabulkaCiselnika.PreverCiMozemKoliRocnejRobit(lAplikaciaData, lTyp, uow, eNaplnenieCiselnikov.eVsetky) _
            Then
                Dim lDauloadTabulkaCiselnika As Boolean = False
                ' Oid is the first field, so the row array below starts with the key as text,
                ' followed by the number, the name and the character as an integer string.
                Dim vFields As String() = {"Oid", "Cislo", "Nazov", "Charakter"}
                ' lDauloadTabulkaCiselnika is False here, the same value VytvorCiselnikSkadov
                ' passes to its table.
                Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, lDauloadTabulkaCiselnika, vFields, lTyp, uow)

                ' A new OriginalOID for each call. The same instance serves both the key request
                ' and the key lookups that follow.
                Dim lOriginalOID As New OriginalOID

                ' Exact match on Cislo with a ? parameter. String.Format inserts only the property
                ' name, and lCislo goes in as a value, so a number such as "." is compared as
                ' plain text.
                lKatalog = vTabulka.uow.FindObject(GetType(tKatalog), CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"),
                                                                                             lCislo))
                If lKatalog IsNot Nothing Then
                    ' A record found by number sets the key before GetOidOrginal is called. The
                    ' last argument of that call passes whether a record was found.
                    lOidKatalogu = lKatalog.Oid
                End If

                ' The steps below use lOidKatalogu after this call, both to fetch a record by key
                ' and as the Oid text of a new row.
                Dim lNajdeny As Boolean = lOriginalOID.GetOidOrginal(vTabulka.uow, OriginalOID.HladaneSkupiny.KATA,
                                                                     lCislo, lOidKatalogu, lKatalog IsNot Nothing)

                ' Second lookup, by key instead of by number. It finds a record stored under this
                ' key whose Cislo is not lCislo, since a record with lCislo would already have
                ' been found above.
                If lKatalog Is Nothing Then
                    lKatalog = lOriginalOID.GetObjectByKey(Of tKatalog)(vTabulka.uow, lOidKatalogu)
                End If

                ' Reached only when neither the number lookup nor the key lookup found a record.
                ' This is the only branch that writes anything.
                If lKatalog Is Nothing Then
                    Dim vRiadok As XPObjectObneDor
                    ' CInt turns the enum into its underlying number before ToString, so Charakter
                    ' is stored as digits, not as a member name such as Neskladová.
                    vRiadok = vTabulka.PridajRiadok(New String() {lOidKatalogu.ToString, lCislo, lNazov, CInt(lCharakter).ToString()})
                    ' Links MJ to the unit whose Kod is "ks". Nothing as the first argument means
                    ' no preloaded collection is given, unlike the posting builders, which pass an
                    ' XPCollectionSun.
                    vTabulka.PridajVazbu(Nothing, vRiadok, "MJ", "Kod", "ks", True)

                    ' The rate is matched by the string form of ZakladnaSadzbaDPH() against
                    ' Percento. This is the same comparison DajOidKatalogu builds as a criteria.
                    vTabulka.PridajVazbu(Nothing, vRiadok, "DphSadzba", "Percento",
                                         uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH().ToString, True)

                    ' Reads the new record back by the key written into its Oid field, so lKatalog
                    ' refers to it after the insert.
                    lKatalog = lOriginalOID.GetObjectByKey(Of tKatalog)(vTabulka.uow, lOidKatalogu)
                    ' The only commit in this method. When a record was found by number or by key,
                    ' nothing was changed and no commit happens.
                    uow.CommitChanges()

                End If
            End If
        End Using

        ' Returns the key of the found or newly written record, or the default key when the gate
        ' refused.
        Return lOidKatalogu
    End Function


    ''' <summary>
    ''' Returns the key of a catalog record for lCislo with the requested character, creating one if
    ''' needed. Unlike VytvorKatalogOriginalOid, it has no gate, never uses OriginalOID and sets
    ''' properties directly. There are three cases. If no record has that number, a new record is
    ''' created under lCislo. If a record has that number but another character, a new record is
    ''' created under the first free number made by appending "1". If the record matches, its key is
    ''' returned as is.
    ''' </summary>
    Public Shared Function DajOidKatalogu(lAplikaciaData As AplikaciaData, lCislo As String, lNazov As String,
                                          ByVal lCharakter As eCharakterKarty) As Guid
        ' New Guid gives the default value. Each of the three branches below overwrites it, so the
        ' caller always gets the key of a stored record.
        Dim vOid As New Guid

        Dim lKatalog As Data.tKatalog = Nothing
        Dim vKatalogNovy As Data.tKatalog = Nothing
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)


            ' Same parameterised exact match on Cislo as in VytvorKatalogOriginalOid, run on this
            ' method's own unit of work.
            lKatalog =
                uow.FindObject(GetType(Data.tKatalog),
                               CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), lCislo))


            ' No record with this number: create one under the requested number with the requested
            ' name and character.
            If lKatalog Is Nothing Then

                ' Created directly as an XPO object in uow rather than through TabulkaCiselnika,
                ' so each property is set one by one.
                lKatalog = New Data.tKatalog(uow)
                lKatalog.Cislo = lCislo
                lKatalog.Nazov = lNazov
                ' FindObject returns Nothing when no unit has Kod "ks", and MJ then stays empty.
                ' VytvorCiselnikMJ is the builder that adds that unit.
                lKatalog.MJ =
                    uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                ' The rate is looked up by the string form of ZakladnaSadzbaDPH() against
                ' Percento, the same match VytvorKatalogOriginalOid uses through PridajVazbu.
                lKatalog.DphSadzba =
                    uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"),
                                                                         uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH().ToString))
                lKatalog.Charakter = lCharakter
                ' Committed before vOid is read from the new object.
                uow.CommitChanges()
                vOid = lKatalog.Oid

            ElseIf lKatalog.Charakter <> lCharakter Then
                ' Probes numbers by appending "1" until FindObject finds nothing. For example,
                ' with lCislo "A" and both "A" and "A1" taken, it tries "A1" and then "A11", and
                ' uses "A11". The loop has no upper bound and ends only when a free number turns
                ' up.
                Dim bolVolneCislo As Boolean = False
                Do Until bolVolneCislo
                    ' lCislo is passed ByVal, the VB default, so the appended digits change only
                    ' this method's copy and not the caller's variable.
                    lCislo = lCislo & "1"
                    ' Same exact-match criteria as the first lookup, repeated with each longer
                    ' number until no record matches.
                    If uow.FindObject(GetType(Data.tKatalog),
                                      CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), lCislo)) Is Nothing _
                    Then
                        bolVolneCislo = True
                    End If
                Loop

                ' The existing record with the other character is left untouched. The new record
                ' gets the caller's name unchanged, and only its number differs from the one
                ' requested.
                vKatalogNovy = New Data.tKatalog(uow)
                vKatalogNovy.Cislo = lCislo
                vKatalogNovy.Nazov = lNazov
                ' Same "ks" unit lookup as in the first branch. If it finds nothing, MJ stays
                ' empty here too.
                vKatalogNovy.MJ =
                    uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                vKatalogNovy.DphSadzba =
                    uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"),
                                                                         uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH().ToString))
                vKatalogNovy.Charakter = lCharakter

                ' Commits the new record under the free number. The key read on the next step
                ' belongs to that record, not to the one found under lCislo.
                uow.CommitChanges()
                vOid = vKatalogNovy.Oid
            Else
                ' Number and character both match, so the existing key is returned and nothing is
                ' written or committed.
                vOid = lKatalog.Oid
            End If

        End Using
        Return vOid
    End Function


    ''' <summary>
    ''' Makes sure a warehouse numbered "00" exists. It follows the same steps as
    ''' VytvorKatalogOriginalOid: look up by number, ask OriginalOID for a key in group SKLA, then
    ''' look up by key. Only when both lookups find nothing is a row added, named "Hlavný sklad",
    ''' with AutomatickyZakladatKarty "True".
    ''' </summary>
    Public Shared Sub VytvorCiselnikSkadov(ByVal lAplikaciaData As AplikaciaData)
        Dim lTyp As Type

        lTyp = GetType(tSklad)

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            ' Gate on tSklad with eVsetky, the same check VytvorKartuBodkavSkladoch makes before
            ' walking the warehouses.
            If TabulkaCiselnika.PreverCiMozemKoliRocnejRobit(lAplikaciaData, lTyp, uow, eNaplnenieCiselnikov.eVsetky) _
            Then
                Dim lDauloadTabulkaCiselnika As Boolean = False
                ' Cislo comes before Oid here, unlike the catalog field list. The row array below
                ' is ordered number, key, name, flag, and swapping the first two would store the
                ' key as the number.
                Dim vFields As String() = {"Cislo", "Oid", "Nazov", "AutomatickyZakladatKarty"}
                Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, lDauloadTabulkaCiselnika, vFields, lTyp, uow)

                Dim lOriginalOID As New OriginalOID

                ' Replaced by the found warehouse's Oid when warehouse "00" exists. It is then
                ' handed to GetOidOrginal and used for the key lookup and the new row.
                Dim lOidSklad As New Guid
                ' The number "00" is fixed text passed as a criteria parameter. CType narrows the
                ' Object that the non-generic FindObject returns to tSklad.
                Dim lSklad As tSklad = CType(vTabulka.uow.FindObject(GetType(tSklad),
                                                                     CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"),
                                                                                            "00")), tSklad)
                If lSklad IsNot Nothing Then
                    lOidSklad = lSklad.Oid
                End If

                ' Asks OriginalOID for the key of warehouse "00" in group SKLA and passes whether
                ' a record was already found. The key lookup and the new row that follow both use
                ' lOidSklad.
                Dim lNajdeny As Boolean = lOriginalOID.GetOidOrginal(vTabulka.uow, OriginalOID.HladaneSkupiny.SKLA, "00",
                                                                     lOidSklad, lSklad IsNot Nothing)

                If lSklad Is Nothing Then
                    ' Key lookup for a warehouse stored under this key whose number is not "00".
                    lSklad = lOriginalOID.GetObjectByKey(Of tSklad)(vTabulka.uow, lOidSklad)
                End If

                If lSklad Is Nothing Then
                    ' The row array matches the field order Cislo, Oid, Nazov,
                    ' AutomatickyZakladatKarty, so the key text goes second and the flag goes last
                    ' as "True".
                    vTabulka.PridajRiadok(New String() {"00", lOidSklad.ToString, "Hlavný sklad", "True"})
                End If

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Adds six units of measure by Kod and Nazov. "ks" must stay among them, because both catalog
    ''' builders link new records to the unit with that code.
    ''' </summary>
    Public Shared Sub VytvorCiselnikMJ(ByVal lAplikaciaData As AplikaciaData)
        Dim vFields As String() = {"Kod", "Nazov"}
        ' Second argument True, as in the posting and customs builders. The unit of work is
        ' created inline and reachable only through vTabulka.
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, True, vFields, GetType(tMJ),
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        ' Kod "ks" is the value matched by the PridajVazbu call in VytvorKatalogOriginalOid and by
        ' the FindObject calls in DajOidKatalogu.
        vTabulka.PridajRiadok(New String() {"ks", "Kus"})
        vTabulka.PridajRiadok(New String() {"l", "Liter"})
        vTabulka.PridajRiadok(New String() {"m", "Meter"})
        vTabulka.PridajRiadok(New String() {"m2", "Meter štvorcový"})
        vTabulka.PridajRiadok(New String() {"kg", "Kilogram"})
        vTabulka.PridajRiadok(New String() {"g", "Gram"})
    End Sub

    ''' <summary>
    ''' Adds seven payment kinds with fixed keys and ties each code to a value of the DruhPlatidla
    ''' enumeration. It is the only builder here that marks its unit of work to ignore the locked
    ''' period before building the table. It also uses the PridajEnum overload that takes the code
    ''' text instead of a row object.
    ''' </summary>
    Public Shared Sub VytvorDruhPlatidlaShop(ByVal pAplikaciaData As AplikaciaData)
        Dim lTyp As Type = GetType(tDruhPlatidla)
        Using uow As New UnitOfWorkEcoSun(pAplikaciaData)

            ' Set before TabulkaCiselnika is built on this uow, so the flag is already in place
            ' for everything the table does through it.
            uow.IgnorovatZamknuteObdobie = True

            Dim lDauloadTabulkaCiselnika As Boolean = True
            ' This is the value passed as the constructor's second argument.
            Dim lTabulkaNieJeNaplneneDatami As Boolean = True
            ' Oid is the last field, so each row array ends with the fixed key in braces.
            ' OpravovatSumu and Nemenit go in as "True" or "False" text.
            Dim vFields As String() = {"Kod", "Nazov", "OpravovatSumu", "Nemenit", "Oid"}
            Dim vTabulka As New TabulkaCiselnika(pAplikaciaData, lTabulkaNieJeNaplneneDatami, vFields, lTyp, uow)

            ' Enumeration name used by every PridajEnum call below, together with the code held in
            ' lX at that moment.
            Dim lNazovEnumerationu As String = "DruhPlatidla"
            Dim lX As String
            ' Written in lower case, unlike the "True" and "False" literals elsewhere. The same
            ' value goes into Nemenit for all seven kinds.
            Dim lNemenitX As String = "true"

            ' lX is reassigned before each pair of calls, so PridajRiadok and the PridajEnum after
            ' it always name the same code.
            lX = "HOT"
            ' The key is fixed text rather than Guid.NewGuid, so every run names the same Oid for
            ' HOT. The other six kinds follow the same rule with their own keys.
            vTabulka.PridajRiadok(New String() {lX, "Hotovosť", "True", lNemenitX, "{97a23122-1635-4e56-800f-8f6676737c69}"})
            ' Code-based overload. The row is identified by lX, and the third argument is the enum
            ' value, 0 here.
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 0)

            lX = "PK"
            ' OpravovatSumu is "True" only for HOT, PK and QR. GL, DP, KUP and CV carry "False".
            vTabulka.PridajRiadok(New String() {lX, "Platobná karta", "True", lNemenitX, "{4d199231-8448-42f3-b9d6-8bc1ef540e6b}"})
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 1)

            lX = "GL"
            vTabulka.PridajRiadok(New String() {lX, "Gastro lístok", "False", lNemenitX, "{6b92ef7e-faee-4efc-a992-adabd944bb52}"})
            ' Enum value 2. Values rise by one per kind in the order the kinds are added, up to
            ' QR.
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 2)

            lX = "DP"
            vTabulka.PridajRiadok(New String() {lX, "Darčeková poukážka", "False", lNemenitX,
                                                "{96673d73-00b9-4ef5-8ed6-3c29d8eb88c0}"})
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 3)

            lX = "KUP"
            vTabulka.PridajRiadok(New String() {lX, "Kupón", "False", lNemenitX, "{c1c373a9-7f1f-41fe-8d62-31eedb9fc989}"})
            ' KUP takes 4, and QR after it takes 5.
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 4)

            lX = "QR"
            vTabulka.PridajRiadok(New String() {lX, "QR kód", "True", lNemenitX, "{8f3c7b6a-4e91-4d5a-9c2b-6c2e7a1f5d44}"})
            ' QR takes 5, which closes the run from 0 to 5 in order of addition.
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 5)

            lX = "CV"
            vTabulka.PridajRiadok(New String() {lX, "Centové vyrovnanie", "False", lNemenitX, "{af851dc6-40f0-4b3d-8a54-667ea351759c}"})
            ' CV breaks that sequence with 91, so enum values cannot be derived from the order in
            ' which kinds are added.
            vTabulka.PridajEnum(lX, lNazovEnumerationu, 91)
        End Using

    End Sub

    ''' <summary>
    ''' Adds 21 posting-account codes, each with a name, a display order and two enum values,
    ''' Pouzitie and Aplikacia. VytvorPredkontaciaOasis and VytvorPredkontaciaOasisNovy look up
    ''' these Kod values through PridajVazbu on tPredkontUcet, so renaming a code here breaks those
    ''' links.
    ''' </summary>
    Public Shared Sub VytvorPredkontUcetOasis(ByVal lAplikaciaData As AplikaciaData)
        ' Poradie is passed as text and runs from "1" to "21" in the order the rows are added,
        ' with no gaps.
        Dim vFields As String() = {"Kod", "Nazov", "Poradie"}
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, True, vFields, GetType(tPredkontUcet),
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        ' Neither column is in vFields. Both are filled for each row through PridajEnum with True
        ' as the last argument.
        Dim columnNamePouzitie As String = "Pouzitie"
        Dim columnNameAplikacia As String = "Aplikacia"
        Dim vRiadok As XPObjectObneDor = Nothing

        ' SX is the code that every neskladová row in both posting-definition builders links its
        ' UcetFaPolPk to.
        vRiadok = vTabulka.PridajRiadok(New String() {"SX", "Účet na neskladovej karte", "1"})
        ' Pouzitie 200 goes to the seventeen codes from SX through S4. FH, FT and FO take 100, and
        ' "-" takes -1.
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        ' Aplikacia is 11 for every code except "-", which takes 10.
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' From TV to KT the codes come in threes. The first letter follows the name: T for
        ' tovarovej skupine, S for sklade and K for skladovej karte. The second letter is shared
        ' within each three.
        vRiadok = vTabulka.PridajRiadok(New String() {"TV", "Výnosový účet na tovarovej skupine", "2"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        ' SV is the code every sales warehouse row in VytvorPredkontaciaOasis links as
        ' UcetFaPolPk.
        vRiadok = vTabulka.PridajRiadok(New String() {"SV", "Výnosový účet na sklade", "3"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"KV", "Výnosový účet na skladovej karte", "4"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"TN", "Nákladový účet na tovarovej skupine", "5"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        ' SN is linked as UcetSkladMdPk by the same sales warehouse rows.
        vRiadok = vTabulka.PridajRiadok(New String() {"SN", "Nákladový účet na sklade", "6"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"KN", "Nákladový účet na skladovej karte", "7"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' TO is linked as UcetSkladDlPk by the internal receipt row "21" in
        ' VytvorPredkontaciaOasis.
        vRiadok = vTabulka.PridajRiadok(New String() {"TO", "Účet obstarania na tovarovej skupine", "8"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        ' Each receipt warehouse row in VytvorPredkontaciaOasis links SO twice, once as
        ' UcetFaPolPk and once as UcetSkladDlPk.
        vRiadok = vTabulka.PridajRiadok(New String() {"SO", "Účet obstarania na sklade", "9"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"KO", "Účet obstarania na skladovej karte", "10"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' TT is linked as UcetSkladMdPk by the internal receipt row "21".
        vRiadok = vTabulka.PridajRiadok(New String() {"TT", "Skladový účet tovaru/materiálu na tovarovej skupine",
                                                      "11"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        ' ST is linked as UcetSkladMdPk by receipt rows and as UcetSkladDlPk by sales rows, so
        ' both directions depend on this code.
        vRiadok = vTabulka.PridajRiadok(New String() {"ST", "Skladový účet tovaru/materiálu na sklade", "12"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"KT", "Skladový účet tovaru/materiálu na skladovej karte",
                                                      "13"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' S1 to S4 keep S as the first letter, with a digit as the second character instead of a
        ' letter.
        vRiadok = vTabulka.PridajRiadok(New String() {"S1", "Účet 1 na sklade", "14"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"S2", "Účet 2 na sklade", "15"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"S3", "Účet 3 na sklade", "16"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"S4", "Účet 4 na sklade", "17"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            200, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' FH, FT and FO switch Pouzitie to 100 while keeping Aplikacia 11. They are the only codes
        ' with that Pouzitie value.
        vRiadok = vTabulka.PridajRiadok(New String() {"FH", "Účet dodávateľa/odberateľa na hlavičke faktúry", "18"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            100, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"FT", "Účet dodávateľa/odberateľa na type dokladu", "19"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            100, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)

        vRiadok = vTabulka.PridajRiadok(
            New String() {"FO", "Účet dodávateľa/odberateľa na karte organizácie", "20"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            100, True)
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            11, True)


        ' Kod "-" is linked wherever a posting definition leaves an account slot at "-". It is the
        ' only row with Pouzitie -1 and Aplikacia 10.
        vRiadok = vTabulka.PridajRiadok(New String() {"-", "Neúčtovať", "21"})
        vTabulka.PridajEnum(vRiadok, columnNamePouzitie,
                            -1, True)

        vTabulka.PridajEnum(vRiadok, columnNameAplikacia,
                            10, True)

    End Sub

    ''' <summary>
    ''' Adds 26 packaging materials, identified only by name, and places each in a four-level
    ''' classification through the enum columns Uroven1 to Uroven4. No level ever decreases down the
    ''' list. Rows that share Uroven3 also share Uroven1 and Uroven2: for example, Papier, Lepenka,
    ''' Nasávaná kartonáž and Kompozitný papier all have 3, 4 and 12 and differ only in Uroven4.
    ''' </summary>
    Public Shared Sub VytvorObalMaterial(ByVal lAplikaciaData As AplikaciaData)
        ' Nazov is the only text field. The four levels are not in vFields and are set by four
        ' PridajEnum calls after each row.
        Dim vFields As String() = {"Nazov"}
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, False, vFields, GetType(tObalovyMaterial), _
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        Dim columnNameUroven1 As String = "Uroven1"
        Dim columnNameUroven2 As String = "Uroven2"
        Dim columnNameUroven3 As String = "Uroven3"
        Dim columnNameUroven4 As String = "Uroven4"
        Dim vRiadok As XPObjectObneDor = Nothing

        vRiadok = vTabulka.PridajRiadok(New String() {"Sklo"})
        ' All four levels start at 1 for the first material. The last argument is True here, while
        ' VytvorSadzbuDSN passes False for its MJ column.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 1, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 1, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 1, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 1, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozitné sklo"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 1, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 1, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 1, True)
        ' Uroven4 is the only level that tells Sklo and Kompozitné sklo apart: 1 against 2.
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 2, True)

        ' Uroven1 moves to 2 for plastics and stays at 2 through the two PET rows.
        vRiadok = vTabulka.PridajRiadok(New String() {"LDPE"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 3, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"HDPE"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 4, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"PP"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 3, True)
        ' PP is the first plastic with its own Uroven3 value, 3, while LDPE and HDPE share 2.
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 5, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"PS"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 6, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"EPS"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 5, True)
        ' EPS and XPS share Uroven3 5 and differ only in Uroven4, 7 against 8.
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 7, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"XPS"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 8, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"PVC"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 6, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 9, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Iné plasty"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 7, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 10, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Biologicky rozložiteľné plasty"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 8, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozitné plasty"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 9, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 12, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"PET transparentný, farebný"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        ' Uroven2 value 3 starts with the PET rows, which keep Uroven1 2 like the other plastics.
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 10, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 13, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"PET nepriehľadný"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 2, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 11, True)
        ' The two PET rows share Uroven4 13 although their Uroven3 values differ, 10 against 11.
        ' Uroven4 alone therefore does not single out a row.
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 13, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Papier"})
        ' Paper group: all four rows have Uroven1 3, Uroven2 4 and Uroven3 12, and Uroven4 runs
        ' from 14 to 17.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 12, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 14, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Lepenka"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 12, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 15, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Nasávaná kartonáž"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 12, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 16, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozitný papier"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 3, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 12, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 17, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozit na báze lepenky (nápojový kartón)"})
        ' The beverage-carton composite gets levels no other row uses: 4, 5 and 13.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 4, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 13, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 18, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"Železné kovy"})
        ' Metals share Uroven1 5. Uroven2 splits them into 6 for the two iron rows and 7 for the
        ' two aluminium rows.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 6, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 14, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 19, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozitné železné kovy"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 6, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 14, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 20, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Hliník"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 7, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 15, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 21, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozitný hliník"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 5, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 7, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 15, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 22, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Drevo"})
        ' The wood rows take Uroven1 6 and Uroven2 8 and differ only in Uroven4, 23 against 24.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 6, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 8, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 16, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 23, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Kompozit s nedrevenými časťami"})
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 6, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 8, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 16, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 24, True)

        vRiadok = vTabulka.PridajRiadok(New String() {"Ostatné"})
        ' Ostatné closes the list with the highest value at every level: 7, 9, 17 and 25.
        vTabulka.PridajEnum(vRiadok, columnNameUroven1, 7, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven2, 9, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven3, 17, True)
        vTabulka.PridajEnum(vRiadok, columnNameUroven4, 25, True)

    End Sub

    ''' <summary>
    ''' Adds five HS codes with the Aplikacia enum. HH, TH, SH and KH take 11, and "-" takes 10, the
    ''' same split as in the account codes.
    ''' </summary>
    Public Shared Sub VytvorPredkontHsOasis(ByVal lAplikaciaData As AplikaciaData)
        Dim vFields As String() = {"Kod", "Nazov"}
        Dim vRiadok As XPObjectObneDor = Nothing
        Dim columnNameAplikacia As String = "Aplikacia"
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, True, vFields, GetType(tPredkontHs),
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        ' The first letter names the source given in the name (hlavička, tovarová skupina, sklad
        ' or karta), and H is the second letter of every non-dash code.
        vRiadok = vTabulka.PridajRiadok(New String() {"HH", "HS z hlavičky dokladu"})
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia, 11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"TH", "HS z tovarovej skupiny"})
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia, 11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"SH", "HS zo skladu"})
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia, 11, True)


        vRiadok = vTabulka.PridajRiadok(New String() {"KH", "HS z karty"})
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia, 11, True)

        ' Kod "-" is the code every PridajVazbu on vTabulkaHS looks up in both posting-definition
        ' builders, for all three HS slots of every row.
        vRiadok = vTabulka.PridajRiadok(New String() {"-", "Neúčtovať HS"})
        vTabulka.PridajEnum(vRiadok, columnNameAplikacia, 10, True)

    End Sub

    ''' <summary>
    ''' Adds a single profile row named "Základný". Nazov is the only field, and no enum or link
    ''' follows.
    ''' </summary>
    Public Shared Sub VytvorDotykProfilShop(ByVal lAplikaciaData As AplikaciaData)
        Dim vFields As String() = {"Nazov"}
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, True, vFields, GetType(tDotykProfil), _
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        vTabulka.PridajRiadok(New String() {"Základný"})

    End Sub

    ''' <summary>
    ''' Adds posting definitions per document type and card type, keyed "TTT-SS", where TTT is the
    ''' document type. Each row gets Tpoh and TypKarty enum values, then three account links and
    ''' three HS links. Keys come fresh from Guid.NewGuid on every call and Nemenit is "False".
    ''' VytvorPredkontaciaOasis, by contrast, writes fixed keys and Nemenit "True".
    ''' </summary>
    Public Shared Sub VytvorPredkontaciaOasisNovy(ByVal lAplikaciaData As AplikaciaData)
        Dim lTyp As Type = GetType(tPredkontaciaOasis)
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lTabulkaNieJeNaplneneDatami As Boolean = True
            ' Kod and VfpTypDokladu get the same text in every row, and TypDokladu repeats the
            ' first three digits. For example, "115-40" goes with "115-40" and "115".
            Dim vFields As String() = {"Kod", "VfpTypDokladu", "Nazov", "TypDokladu", "Nemenit", "Oid"}
            Dim vRiadok As XPObjectObneDor = Nothing

            Dim columnNameTpoh As String = "Tpoh"
            Dim columnNameTypKarty As String = "TypKarty"
            ' The table and the three lookup collections below all use the same uow, reached
            ' through vTabulka.uow.
            Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, lTabulkaNieJeNaplneneDatami, vFields, lTyp, uow)

            ' Links through this collection match tPredkontUcet by Kod and fill the properties
            ' ending in Pk, such as UcetFaPolPk.
            Dim vTabulkaUcty As New XPCollectionSun(vTabulka.uow, GetType(tPredkontUcet))
            ' Links through this collection match tUcetAnalytika by Ucet and fill UcetFaPol,
            ' UcetSkladMd and UcetSkladDl, the properties without the Pk suffix. Each row links
            ' each of its three account slots exactly once, in one form or the other.
            Dim vTabulkaUctyAnalytika As New XPCollectionSun(vTabulka.uow, GetType(tUcetAnalytika))
            ' HS links always use this collection with Kod "-", for HsFaPolPk, HsSkladMdPk and
            ' HsSkladDlPk in every row.
            Dim vTabulkaHS As New XPCollectionSun(vTabulka.uow, GetType(tPredkontHs))

            ' Text "False" goes into Nemenit for every row this builder adds.
            Dim lNemenit As String = "False"
            ' Guid.NewGuid makes a new key on each call, so running this builder twice names
            ' different Oids for the same Kod.
            vRiadok = vTabulka.PridajRiadok(New String() {"100-20", "100-20", "FD TUZ - tovar", "100",
                                                          lNemenit, Guid.NewGuid.ToString()})
            ' Tpoh follows the document type: 100 for 100 to 130, 150 for 150 and 153, 200 for 200
            ' to 218, and 250 for 250 and 253.
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            ' In the purchase types 100 to 118 and the sales types 200 to 218, the Kod suffix sets
            ' TypKarty: -20 gives 0, -10 gives 30, -30 gives -1, -40 gives 1 and -50 gives 2. The
            ' internal types 150, 153, 250 and 253, and row 204-40, pair suffixes with other
            ' values.
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            ' Tovar rows with Tpoh 100 link 131, 132 and 131 by Ucet to the item, stock debit and
            ' stock credit slots.
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"100-10", "100-10", "FD TUZ - neskladová", "100", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            ' Neskladová rows take SX by Kod for the item slot and "-" for both stock slots, all
            ' through vTabulkaUcty rather than the analytic collection.
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"100-30", "100-30", "FD TUZ -  iné, centové vyrovnanie",
                                                          "100", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            ' Centové vyrovnanie rows link only the item slot by Ucet, to 548 in the Tpoh 100
            ' types, and leave both stock slots at "-" by Kod.
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"100-40", "100-40", "FD TUZ -  iné, materiál", "100", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            ' Materiál rows with Tpoh 100 link 111, 112 and 111 by Ucet.
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Document type 101 repeats the four type-100 rows with the same links and enum
            ' values. Only Kod, name and TypDokladu change.
            vRiadok = vTabulka.PridajRiadok(New String() {"101-20", "101-20", "FD - zberný doklad tovar", "101", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"101-10", "101-10", "FD - zberný doklad neskladová položka",
                                                          "101", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"101-30", "101-30", "FD - zberný doklad, iné, centové vyrovanie",
                                                          "101", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"101-40", "101-40", "FD - zberný doklad materiál", "101",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Type 102 repeats the same four patterns once more, in the order -20, -10, -30, -40.
            vRiadok = vTabulka.PridajRiadok(New String() {"102-20", "102-20", "Príjem na paragón - tovar", "102",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"102-10", "102-10", "Príjem na paragón - neskladová položka",
                                                          "102", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"102-30", "102-30", "Príjem na paragón - iné, centové vyrovnanie",
                                                          "102", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"102-40", "102-40", "Príjem na paragón - materiál", "102",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Types 115, 116, 117 and 118 each repeat the four patterns in the same order, with
            ' identical links.
            vRiadok = vTabulka.PridajRiadok(New String() {"115-20", "115-20", "FD EU - tovar", "115", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"115-10", "115-10", "FD EU - neskladová položka", "115",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"115-30", "115-30", "FD EU - iné, centové vyrovnanie", "115",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"115-40", "115-40", "FD EU - materiál", "115", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"116-20", "116-20", "FD trojstranný obchod - tovar", "116",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"116-10", "116-10", "FD trojstranný obchod - neskladová položka",
                                                          "116", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"116-30", "116-30", "FD trojstranný obchod - iné, centové vyrovnanie",
                                                          "116", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"116-40", "116-40", "FD trojstranný obchod - materiál", "116",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"117-20", "117-20", "FD mimo EU - tovar", "117", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"117-10", "117-10", "FD mimo EU - neskladová položka", "117",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"117-30", "117-30", "FD mimo EU - iné, centové vyrovnanie",
                                                          "117", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"117-40", "117-40", "FD mimo EU - materiál", "117", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"118-20", "118-20", "FD TUZ samozdanenie - tovar", "118",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "131", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"118-10", "118-10", "FD TUZ samozdanenie - neskladová položka",
                                                          "118", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"118-30", "118-30", "FD TUZ samozdanenie - iné, centové vyrovnanie",
                                                          "118", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "548", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"118-40", "118-40", "FD TUZ samozdanenie - materiál", "118",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "111", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' JCD gets a single row in the neskladová style, with TypKarty 30, SX for the item
            ' slot and "-" for the stock slots, under Tpoh 100.
            vRiadok = vTabulka.PridajRiadok(New String() {"130-10", "130-10", "JCD", "130", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Internal receipts use a different suffix pairing: -10 gives TypKarty 0 and -20 gives
            ' 1. The item slot is "-" by Kod, and the stock slots link 132 and 621 by Ucet.
            vRiadok = vTabulka.PridajRiadok(New String() {"150-10", "150-10", "Príjem interný - tovar", "150", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "621", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' The materiál version links 112 and 621 to the stock slots.
            vRiadok = vTabulka.PridajRiadok(New String() {"150-20", "150-20", "Príjem interný - materiál", "150",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "621", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Transfer receipts under type 153 pair 132, or 112 for materiál, with 395 instead of
            ' 621, still under Tpoh 150.
            vRiadok = vTabulka.PridajRiadok(New String() {"153-10", "153-10", "Interný príjem prevod medzi skladmi - tovar",
                                                          "153", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "395", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"153-20", "153-20", "Interný príjem prevod medzi skladmi - materiál",
                                                          "153", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "395", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Sales tovar rows, under Tpoh 200, link 604, 504 and 132 by Ucet.
            vRiadok = vTabulka.PridajRiadok(New String() {"200-20", "200-20", "FV TUZ - tovar", "200", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"200-10", "200-10", "FV TUZ - neskladová", "200", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"200-30", "200-30", "FV TUZ -  iné, centové vyrovnanie", "200",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            ' Sales centové vyrovnanie rows link 648 where the purchase rows use 548.
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Sales materiál rows link 642, 501 and 112 by Ucet.
            vRiadok = vTabulka.PridajRiadok(New String() {"200-40", "200-40", "FV TUZ -  iné, materiál", "200", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"201-20", "201-20", "FV zberný doklad - tovar", "201", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"201-10", "201-10", "FV zberný doklad - neskladová", "201",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"201-30", "201-30", "FV zberný doklad -  iné, centové vyrovnanie",
                                                          "201", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"201-40", "201-40", "FV zberný doklad -  iné, materiál", "201",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"202-20", "202-20", "Výdaj na paragón - tovar", "202", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"202-10", "202-10", "Výdaj na paragón - neskladová", "202",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"202-30", "202-30", "Výdaj na paragón -  iné, centové vyrovnanie",
                                                          "202", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"202-40", "202-40", "Výdaj na paragón -  iné, materiál", "202",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Type 204 has only -20, -10 and -30 here. Its výrobok row is added further down under
            ' suffix -40, not -50.
            vRiadok = vTabulka.PridajRiadok(New String() {"204-20", "204-20", "SHOP - sklad tovar", "204", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"204-10", "204-10", "SHOP - neskladová", "204", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"204-30", "204-30", "SHOP -  iné, centové vyrovnanie", "204", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"215-20", "215-20", "FV EU - tovar", "215", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"215-10", "215-10", "FV EU - neskladová", "215", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"215-30", "215-30", "FV EU -  iné, centové vyrovnanie", "215",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"215-40", "215-40", "FV EU -  iné, materiál", "215", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"216-20", "216-20", "FV trojstranný obchod - tovar", "216",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"216-10", "216-10", "FV trojstranný obchod - neskladová", "216",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"216-30", "216-30", "FV trojstranný obchod -  iné, centové vyrovnanie",
                                                          "216", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"216-40", "216-40", "FV trojstranný obchod -  iné, materiál",
                                                          "216", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"217-20", "217-20", "FV mimo EU - tovar", "217", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"217-10", "217-10", "FV mimo EU - neskladová", "217", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"217-30", "217-30", "FV mimo EU -  iné, centové vyrovnanie",
                                                          "217", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"217-40", "217-40", "FV mimo EU -  iné, materiál", "217",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Type 218 repeats the sales patterns for -20, -10, -30 and -40 with the same accounts
            ' as 200.
            vRiadok = vTabulka.PridajRiadok(New String() {"218-20", "218-20", "FV  TUZ prenos daňovej povinnosti - tovar",
                                                          "218", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "604", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "504", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"218-10", "218-10", "FV  TUZ prenos daňovej povinnosti - neskladová",
                                                          "218", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"218-30", "218-30",
                                                          "FV  TUZ prenos daňovej povinnosti -  iné, centové vyrovnanie",
                                                          "218", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, -1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "648", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"218-40", "218-40", "FV  TUZ prenos daňovej povinnosti -  iné, materiál",
                                                          "218", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "642", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Internal issues under type 250: -10 gives TypKarty 0 and -20 gives 1. The stock
            ' debit slot is 501, and the credit slot is 132 or 112.
            vRiadok = vTabulka.PridajRiadok(New String() {"250-10", "250-10", "Výdaj interný - tovar", "250", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 250, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"250-20", "250-20", "Výdaj interný - materiál", "250", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 250, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "501", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Transfer issues under type 253 put 395 on the debit side, while the 153 receipts put
            ' it on the credit side.
            vRiadok = vTabulka.PridajRiadok(New String() {"253-10", "253-10", "Interný výdaj prevod medzi skladmi - tovar",
                                                          "253", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 250, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "395", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "132", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"253-20", "253-20", "Interný výdaj prevod medzi skladmi - materiál",
                                                          "253", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 250, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "395", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "112", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' The výrobok rows are added after all the other groups, out of Kod order. 150-30
            ' takes TypKarty 2 and links 123 and 613 to the stock slots.
            vRiadok = vTabulka.PridajRiadok(New String() {"150-30", "150-30", "Príjem interný - výrobok", "150", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' 153-30 pairs 123 with 395, like the other transfer receipts.
            vRiadok = vTabulka.PridajRiadok(New String() {"153-30", "153-30", "Interný príjem prevod medzi skladmi - výrobok",
                                                          "153", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "395", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Sales výrobok rows take TypKarty 2 and link 601, 613 and 123 by Ucet.
            vRiadok = vTabulka.PridajRiadok(New String() {"200-50", "200-50", "FV TUZ - výrobok", "200", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"201-50", "201-50", "FV TUZ - výrobok", "201", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"202-50", "202-50", "Výdaj na paragón - výrobok", "202", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' Suffix -40 gets TypKarty 2 here, not 1 as -40 gets in the other groups.
            vRiadok = vTabulka.PridajRiadok(New String() {"204-40", "204-40", "SHOP - výrobok", "204", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"215-50", "215-50", "FV EU - výrobok", "215", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"216-50", "216-50", "FV trojstranný obchod - výrobok", "216",
                                                          lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"217-50", "217-50", "FV mimo EU - výrobok", "217", lNemenit,
                                                          Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            vRiadok = vTabulka.PridajRiadok(New String() {"218-50", "218-50", "FV TUZ prenos daňovej povinnosti - výrobok",
                                                          "218", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)


            ' 253-30 keeps Tpoh 250 but links its item slot by Ucet to 601. 253-10 and 253-20
            ' leave that slot at "-" by Kod.
            vRiadok = vTabulka.PridajRiadok(New String() {"253-30", "253-30", "Interný výdaj prevod medzi skladmi - výrobok",
                                                          "253", lNemenit, Guid.NewGuid.ToString()})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 250, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 2, True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetFaPol", "Ucet", "601", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladMd", "Ucet", "613", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUctyAnalytika, vRiadok, "UcetSkladDl", "Ucet", "123", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)
        End Using
    End Sub


    ''' <summary>
    ''' Adds 35 posting definitions keyed "01" to "35", with fixed keys and Nemenit "True". Every
    ''' account link goes through tPredkontUcet by Kod, so every account code used here must already
    ''' exist from VytvorPredkontUcetOasis. No tUcetAnalytika collection is used.
    ''' </summary>
    Public Shared Sub VytvorPredkontaciaOasis(ByVal lAplikaciaData As AplikaciaData)
        Dim lTyp As Type = GetType(tPredkontaciaOasis)
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lTabulkaNieJeNaplneneDatami As Boolean = True
            ' Same field order as the Novy builder: Kod, VfpTypDokladu, name, TypDokladu, Nemenit
            ' and then the key.
            Dim vFields As String() = {"Kod", "VfpTypDokladu", "Nazov", "TypDokladu", "Nemenit", "Oid"}
            Dim vRiadok As XPObjectObneDor = Nothing

            Dim columnNameTpoh As String = "Tpoh"
            Dim columnNameTypKarty As String = "TypKarty"
            Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, lTabulkaNieJeNaplneneDatami, vFields, lTyp, uow)

            ' Only the two Kod-matched collections are built, so every account link targets a
            ' property ending in Pk.
            Dim vTabulkaUcty As New XPCollectionSun(vTabulka.uow, GetType(tPredkontUcet))
            Dim vTabulkaHS As New XPCollectionSun(vTabulka.uow, GetType(tPredkontHs))

            ' Text "True" goes into Nemenit for every row, the opposite of the Novy builder.
            Dim lNemenit As String = "True"

            ' The key is fixed text, so each run names the same Oid for code "01". The other 34
            ' rows do the same with their own keys.
            vRiadok = vTabulka.PridajRiadok(New String() {"01", "01", "FD-sklad tovar", "100", lNemenit,
                                                          "{157a04c4-9150-4783-a1d9-7da465bb0b04}"})
            ' Tpoh is 100 for document types 100 to 118, 150 for type 150 and 200 for types 200 to
            ' 205.
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            ' Receipt warehouse rows link SO, ST and SO to the item, stock debit and stock credit
            ' slots.
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"02", "02", "FD-sklad materiál", "100", lNemenit,
                                                          "{7d691196-44ad-452a-9753-779f12965ce3}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            ' Tovar and materiál rows differ only in TypKarty, 0 against 1. Their account codes
            ' are the same.
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Neskladová rows take TypKarty 30, with SX for the item slot and "-" for both stock
            ' slots.
            vRiadok = vTabulka.PridajRiadok(New String() {"03", "03", "FD-neskladová položka", "100", lNemenit,
                                                          "{117f1ff8-5f11-4875-9179-5108674c1f51}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Types 101 and 102 repeat the tovar and materiál pair without a neskladová row.
            vRiadok = vTabulka.PridajRiadok(New String() {"04", "04", "FD-zberný doklad sklad tovar", "101", lNemenit,
                                                          "{d365e473-a89a-45e1-98bc-fbda450d8a51}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"05", "05", "FD-zberný doklad sklad materiál", "101", lNemenit,
                                                          "{953c00c5-0e96-449c-abea-62dff5f2a7fd}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"06", "06", "Príjem na paragón sklad tovar", "102", lNemenit,
                                                          "{c78ba715-5209-4a51-9c74-babdd6f71237}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"07", "07", "Príjem na paragón sklad materiál", "102", lNemenit,
                                                          "{f191c374-f75c-4cf7-9534-fbaa4558eb44}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Row "08", type 105, is one of the two rows with TypKarty 20. It links like a
            ' neskladová row: SX, then "-" twice.
            vRiadok = vTabulka.PridajRiadok(New String() {"08", "08", "Príjem tovaru od komitenta", "105", lNemenit,
                                                          "{c4200c3b-f90e-4cb5-82ef-e9ffa81e310c}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 20, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Types 115, 116, 117 and 118 each add tovar, materiál and neskladová rows, in that
            ' order.
            vRiadok = vTabulka.PridajRiadok(New String() {"09", "09", "FD- sklad tovar EU", "115", lNemenit,
                                                          "{94872a71-9deb-4652-b9c3-d5c2b3d5d6e7}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"10", "10", "FD- sklad materiál EU", "115", lNemenit,
                                                          "{73805edb-6a33-466a-9c70-d7e7071de919}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"11", "11", "FD- neskladová položka EU", "115", lNemenit,
                                                          "{0b12934c-63c5-44ee-abb1-bb972f64ea72}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"12", "12", "FD- sklad tovar trojstranný obchod", "116", lNemenit,
                                                          "{aa6adc70-e0ba-4f1c-b2da-646356f056f1}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"13", "13", "FD- sklad materiál trojstranný obchod", "116", lNemenit,
                                                          "{924eacec-eefd-488f-8913-eef5a6e57190}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"14", "14", "FD- neskladová položka trojstranný obchod", "116", lNemenit,
                                                          "{c1c2a7fe-d1b7-4e8b-b95c-2f19158a4f21}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"15", "15", "FD- sklad tovar mimo EU", "117", lNemenit,
                                                          "{b7eca9d9-0733-45be-b495-04f5eedc04af}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"16", "16", "FD- sklad materiál mimo EU", "117", lNemenit,
                                                          "{1ebc63a0-b682-45d1-bd82-ee5ec07765a2}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"17", "17", "FD- neskladová položka mimo EU", "117", lNemenit,
                                                          "{ad46a3a3-aaff-4718-8552-97a09514e3a6}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"18", "18", "FD- sklad tovar TUZ samozdanenie", "118", lNemenit,
                                                          "{07ba53dd-1783-47da-8d9b-8f3457b30cbe}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"19", "19", "FD- sklad materiál TUZ samozdanenie", "118", lNemenit,
                                                          "{0f6911a5-ede8-4da2-a608-b6ace51689b2}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "SO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"20", "20", "FD- neskladová položka TUZ samozdanenie", "118", lNemenit,
                                                          "{3e13c739-3e75-4499-b96e-3622845c26fb}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 100, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Row "21" is the only row with Tpoh 150. It has no item account, TT on the stock
            ' debit side and TO on the credit side.
            vRiadok = vTabulka.PridajRiadok(New String() {"21", "21", "Príjem interný", "150", lNemenit,
                                                          "{d366ebf9-4fdb-4f92-90f1-e7352022a94c}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 150, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "TT", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "TO", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Sales warehouse rows link SV, SN and ST to the item, stock debit and stock credit
            ' slots.
            vRiadok = vTabulka.PridajRiadok(New String() {"22", "22", "FV-sklad tovar", "200", lNemenit,
                                                          "{644456ed-3606-48e5-9f24-3a562791f5ea}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"23", "23", "FV-sklad materiál", "200", lNemenit,
                                                          "{abcf988a-91be-417d-8d11-c4003ca2a4c3}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"24", "24", "FV-neskladová položka", "200", lNemenit,
                                                          "{c9e7a66a-af39-44a0-916a-560a9f81d7ee}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"25", "25", "FV-zberný doklad sklad tovar", "201", lNemenit,
                                                          "{5ede8352-d491-42d9-adb0-961ab6fce76d}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"26", "26", "FV-zberný doklad sklad materiál", "201", lNemenit,
                                                          "{4e4f8124-c57a-402f-84e5-87d593056b01}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"27", "27", "Výdaj na paragón sklad tovar", "202", lNemenit,
                                                          "{071f2512-55a9-4374-bbfa-78f6da5450aa}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"28", "28", "Výdaj na paragón sklad materiál", "202", lNemenit,
                                                          "{481f1541-eff7-441d-a679-875dd71a9633}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Type 203 appears only in this builder, with tovar, materiál and neskladová rows.
            vRiadok = vTabulka.PridajRiadok(New String() {"29", "29", "ERP- sklad tovar", "203", lNemenit,
                                                          "{492e2164-0fe4-4e9d-bf8e-963d625e0303}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"30", "30", "ERP- sklad materiál", "203", lNemenit,
                                                          "{29804ecd-dd0f-4134-8b50-5dcfc89e448b}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"31", "31", "ERP-neskladová položka", "203", lNemenit,
                                                          "{e802f94c-9f1b-440e-89c7-57b76bd06940}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"32", "32", "SHOP- sklad tovar", "204", lNemenit,
                                                          "{0e78abb0-f2bc-431f-a698-af9f5128b6e2}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 0, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"33", "33", "SHOP- sklad materiál", "204", lNemenit,
                                                          "{37d45eac-db49-48a7-a80f-746662fcc0ae}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 1, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            vRiadok = vTabulka.PridajRiadok(New String() {"34", "34", "SHOP- neskladová položka", "204", lNemenit,
                                                          "{4be2a771-1f66-4e98-8cc8-24ec2c1656e9}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 30, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SX", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

            ' Row "35" is the other row with TypKarty 20. Unlike "08", it links like a sales
            ' warehouse row: SV, SN and ST.
            vRiadok = vTabulka.PridajRiadok(New String() {"35", "35", "FV- komis", "205", lNemenit,
                                                          "{2c5f0ea6-c432-4eb8-840e-f9694ac19bb0}"})
            vTabulka.PridajEnum(vRiadok, columnNameTpoh, 200, True)
            vTabulka.PridajEnum(vRiadok, columnNameTypKarty, 20, True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetFaPolPk", "Kod", "SV", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsFaPolPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladMdPk", "Kod", "SN", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladMdPk", "Kod", "-", True)
            vTabulka.PridajVazbu(vTabulkaUcty, vRiadok, "UcetSkladDlPk", "Kod", "ST", True)
            vTabulka.PridajVazbu(vTabulkaHS, vRiadok, "HsSkladDlPk", "Kod", "-", True)

        End Using
    End Sub

    ''' <summary>
    ''' Adds customs-tariff headings, each with a name and two flag fields. Codes are free text:
    ''' most are four digits, "7221 00" and "7223 00" carry a space and two more digits, and "IO"
    ''' and "MT" are letters.
    ''' </summary>
    Public Shared Sub VytvorColnySadzobnik(ByVal lAplikaciaData As AplikaciaData)
        ' Komodita and BRILETOR are written as "True" or "False" text in the order of vFields.
        Dim vFields As String() = {"Kod", "Nazov", "Komodita", "BRILETOR"}
        ' Each returned row is assigned here, but no PridajEnum or PridajVazbu follows in this
        ' method, because both flags are text fields in vFields.
        Dim vRiadok As XPObjectObneDor = Nothing
        Dim vTabulka As New TabulkaCiselnika(lAplikaciaData, True, vFields, GetType(tColnySadzobnik),
                                             New UnitOfWorkEcoSun(lAplikaciaData))

        ' Headings 1001 to 1008 are the cereals, and 1201 to 1214 the seeds and fodder. All have
        ' Komodita "True" and BRILETOR "False".
        vRiadok = vTabulka.PridajRiadok(New String() {"1001", "Pšenica a súraž", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1002", "Raž", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1003", "Jačmeň", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1004", "Ovos", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1005", "Kukurica", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1006", "Ryža", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1007", "Zrná ciroku", "True", "False"})

        ' Names are stored exactly as written, including the trailing spaces on some rows, such as
        ' 1202 and 1211.
        vRiadok = vTabulka.PridajRiadok(New String() {"1008", "Pohánka, proso a lesknica kanárska, ostatné obilniny",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1201", "Sójové bôby, tiež drvené", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1202",
                                                      "Arašidové oriešky, nepražené ani inak tepelne neupravené, tiež lúpané alebo drvené ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1203", "Kopra", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1204", "Ľanové semená, tiež drvené", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1205", "Semená repky alebo semená repky olejnej, tiež drvené",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1206", "Slnečnicové semená, tiež drvené", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1207", "Ostatné olejnaté semená a olejnaté plody, tiež drvené",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1208",
                                                      "Múka a krupica z olejnatých semien alebo olejnatých plodov, z iných ako horčičných semien",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1209", "Semená, plody a výtrusy druhov používaných na siatie",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1210",
                                                      "Chmeľové šištičky, čerstvé alebo sušené, tiež mleté, v prášku aleb vo forme peliet, lupulin",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1211",
                                                      "Rastliny a časti rastlín (vrátane semien a plodov) druhov používaných hlavne v parfumérii ",
                                                      "True", "False"})

        ' 1212 is added with an empty name, as are 7214 and 7215 further down.
        vRiadok = vTabulka.PridajRiadok(New String() {"1212", String.Empty, "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1213",
                                                      "Obilná slama a plevy, nespracované, tiež rezané, mleté, lisované alebo vo forme peliet",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"1214",
                                                      "Kvaka, kŕmna repa, kŕmne korene, seno, lucerna (alfalfa), ďatelina, vičenec (hedysárum)",
                                                      "True", "False"})

        ' The two spirits rows are the only ones with Komodita "False" and BRILETOR "True".
        vRiadok = vTabulka.PridajRiadok(New String() {"2207", "Sledovanie liehu - etylalkohol", "False", "True"})

        vRiadok = vTabulka.PridajRiadok(New String() {"2208", "Sledovanie liehu - alkohol", "False", "True"})


        ' Headings 7201 to 7229 are iron and steel, and 7301 to 7314 articles of it. All have
        ' Komodita "True" and BRILETOR "False".
        vRiadok = vTabulka.PridajRiadok(New String() {"7201",
                                                      "Surové železo a vysokopecná zrkadlovina v bochníkoch, v blokoch alebo v ostatných ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7202", "Ferozliatiny", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7203",
                                                      "Výrobky zo železa získané priamou redukciou železnej rudy a ostatné hubovité železo, v kusoch",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7204", "Pretavený odpad zo železa alebo ocele v ingotoch", "True",
                                                      "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7205",
                                                      "Granuly a prášok, zo surového železa, vysokopecnej zrkadloviny, železa alebo ocele",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7206",
                                                      "Železo a nelegovaná oceľ v ingotoch alebo ostatných základných tvaroch (okrem železa položky 7203)",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7207", "Polotovary zo železa alebo z nelegovanej ocele", "True",
                                                      "False"})

        ' 7208, 7209 and 7210 share the same name text, so only Kod tells them apart.
        vRiadok = vTabulka.PridajRiadok(New String() {"7208",
                                                      "Ploché valcované výrobky zo železa alebo nelegovanej ocele, so šírkou 600 mm alebo ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7209",
                                                      "Ploché valcované výrobky zo železa alebo nelegovanej ocele, so šírkou 600 mm alebo ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7210",
                                                      "Ploché valcované výrobky zo železa alebo nelegovanej ocele, so šírkou 600 mm alebo ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7211",
                                                      "Ploché vlacované výrobky zo železa alebo nelegovanej ocele, so šírkou menšou ako ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7212",
                                                      "Ploché valcované výrobky zo železa alebo nelegovanej ocele, so šírkou menšou ako ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7213",
                                                      "Tyče a prúty, valcované za tepla, v nepravidelne navinutých zvitkoch, zo železa ",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7214", String.Empty, "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7215", String.Empty, "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7216", "Uholníky, tvarovky a profily zo železa alebo z nelegovanej ocele",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7217", "Drôty zo železa alebo z nelegovanej ocele", "True",
                                                      "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7218", "Nehrdzavejúca oceľ v ingotoch alebo v ostatných základných tvaroch; polotvary z nehrdzavej",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7219",
                                                      "Ploché valcované výrobky z nehrdzavejúcej ocele so šírkou 600 mm alebo väčšou",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7220", "Ploché valcované výrobky z nehrdzavejúcej ocele so šírkou menšou ako 600 mm",
                                                      "True", "False"})

        ' The space in "7221 00" is part of the code, so an exact-match lookup by "7221" would not
        ' find this row.
        vRiadok = vTabulka.PridajRiadok(New String() {"7221 00",
                                                      "Tyče a prúty, valcované za tepla, v nepravidelne navinutých zvitkoch, z nehrdzavej",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7222",
                                                      "Ostatné tyče a prúty z nehrdzavejúcej ocele, uholníky, tvarovky a profily z nehrdzavejúcej ocele",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7223 00", "Drôty z nehrdzavejúcej ocele", "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7224", "Ostatná legovaná oceľ v ingotoch alebo v ostatných základných tvaroch; polotovary z ostatnej leg",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7225", "Ploché valcované výrobky z ostatnej legovanej ocele so šírkou 600 mm alebo väčšou",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7226", "Ploché valcované výrobky z osatnej legovanej ocele, so šírkou menšou ako 600 mm",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7227", "Tyče a prúty, valcované za tepla, v nepravidelne navinutých zvitkoch, z ostatnej legovanej ocele",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7228", "Tyče a prúty z ostatnej legovanej ocele; duté vrtné tyče a prúty, z legovanej alebo neleg",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7229", "Drôty z ostatnej legovanej", "True", "False"})

        ' Only three 73xx headings are added: 7301, 7308 and 7314.
        vRiadok = vTabulka.PridajRiadok(New String() {"7301", "Štetovnice zo železa alebo ocele, tiež vŕtané, rezané alebo vyrobené zo zostavených prvkov; zvárané",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7308", "Konštrukcie (okrem montovaných stavieb položky 9406) a časti konštrukcií (napríklad mosty, časti",
                                                      "True", "False"})

        vRiadok = vTabulka.PridajRiadok(New String() {"7314", "Tkaniny (vrátane nekonečných pásov),miežky (rošty), sieťovina a pletivo, ....",
                                                      "True", "False"})

        ' IO and MT close the list with letter codes and the same flag pair as the numbered
        ' headings.
        vRiadok = vTabulka.PridajRiadok(New String() {"IO", "Integrované obvody", "True", "False"})


        vRiadok = vTabulka.PridajRiadok(New String() {"MT", "Mobilné telefóny", "True", "False"})
    End Sub

    Public Shared Sub SumujPolozky(VeDoklad As tDokladVE)

    End Sub

End Class
