' Defines the validation rules for a tUkolovyListok record and registers them with the validator.
' The validator's Init registers each rule object through PridajPravidlo, in order, and leaves
' some time and operation rules out depending on application flags. Each rule names the property
' it reports on in PropertyName. Its Validacia casts the record, returns False on failure and
' leaves the message in Sprava and the severity in TypChyby. Application flags such as Rallevik
' and Nortevik switch individual checks on or off inside the rules, and the ticket type decides
' between two rule sets: real-time scanned tickets skip the date, quantity and time checks and
' instead get serial number, box, panel and predecessor-operation checks. The commit and delete
' rules block changes when the production order is closed, and on commit they also look for
' duplicate scans and missing predecessor operations.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
''' <summary>
''' Validator for tUkolovyListok records; the rules are private nested classes, except the commit
''' and delete rules, which are public.
''' </summary>
Public Class tUkolovyListokValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Passes the application data to the base class, which makes it available to Init as
    ''' oAplikaciaData.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Calls the base Init before adding this validator's rules, then registers each rule with Me
    ''' as its owner; each call creates a new rule instance.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaStredisko, Me)
        PridajPravidlo(New ValidaciaZmena, Me)
        PridajPravidlo(New ValidaciaPracovnik, Me)
        PridajPravidlo(New ValidaciaVyrobok, Me)
        PridajPravidlo(New ValidaciaKusyDobre, Me)
        PridajPravidlo(New ValidaciaKusyZle, Me)
        PridajPravidlo(New ValidaciaKusyOpravene, Me)
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
        PridajPravidlo(New ValidaciaVyrobnaOperacia, Me)
        PridajPravidlo(New ValidaciaPoradoveCislo, Me)
        PridajPravidlo(New ValidaciaSerioveCislo, Me)
        PridajPravidlo(New ValidaciaCisloBoxu, Me)
        PridajPravidlo(New ValidaciaCisloPanelu, Me)

        ' The time rules are added only when neither Velvorix nor Zalsania is set. The
        ' OperaciaVN rule is added only when Velvorix is not set.
        If Not oAplikaciaData.SpolocneAppData.Velvorix Then
            ' The time rules below sit inside the Velvorix check, so both flags must be off for
            ' them to run. ValidaciaOperacia needs only Velvorix to be off.
            If Not oAplikaciaData.SpolocneAppData.Zalsania Then
                PridajPravidlo(New ValidaciaCasZmena, Me)
                PridajPravidlo(New ValidaciaCasOperacia, Me)
            End If
            PridajPravidlo(New ValidaciaOperacia, Me)
        End If
    End Sub

    ''' <summary>
    ''' Requires a date on every ticket except real-time scanned ones, and fills in the current date
    ''' for new tickets.
    ''' </summary>
    Private Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Datum"
        End Sub

        ''' <summary>
        ''' Sets the shared message and severity that Validacia reports on failure.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum musí byť zadaný"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Runs after the base defaults. A real-time scanned ticket keeps whatever date it already
        ''' has; every other type gets Now, which includes the time of day.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal Objekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(Objekt)
            With DirectCast(Objekt, tUkolovyListok)
                If .Typ <> eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    .Datum = Now
                End If
            End With
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets Sprava and TypChyby at the start of every run, as every rule with a default
            ' message does, so a message from an earlier failure is not carried into this one.
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If
                ' Comparing a Date with Nothing tests for the default Date value, so only a date
                ' that was never set fails.
                If .Datum = Nothing Then Return False
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Each of the three rules that follow checks one required reference only when Nortevik is on;
    ''' with Nortevik off they always pass.
    ''' </summary>
    Private Class ValidaciaStredisko
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Stredisko musí byť vybrané"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                ' The cost centre, shift and worker are each required only when Nortevik is
                ' set.
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Nortevik Then
                    If .HS Is Nothing Then Return False
                End If
            End With
            Return True
        End Function
    End Class

    Private Class ValidaciaZmena
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Zmena!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Zmena musí byť vybraná"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Nortevik Then
                    If .Zmena Is Nothing Then Return False
                End If
            End With
            Return True
        End Function
    End Class

    Private Class ValidaciaPracovnik
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Pracovnik!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pracovník musí byť vybraný"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Nortevik Then
                    If .Pracovnik Is Nothing Then Return False
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Checks the shift time and, together with ValidaciaCasOperacia, makes sure some time is
    ''' entered when the configuration asks for it.
    ''' </summary>
    Private Class ValidaciaCasZmena
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "CasZaZmenu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nesprávna hodnota času za zmenu"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If
                ' Under Rallevik only MnozstvoCasuE is checked, and a zero duration fails.
                If .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    ' Example under Rallevik: a MnozstvoCasuE of zero seconds fails with its own
                    ' message, and a duration of 90 seconds passes. CasZaZmenu and CasZaOperaciu
                    ' are not looked at in this branch.
                    If .MnozstvoCasuE.TotalSeconds = 0 Then
                        Sprava = "Čas musí byť zadaný"
                        Return False
                    End If
                Else
                    ' A negative shift time always fails with the default message.
                    If .CasZaZmenu < 0 Then Return False
                    ' With configuration Ine, a ticket passes when it has either a shift time or
                    ' an operation time. Example: CasZaZmenu 0 with CasZaOperaciu 2.5 passes here,
                    ' and 0 with 0 fails.
                    If .CasZaZmenu = 0 AndAlso .CasZaOperaciu = Nothing AndAlso .CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.Ine Then Sprava = "Minimálne čas za zmenu musí byť zadaný" : Return False
                    ' With configuration iba_Zmena, the shift time alone must be non-zero.
                    ' Example: CasZaZmenu 0 fails even when CasZaOperaciu is 2.5.
                    If .CasZaZmenu = 0 AndAlso .CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.iba_Zmena Then Sprava = "Čas za zmenu musí byť zadaný" : Return False
                End If
            End With

            Return True
        End Function

    End Class

    ''' <summary>
    ''' Requires a product on the ticket.
    ''' </summary>
    Private Class ValidaciaVyrobok
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Vyrobok!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Výrobok musí byť vybraný"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' Under Rak or Velvorix the product is never checked.
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Rak Then Return True
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Velvorix Then Return True
            With DirectCast(BussinessObjekt, tUkolovyListok)
                ' Under Rallevik a product may be left empty only when there is no production
                ' order. Otherwise it is always required, unless Rak or Velvorix skipped the
                ' rule above.
                If .Vyrobok Is Nothing Then
                    ' Example under Rallevik: no product and no production order passes; no
                    ' product but a production order set fails.
                    If .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                        If .VyrobnyPrikaz IsNot Nothing Then Return False
                    Else
                        Return False
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires OperaciaVN. Init adds this rule only when Velvorix is off.
    ''' </summary>
    Private Class ValidaciaOperacia
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = $"{NameOf(tUkolovyListok.OperaciaVN)}!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Operácia musí byť vybraná."
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Rak Then Return True
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Rallevik Then Return True

            With DirectCast(BussinessObjekt, tUkolovyListok)
                ' OperaciaVN is required except under Rak or Rallevik and for real-time
                ' scanned tickets.
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then Return True
                If .OperaciaVN Is Nothing Then Return False
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires the production operation under Rallevik; with Rallevik off the rule passes in every
    ''' case.
    ''' </summary>
    Private Class ValidaciaVyrobnaOperacia
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = $"{NameOf(tUkolovyListok.VyrobnaOperacia)}!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Operácia musí byť vybraná!"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            With DirectCast(BussinessObjekt, tUkolovyListok)
                ' Under Rallevik VyrobnaOperacia is required for every ticket type; without
                ' Rallevik this rule always passes.
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    If .VyrobnaOperacia Is Nothing Then Return False
                    Return True
                End If
            End With
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Rak Then Return True
            Return True
        End Function
    End Class

    ''' <summary>
    ''' This rule has no default message, so it sets Sprava and TypChyby itself just before it
    ''' returns False.
    ''' </summary>
    Private Class ValidaciaPoradoveCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            ' NameOf ties PropertyName to the property, so renaming the property without updating
            ' this rule fails at compile time.
            PropertyName = $"{NameOf(tUkolovyListok.PoradoveCislo)}"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                        ' PoradoveCislo is required only for real-time scanned tickets under
                        ' Rallevik; 0 counts as not entered.
                        If .PoradoveCislo = 0 Then
                            Sprava = "Poradové číslo musí byť zadané"
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Checks the serial number of real-time scanned tickets under Rallevik. The number must be
    ''' present unless the operation says not to record it, and its length must match the configured
    ''' format.
    ''' </summary>
    Private Class ValidaciaSerioveCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = $"{NameOf(tUkolovyListok.SerioveCislo)}"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                        ' Without a production operation this line does not exit, so the serial
                        ' number is then required.
                        If .VyrobnaOperacia IsNot Nothing AndAlso .VyrobnaOperacia.DajRallevik_NahravatSerioveCislo = False Then Return True
                        If .SerioveCislo.IsEmpty Then
                            Sprava = "Sériové číslo musí byť zadané"
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If

                        ' Reads the length format from the global settings.
                        ' RallevikPocetZnakov.Vyhovuje checks the serial number's length against
                        ' that format and, through the ByRef flag, reports whether the setting
                        ' itself could not be read.
                        Dim formatSerCisla = .AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RallevikFormatSerioveCisloPocetZnakov
                        Dim zneliPocitadlo As Boolean
                        If Not RallevikPocetZnakov.Vyhovuje(formatSerCisla, .SerioveCislo.Length, zneliPocitadlo) Then
                            ' The flag selects between two messages: one says the setting is
                            ' malformed and describes the accepted forms, the other shows the
                            ' actual length against the setting.
                            Sprava = If(zneliPocitadlo, $"Nesprávne nastavenie formátu sériového čísla: {formatSerCisla}. Zadajte počet znakov, rozsah (15-16) alebo hodnoty oddelené bodkočiarkou (15;16); 0 kontrolu dĺžky vypne.", $"Formát sériového čísla {.SerioveCislo} ({.SerioveCislo.Length} znakov) nevyhovuje - nastavenie vyžaduje počet znakov {formatSerCisla}")
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' For real-time scanned tickets under Rallevik, checks the box number against the box's usage
    ''' limit and its length format.
    ''' </summary>
    Private Class ValidaciaCisloBoxu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = $"{NameOf(tUkolovyListok.CisloBoxu)}"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                        ' A missing operation gives a limit of 0. A limit of 0 neither requires a
                        ' box number nor caps how often one is used.
                        Dim maxPocetPouziti As Integer = If(.VyrobnaOperacia Is Nothing, 0, .VyrobnaOperacia.DajRallevik_MaxPocetPouzitiCislaBoxu)
                        ' A box number is required only when the operation sets a positive limit
                        ' and the ticket does not carry NevyzadovatCisloBoxu.
                        If .CisloBoxu.IsEmpty AndAlso maxPocetPouziti > 0 AndAlso Not .NevyzadovatCisloBoxu Then
                            Sprava = "Nie je vyplnené číslo boxu"
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                        If .CisloBoxu.IsNotEmpty Then
                            If maxPocetPouziti > 0 Then
                                ' Counts the other live tickets that use the same box number, with
                                ' the ticket's own Oid excluded. This count ignores ticket type
                                ' and operation, so the limit applies to the box as a whole.
                                Dim pocetVUloh As Integer = (From x In New XPQuery(Of tUkolovyListok)(.Uow) Where x.Oid <> .Oid AndAlso x.CisloBoxu = .CisloBoxu).Count
                                ' Counts the archived tickets that use the same box number, so
                                ' archived tickets still count toward the limit.
                                Dim pocetVArch As Integer = (From x In New XPQuery(Of tUkolovyListokArchiv)(.Uow) Where x.Oid <> .Oid AndAlso x.CisloBoxu = .CisloBoxu).Count
                                Dim pocetVsetkych As Integer = pocetVUloh + pocetVArch

                                ' The ticket itself is not counted, so reaching the limit means
                                ' there is no room left. Example: with a limit of 3, two live
                                ' tickets and one archived ticket give 3 >= 3, and this ticket
                                ' fails as the fourth; with only two others it passes as the
                                ' third.
                                If pocetVsetkych >= maxPocetPouziti Then
                                    Sprava = $"Box {.CisloBoxu} už dosiahol nastavený limit {maxPocetPouziti} kusov na box"
                                    TypChyby = DXErrorProvider.ErrorType.Critical
                                    Return False
                                End If
                            End If

                            ' Checks the length format only when a box number is present, using
                            ' the same Vyhovuje check and two-message choice as the serial number
                            ' rule.
                            Dim formatCisBox = .AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RallevikFormatCisloBoxuPocetZnakov
                            Dim zneliPocitadlo As Boolean
                            If Not RallevikPocetZnakov.Vyhovuje(formatCisBox, .CisloBoxu.Length, zneliPocitadlo) Then
                                Sprava = If(zneliPocitadlo, $"Nesprávne nastavenie formátu čísla boxu: {formatCisBox}. Zadajte počet znakov, rozsah (15-16) alebo hodnoty oddelené bodkočiarkou (15;16); 0 kontrolu dĺžky vypne.", $"Formát čísla boxu {.CisloBoxu} ({.CisloBoxu.Length} znakov) nevyhovuje - nastavenie vyžaduje počet znakov {formatCisBox}")
                                TypChyby = DXErrorProvider.ErrorType.Critical
                                Return False
                            End If
                        End If
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' For real-time scanned tickets under Rallevik, checks the panel number: it must be present
    ''' when the operation records panels, and it is then checked against a usage limit and a
    ''' maximum length.
    ''' </summary>
    Private Class ValidaciaCisloPanelu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = $"{NameOf(tUkolovyListok.CisloPanelu)}"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                        ' The panel number is required only when the ticket has an operation and
                        ' that operation records panel numbers.
                        If .CisloPanelu.IsEmpty AndAlso (.VyrobnaOperacia IsNot Nothing AndAlso .VyrobnaOperacia.DajRallevik_NahravatCisloPanelu) Then
                            Sprava = "Nie je vyplnené číslo panelu"
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                        If .CisloPanelu.IsNotEmpty Then
                            ' The panel limit comes from the operation, like the box limit, and is
                            ' 0 when the ticket has no operation.
                            Dim maxPocetPouziti As Integer = If(.VyrobnaOperacia Is Nothing, 0, .VyrobnaOperacia.DajRallevik_MaxPocetPouzitiCislaPanelu)
                            If maxPocetPouziti > 0 Then
                                ' A positive limit is only possible when VyrobnaOperacia is set,
                                ' so this read cannot hit Nothing.
                                Dim vyrobnaOperaciaOid = .VyrobnaOperacia.Oid

                                ' Unlike the box count, this count includes only real-time scanned
                                ' tickets on the same operation, so the limit applies per panel
                                ' and operation.
                                Dim pocetVUloh = (From x In New XPQuery(Of tUkolovyListok)(.Uow) Where x.Oid <> .Oid AndAlso x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase AndAlso x.CisloPanelu = .CisloPanelu AndAlso x.VyrobnaOperacia.Oid = vyrobnaOperaciaOid).Count
                                Dim pocetVArch = (From x In New XPQuery(Of tUkolovyListokArchiv)(.Uow) Where x.Oid <> .Oid AndAlso x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase AndAlso x.CisloPanelu = .CisloPanelu AndAlso x.VyrobnaOperacia.Oid = vyrobnaOperaciaOid).Count

                                Dim pocetVsetkych = pocetVUloh + pocetVArch
                                ' Example: with a limit of 2 and one other live ticket for this
                                ' panel and operation, the count is 1 and the ticket passes; a
                                ' second other ticket makes the count 2 and the ticket fails.
                                If pocetVsetkych >= maxPocetPouziti Then
                                    Sprava = $"Panel {.CisloPanelu} už dosiahol nastavený limit {maxPocetPouziti} kusov na panel"
                                    TypChyby = DXErrorProvider.ErrorType.Critical
                                    Return False
                                End If
                            End If

                            ' Reads the maximum panel length by member name from the global
                            ' settings object, not through a typed property.
                            Dim formatCisPan = .AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("FormatCisloPaneluMaxPocetZnakov")
                            ' A missing setting throws an exception rather than failing
                            ' validation, so saving stops with an exception until the setting is
                            ' configured.
                            If formatCisPan Is Nothing Then Throw New Exception("V nastaveniach -> Oasis -> zákaznícke úpravy nie je nastavený formát (max počet znakov) pre číslo panelu")
                            Dim maxPocetZnakov = formatCisPan.ToString.ToDecimal
                            ' A maximum of 0 turns the length check off. Example: with a maximum
                            ' of 10, a panel number of 12 characters fails and one of 10 passes.
                            If maxPocetZnakov <> 0 Then
                                If .CisloPanelu.Length > maxPocetZnakov Then
                                    Sprava = $"Formát čísla panelu {.CisloPanelu} ({.CisloPanelu.Length} znakov) nevyhovuje - nastavenie vyžaduje maximálne {maxPocetZnakov} znakov"
                                    TypChyby = DXErrorProvider.ErrorType.Critical
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    ''' <summary>
    ''' The three quantity rules apply the same condition and each reports it on its own field, so
    ''' the message appears on every quantity field.
    ''' </summary>
    Private Class ValidaciaKusyDobre
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "KusyDobre"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Minimálne Kusy dobré, Kusy zlé alebo Kusy opravené musia byť zadané"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If

                ' Fails only when all three quantities are zero. Example: 0 good, 1 bad and 0
                ' repaired passes.
                If .KusyDobre = 0 AndAlso .KusyOpravene = 0 And .KusyZle = 0 Then
                    Return False
                End If

            End With
            Return True
        End Function
    End Class

    Private Class ValidaciaKusyZle
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "KusyZle"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Minimálne Kusy dobré, Kusy zlé alebo Kusy opravené musia byť zadané"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If
                If .KusyDobre = 0 AndAlso .KusyOpravene = 0 And .KusyZle = 0 Then
                    Return False
                End If

            End With

            Return True
        End Function
    End Class

    Private Class ValidaciaKusyOpravene
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "KusyOpravene"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Minimálne Kusy dobré, Kusy zlé alebo Kusy opravené musia byť zadané"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If
                If .KusyDobre = 0 AndAlso .KusyOpravene = 0 And .KusyZle = 0 Then
                    Return False
                End If

            End With

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Mirrors ValidaciaCasZmena for the operation time and is registered under the same flags.
    ''' Under Rallevik it checks nothing.
    ''' </summary>
    Private Class ValidaciaCasOperacia
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "CasZaOperaciu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nesprávna hodnota času za operáciu"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tUkolovyListok)
                If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Return True
                End If
                If .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik = False Then
                    If .CasZaOperaciu < 0 Then Return False
                    ' With configuration Ine, a ticket passes when either time is non-zero.
                    ' Example: CasZaOperaciu 0 with CasZaZmenu 8 passes.
                    If .CasZaOperaciu = 0 AndAlso (.CasZaZmenu = 0 AndAlso .CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.Ine) Then Sprava = "Minimálne čas za operáciu musí byť zadaný" : Return False
                    ' With configuration iba_Operacia, the operation time alone must be non-zero,
                    ' whatever the shift time is.
                    If .CasZaOperaciu = 0 AndAlso .CasKonfiguracia = tUkolovyListok.eCasKonfiguracia.iba_Operacia Then Sprava = "Čas za operáciu musí byť zadaný" : Return False
                End If
            End With

            Return True
        End Function
    End Class


    Partial Private Class ValidaciaZakazka
        'skontrolujem ci zakazka súvisí s výrobkom ktorý som vybral
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Zakazka!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Táto zákazka sa netýka vybranej karty"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Each condition exits early. The check applies only in edit mode with Norlazo on; there
        ''' the job must have a value and must concern the chosen product.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            '---rozdelené if-y koli velkým podmienkam
            With DirectCast(BussinessObjekt, tUkolovyListok)

                If Not .EditMod Then Return True
                If Not .Uow.AplikaciaDataEcoSun.SpolocneAppData.Norlazo = True Then Return True
                If DataSpolFun.MaHodnotu(.Zakazka) = False Then Return False
                If KontrolaZakazky(.Zakazka, .Vyrobok, .Uow) = False Then Return False
                Return True
            End With
        End Function

        ''' <summary>
        ''' Written from its caller: the job concerns the product when an item of one of the job's stock
        ''' documents is on a card of that product. Without a product there is nothing to check.
        ''' </summary>
        Private Function KontrolaZakazky(lZakazka As tPripad, lVyrobok As tKatalog, lUow As DevExpress.Xpo.Session) As Boolean
            If lVyrobok Is Nothing Then Return True
            ' Any issues an existence query against the session, so no items are loaded into
            ' memory.
            Return New DevExpress.Xpo.XPQuery(Of tPolFS)(lUow).Any(Function(p) p.DokladFS.Zakazka.Oid = lZakazka.Oid AndAlso p.SkladKarta.Katalog.Oid = lVyrobok.Oid)
        End Function
    End Class

    ''' <summary>
    ''' Checks run when a ticket is saved. Standard tickets are checked for a closed production
    ''' order and for a matching defect breakdown; real-time scanned tickets under Rallevik are
    ''' checked for duplicate scans and for predecessor operations.
    ''' </summary>
    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Sub New()
            ' Every failure on commit is critical.
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            With DirectCast(BussinessObjekt, tUkolovyListok)
                Select Case .Typ
                    Case eTypUkolovehoListka.Standardny
                        ' A closed production order (Stav "V") blocks saving a standard ticket
                        ' unless Rallevik or Synerex is set. With no production order, ?.
                        ' yields Nothing, which does not equal "V", so the check passes.
                        If .VyrobnyPrikaz?.Stav = "V" AndAlso Not .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso Not .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Synerex Then
                            Sprava = "Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                            Return False
                        End If
                        ' The bad-piece count must equal the total of the defect breakdown.
                        ' Example: KusyZle 5 with entries of 2 and 3 passes; with no entries the
                        ' total is 0, so KusyZle must be 0.
                        If .KusyZle <> (From x As tBjRozpis In .RozpisZlych Select x.Mnozstvo).Sum Then
                            Sprava = "Súčet množstva v rozpise chýb sa nezhoduje s počtom zlých kusov na mzdovom lístku!"
                            Return False
                        End If
                    Case eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase
                        If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                            If .Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                                If .VyrobnaOperacia IsNot Nothing Then
                                    If .VyrobnaOperacia IsNot Nothing AndAlso (.VyrobnaOperacia.DajRallevik_NahravatCisloPanelu AndAlso .VyrobnaOperacia.DajRallevik_NahravatSerioveCislo = False) Then
                                        ' Applies when the operation records panel numbers but not
                                        ' serial numbers. Any other live ticket with the same
                                        ' panel and operation, of any type, counts as a duplicate;
                                        ' archived tickets are not searched here.
                                        Dim rtUkolovyListokPrePanelArray = (From x In New XPQuery(Of tUkolovyListok)(.Uow) Where x.Oid <> .Oid AndAlso x.CisloPanelu = .CisloPanelu AndAlso x.VyrobnaOperacia.Oid = .VyrobnaOperacia.Oid).Any
                                        If rtUkolovyListokPrePanelArray Then
                                            Sprava = $"Duplicita - operácia {.VyrobnaOperacia.KodNazov} už bola na panel {.CisloPanelu} v minulosti naskenovaná."

                                            TypChyby = DXErrorProvider.ErrorType.Critical
                                            Return False
                                        End If
                                    End If

                                    ' Applies only when a serial number is present and the
                                    ' operation records serial numbers.
                                    If .SerioveCislo.IsNotEmpty AndAlso .VyrobnaOperacia.DajRallevik_NahravatSerioveCislo Then
                                        Dim existujeRovnakaOper As New List(Of tUkolovyListok)
                                        ' Without OperaciaVN, a duplicate is another ticket with
                                        ' the same serial number, the same production operation
                                        ' and the same sequence number.
                                        If .OperaciaVN Is Nothing Then
                                            existujeRovnakaOper = (From x In New XPQuery(Of tUkolovyListok)(.Uow) Where x.Oid <> .Oid AndAlso x.SerioveCislo = .SerioveCislo AndAlso (x.VyrobnaOperacia.Oid = .VyrobnaOperacia.Oid AndAlso x.PoradoveCislo = .PoradoveCislo)).ToList
                                        Else
                                            ' With OperaciaVN set, another ticket with the same
                                            ' serial number also counts as a duplicate when it has
                                            ' the same OperaciaVN, even if its operation or
                                            ' sequence number differ.
                                            existujeRovnakaOper = (From x In New XPQuery(Of tUkolovyListok)(.Uow) Where x.Oid <> .Oid AndAlso x.SerioveCislo = .SerioveCislo AndAlso (x.OperaciaVN.Oid = .OperaciaVN.Oid OrElse (x.VyrobnaOperacia.Oid = .VyrobnaOperacia.Oid AndAlso x.PoradoveCislo = .PoradoveCislo))).ToList
                                        End If
                                        ' The message includes how many matching tickets were
                                        ' found.
                                        If existujeRovnakaOper.Count > 0 Then
                                            Sprava = $"Operácia p. č. {.PoradoveCislo} s kódom {.VyrobnaOperacia.Kod} už existuje na tomto sériovom čísle na inom úkolovom lístku ({existujeRovnakaOper.Count}-krát)"
                                            TypChyby = DXErrorProvider.ErrorType.Critical
                                            Return False
                                        End If
                                    End If
                                    ' The predecessor check runs after the duplicate checks,
                                    ' for every real-time ticket that has an operation under
                                    ' Rallevik.
                                    Dim validOperacia = ValidujPodmieneneOperacie(DirectCast(BussinessObjekt, tUkolovyListok))
                                    If Not validOperacia.Item1 Then
                                        Sprava = validOperacia.Item2
                                        TypChyby = DXErrorProvider.ErrorType.Critical
                                        Return False
                                    End If
                                End If
                            End If
                        End If

                End Select
            End With

            Return True
        End Function

        ''' <summary>
        ''' Returns a pair: whether every predecessor operation named in the operation's setting has
        ''' already been scanned for this ticket's serial or panel number, and otherwise the message
        ''' to show.
        ''' </summary>
        Private Function ValidujPodmieneneOperacie(u As tUkolovyListok) As (Boolean, String)
            Dim predOp = u.VyrobnaOperacia
            ' Reads the predecessor list by member name. Nothing or DBNull becomes an empty
            ' string, and an empty list passes.
            Dim Pom = predOp.GetMemberValue("PodmienkaOperaciePred")
            Dim Podmienka As String = If(Pom IsNot Nothing AndAlso Not IsDBNull(Pom), Pom.ToString, String.Empty)
            If Podmienka.IsEmpty Then
                Return (True, String.Empty)
            End If

            Dim predchadzajuceOperacie As New HashSet(Of Guid)
            ' The list may separate ids with commas or semicolons. Empty entries are dropped and
            ' each entry is trimmed before parsing.
            For Each s In Podmienka.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim parsedGuid As Guid
                ' A single entry that is not a GUID fails the whole check.
                If Guid.TryParse(s.Trim, parsedGuid) = False Then
                    Return (False, $"Nastavenie predchádzajúcich operácií pre operáciu {predOp.Kod} obsahuje neplatnú hodnotu")
                End If
                ' The HashSet collapses repeated ids, so an id listed twice is required once.
                predchadzajuceOperacie.Add(parsedGuid)
            Next

            ' Loads the operations named in the list, keyed by Oid, for the existence check and
            ' for the codes used in messages.
            Dim rtOper = (From x In New XPQuery(Of tVyrobnaOperacia)(u.Uow) Where predchadzajuceOperacie.Contains(x.Oid)).ToDictionary(Function(x) x.Oid)
            ' A count that differs from the set means at least one listed id has no operation.
            If rtOper.Count <> predchadzajuceOperacie.Count Then
                Return (False, $"Nastavenie predchádzajúcich operácií pre operáciu {u.VyrobnaOperacia.Kod} obsahuje neexistujúcu operáciu")
            End If

            ' Reached, for example, when the setting holds only separators such as ";,": the set
            ' is empty, both counts are 0, and the check passes.
            If predchadzajuceOperacie.Count = 0 Then Return (True, String.Empty)
            ' A non-empty list needs a production order, because predecessors are looked up only
            ' within the same order.
            If u.VyrobnyPrikaz Is Nothing Then Return (False, "Pre kontrolu predchádzajúcich operácií musí byť zadaný výrobný príkaz")
            Dim vyrobnyPrikazOid = u.VyrobnyPrikaz.Oid
            Dim serioveCislo = u.SerioveCislo
            Dim cisloPanelu = u.CisloPanelu
            ' These flags decide whether a predecessor must share the serial number, the panel
            ' number, or either one.
            Dim vyzadovatSC = u.VyrobnaOperacia.DajRallevik_NahravatSerioveCislo
            Dim vyzadovatCP = u.VyrobnaOperacia.DajRallevik_NahravatCisloPanelu

            ' Selects other real-time scanned tickets on the same production order whose operation
            ' is in the predecessor set and that match on serial or panel as the flags require.
            ' The results are grouped by operation Oid.
            Dim existujuceOperacie = (From x In New XPQuery(Of tUkolovyListok)(u.Uow)
                Where x.Oid <> u.Oid AndAlso x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase AndAlso ((vyzadovatSC AndAlso x.SerioveCislo = serioveCislo) OrElse (vyzadovatCP AndAlso x.CisloPanelu = cisloPanelu)) AndAlso x.VyrobnyPrikaz.Oid = vyrobnyPrikazOid AndAlso x.VyrobnaOperacia IsNot Nothing AndAlso predchadzajuceOperacie.Contains(x.VyrobnaOperacia.Oid)
                Select New With {x.VyrobnaOperacia.Oid, x.SerioveCislo, x.CisloPanelu}).ToList.ToLookup(Function(x) x.Oid)
            'a teraz porovnam co mi chyba
            For Each kv In rtOper
                ' A lookup returns an empty group for a key it does not hold, so a predecessor
                ' that was never scanned gives False here.
                Dim existuje = existujuceOperacie(kv.Key).Any()
                If existuje Then Continue For
                ' Builds the message text from whichever identifiers the operation records.
                ' Example: with both flags set it reads "sériové číslo X a panel číslo Y".
                Dim popisVyziadajuceSaAttributy = String.Empty
                If vyzadovatSC Then popisVyziadajuceSaAttributy = $"sériové číslo {u.SerioveCislo}"
                If vyzadovatCP Then
                    If popisVyziadajuceSaAttributy.IsEmpty Then
                        popisVyziadajuceSaAttributy = $"panel číslo {u.CisloPanelu}"
                    Else
                        popisVyziadajuceSaAttributy &= $" a panel číslo {u.CisloPanelu}"
                    End If
                End If
                ' Reports only the first missing predecessor found in the dictionary, not all of
                ' them.
                Return (False, $"Pred operáciou {u.VyrobnaOperacia.Kod} musí byť pre {popisVyziadajuceSaAttributy} nahratá operácia {kv.Value.Kod}")
            Next
            Return (True, String.Empty)
        End Function
    End Class


    ''' <summary>
    ''' Blocks deleting a ticket whose production order is closed.
    ''' </summary>
    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            ' PropertyName and severity are fixed in the constructor, so each failure reports the
            ' same property at critical severity.
            PropertyName = "Deleted_FS"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            With DirectCast(BussinessObjekt, tUkolovyListok)
                ' The same closed-order condition as on commit, but checked here for every ticket
                ' type, not only standard tickets.
                If .VyrobnyPrikaz?.Stav = "V" AndAlso Not .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso Not .Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Synerex Then
                    Sprava = "Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                    Return False
                End If
            End With

            Return True
        End Function
    End Class
End Class
