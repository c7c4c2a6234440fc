Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

''' <summary>
''' This is the validator for tAgendaPenaznyDennik. Each nested class checks one property, and
''' some of them also fill in or clear related fields while validating.
''' </summary>
Public Class tAgendaPenaznyDennikValidator
    Inherits ValidatorBase

    Sub New()
        MyBase.New()


    End Sub

    ''' <summary>
    ''' Init registers one instance of each rule, bound to this validator. The rules share no
    ''' state with each other.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        ' pridanie pravidiel pre validovanie 
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaAgenda, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaCislo, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaDruhDokladuPrijem, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaDruhDokladuVydaj, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaCiselnyRadPrijem, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaCiselnyRadVydaj, Me)

        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaUcet, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaIBAN, Me)

        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaDevizova, Me)
        MyBase.PridajPravidlo(New tAgendaPenaznyDennikValidator.ValidaciaMena, Me)

    End Sub

    ''' <summary>
    ''' Kod is the register type. It must be chosen, it cannot change once entries exist, and
    ''' only one register may have the Priebezna polozka type.
    ''' </summary>
    Public Class ValidaciaAgenda
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Agenda musí byť vybratá"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            End If

        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' A Kod of zero means no register type was chosen, so the change checks below are
            ' skipped.
            If uod.Kod = 0 Then
                Me.Sprava = "Agenda musí byť zadaná"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                ' The entry lookup runs only when Kod differs from the stored value. An
                ' unchanged Kod passes without a query.
                If uod.Kod <> uod.GetOldValue("Kod") Then
                    ' kontrola či pri zmene agendy sme nevygenerovali zápis v peňažnom denníku, zápvis vygeneruje unóm s čislom agendy (aj prijmový aj bez prijmového dokladu vstupuje do uctovanie frmCCS)
                    Dim xPokladnicneDoklady = New XPQuery(Of tPenaznyDennikDoklad)(uod.Uow)
                    ' Entries are matched by the Cislo of their register, so any entry whose
                    ' register has this number blocks the change of type.
                    Dim result = (From pokdok In xPokladnicneDoklady Where pokdok.AgendaDennik.Cislo = uod.Cislo).Count

                    If result > 0 Then
                        Me.Sprava = "Agenda už má zápisy v peňažnom denníku, nie je možné zmeniť agendu."
                        Me.TypChyby = ErrorType.Critical
                        Return False
                    Else
                        ' kontrola že priebežná položka môže byť iba jedna
                        If uod.Kod = eJUagenda.PriebeznaPolozka Then
                            Dim ucetForma = uod.Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("(Oid <> ?) and (Kod = ?)", uod.Oid, uod.Kod))
                            If ucetForma IsNot Nothing Then
                                Me.Sprava = "Agenda *Priebežná položka* môže byť iba jedna."
                                Me.TypChyby = ErrorType.Critical
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Cislo is the register number. It is required and unique within a type, but only for
    ''' cash-desk and bank registers.
    ''' </summary>
    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Číslo agendy musí byť zadané"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem duplicitné Čisla agendy
            ' iba pre hlavné potom definujem, že Kom nemá Kód (musí vždy iba jedna byť)
            If uod.Kod = eJUagenda.Pokladna Or uod.Kod = eJUagenda.Banka Then
            Else
                Return True
            End If

            ' Uniqueness is checked per Kod, so a cash desk and a bank may share the same
            ' Cislo. The duplicate check comes before the empty check, so two registers of the
            ' same type that both have an empty Cislo get the duplicate message, not the empty
            ' one.
            Dim x = uod.Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("(Cislo = ?) and (Oid <> ?) and (Kod = ?)", uod.Cislo, uod.Oid, uod.Kod))

            If x IsNot Nothing Then
                Me.Sprava = "Duplicitné Číslo agendy"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                ' In VB the = operator treats Nothing as equal to String.Empty, so a missing
                ' number also fails here.
                If uod.Cislo = String.Empty Then
                    Me.Sprava = "Číslo agendy musí byť vyplnené"
                    Me.TypChyby = ErrorType.Critical
                    Return False
                Else
                    Return True
                End If
            End If

        End Function


    End Class

    Public Class ValidaciaDruhDokladuPrijem
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "PrijemDruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Druh dokladu pre príjem musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený druh dokladu pre Prijem
            ' iba pre hlavné, pokladňa, banka, soc. fond
            If uod.Kod = eJUagenda.Pokladna Or uod.Kod = eJUagenda.Banka Or uod.Kod = eJUagenda.SocialnyFond Then
            Else
                Return True
            End If

            If uod.PrijemDruhDokladu Is Nothing Then
                Me.Sprava = "Druh dokladu pre príjem musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If

        End Function

    End Class

    Public Class ValidaciaDruhDokladuVydaj
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "VydajDruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Druh dokladu pre výdaj musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený druh dokladu pre Vydaj
            ' iba pre hlavné, pokladňa, soc. fond
            If uod.Kod = eJUagenda.Pokladna Or uod.Kod = eJUagenda.SocialnyFond Then
            Else
                Return True
            End If

            If uod.VydajDruhDokladu Is Nothing Then
                Me.Sprava = "Druh dokladu pre výdaj musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If

        End Function

    End Class

    Public Class ValidaciaCiselnyRadPrijem
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "PrijemCiselnyRad!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Číselný rad pre príjem musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený číselný rad pre Prijem
            ' iba pre hlavné, pokladňa, banka, soc. fond
            If uod.Kod = eJUagenda.Pokladna Or uod.Kod = eJUagenda.Banka Or uod.Kod = eJUagenda.SocialnyFond Then
            Else
                Return True
            End If

            If uod.PrijemCiselnyRad Is Nothing Then
                Me.Sprava = "Číslený rad pre príjem musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If

        End Function

    End Class

    Public Class ValidaciaCiselnyRadVydaj
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "VydajCiselnyRad!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "Číselný rad pre výdaj musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený družný rad pre Vydaj
            ' iba pre hlavné, pokladňa, soc. fond
            If uod.Kod = eJUagenda.Pokladna Or uod.Kod = eJUagenda.SocialnyFond Then
            Else
                Return True
            End If

            If uod.VydajCiselnyRad Is Nothing Then
                Me.Sprava = "Číslený rad pre výdaj musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If

        End Function

    End Class

    ''' <summary>
    ''' BankaUcet is the bank account. For bank registers it is required and must not repeat
    ''' within the same Cislo and Kod. For other types it is cleared.
    ''' </summary>
    Public Class ValidaciaUcet
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "BankaUcet"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "=Učet banky musí byť vyplnený"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)

            If BussinessObjekt.NovyZaznam Then
                Dim uod As tAgendaPenaznyDennik = BussinessObjekt

                ' ak sa daju navrhnut nejake inicializacne hodnoty pre opravovany objekt
                ' tak ich treba nastavit vo funkcii Get prislusnej vlastnosti - nie vo validatoroch
            End If

        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' ak sa pri zmene hodnot inej vlastnosti mnei hodnota tejto vlastnosti, tak priradit
            ' nesmie vyvolat dalsi update - len primitivne prirad (ak vyvola dalsi update - treba to obsluzit v API

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený Ucet banky pre Prijem
            ' iba pre banky


            If uod.Kod <> eJUagenda.Banka Then
                uod.BankaIBAN = String.Empty
                uod.BankaKod = String.Empty
                uod.BankaUcet = String.Empty
                uod.BankaSWIFT = String.Empty

                Return True
            End If

            ' kontrola vyplnenia
            If uod.BankaUcet Is Nothing Then
                Me.Sprava = "=Učet banky musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            ' kontroluje duplicinue zadanie
            Dim x = uod.Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("(Cislo = ?) and (Kod = ?) and (BankaUcet = ?) and (Oid <> ?)", uod.Cislo, uod.Kod, uod.BankaUcet, uod.Oid))
            If x IsNot Nothing Then
                Me.Sprava = "Duplicitný účet banky " & x.BankaUcet
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' BankaIBAN is required for bank registers. A 24-character IBAN fills in the account, bank
    ''' code and SWIFT, and sets a default Nazov. For other types the bank fields are cleared.
    ''' </summary>
    Public Class ValidaciaIBAN
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "BankaIBAN"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            MyBase.Sprava = "IBAN banky musí byť vyplnený"
            MyBase.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)

            If BussinessObjekt.NovyZaznam Then
                Dim uod As tAgendaPenaznyDennik = BussinessObjekt

                ' ak sa daju navrhnut nejake inicializacne hodnoty pre opravovany objekt
                ' tak ich treba nastavit vo funkcii Get prislusnej vlastnosti - nie vo validatoroch
            End If

        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' ak sa pri zmene hodnot inej vlastnosti mnei hodnota tejto vlastnosti, tak priradit
            ' nesmie vyvolat dalsi update - len primitivne prirad (ak vyvola dalsi update - treba to obsluzit v API

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci je vyplnený IBAN banky pre Prijem
            ' iba pre banky


            ' kontrola vyplnenia
            If uod.BankaIBAN.IsEmpty And uod.Kod = eJUagenda.Banka Then
                Me.Sprava = "IBAN banky musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            ' Validation changes data here. For every register that is not a bank, all four
            ' bank fields are cleared, so a register moved away from Banka loses its IBAN,
            ' code, account and SWIFT the next time it is validated. ValidaciaUcet clears the
            ' same fields.
            If uod.Kod <> eJUagenda.Banka Then
                uod.BankaIBAN = String.Empty
                uod.BankaKod = String.Empty
                uod.BankaUcet = String.Empty
                uod.BankaSWIFT = String.Empty

                Return True
            End If

            ' Only a 24-character IBAN, the length of a Slovak IBAN, is split into its parts.
            ' Any other length keeps BankaUcet, BankaKod, BankaSWIFT and Nazov as they were,
            ' and the value still goes on to the duplicate check below.
            If uod.BankaIBAN.Length = 24 Then
                ' The account is the last ten characters and the bank code is characters 4 to
                ' 7 (zero-based). For example, "SK0011000000001234567890" gives BankaUcet
                ' "1234567890" and BankaKod "1100". Both overwrite whatever the user typed
                ' into the account and code fields.
                uod.BankaUcet = uod.BankaIBAN.Substring(14, 10)
                uod.BankaKod = uod.BankaIBAN.Substring(4, 4)

                ' A known bank code always overwrites BankaSWIFT, but it fills Nazov only when
                ' Nazov is empty, so a name the user entered is kept. A code not listed here
                ' leaves both SWIFT and Nazov unchanged.
                Select Case uod.BankaKod
                    Case "0200"
                        uod.BankaSWIFT = "SUBASKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Všeobecná úverová banka, a.s.", uod.Nazov)
                    Case "0720"
                        uod.BankaSWIFT = "NBSBSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Národná banka Slovenska", uod.Nazov)
                    Case "0900"
                        uod.BankaSWIFT = "GIBASKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Slovenská sporitelna, a.s.", uod.Nazov)
                    Case "1100"
                        uod.BankaSWIFT = "TATRSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Tatra Banka, a.s.", uod.Nazov)
                    Case "1111"
                        uod.BankaSWIFT = "UNCRSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "UniCreditBank Slovakia, a.s.", uod.Nazov)
                    Case "3000"
                        uod.BankaSWIFT = "SLZBSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Slovenská zárucná a rozvojová banka, a.s.", uod.Nazov)
                    Case "3100"
                        uod.BankaSWIFT = "LUBASKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "SBERBANK Slovensko, a.s.", uod.Nazov)
                    Case "5200"
                        uod.BankaSWIFT = "OTPVSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "OTP banka Slovensko, a.s.", uod.Nazov)
                    Case "5600"
                        uod.BankaSWIFT = "KOMASK2X"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Prima banka Slovensko, a.s.", uod.Nazov)
                    Case "5900"
                        uod.BankaSWIFT = "PRVASKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Prvá stavebná sporitelna, a.s.", uod.Nazov)
                    Case "6500"
                        uod.BankaSWIFT = "POBNSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Poštová banka, a.s.", uod.Nazov)
                    Case "7300"
                        uod.BankaSWIFT = "INGBSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "ING Bank N.V., pobocka zahr. banky", uod.Nazov)
                    Case "7500"
                        uod.BankaSWIFT = "CEKOSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Ceskoslovenská obchodná banka, a.s.", uod.Nazov)
                    Case "7930"
                        uod.BankaSWIFT = "WUSTSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Wustenrot stavebná sporite¾òa, a.s.", uod.Nazov)
                    Case "8050"
                        uod.BankaSWIFT = "COBASKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "COMMERZBANK Aktiengesellchaft", uod.Nazov)
                    Case "8100"
                        uod.BankaSWIFT = "KOMBSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Komercní banka, a.s., pobocka zahr. banky", uod.Nazov)
                    Case "8120"
                        uod.BankaSWIFT = "BSLOSK22"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Privatbanka, a.s.", uod.Nazov)
                    Case "8130"
                        uod.BankaSWIFT = "CITISKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Citibank Europe plc, pobocka zahr.banky", uod.Nazov)
                    Case "8160"
                        uod.BankaSWIFT = "EXSKSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "EXIMBANKA SR", uod.Nazov)
                    Case "8170"
                        uod.BankaSWIFT = "KBSPSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "CSOB stavebná sporitelna, a.s.", uod.Nazov)
                    Case "8180"
                        uod.BankaSWIFT = "SPSRSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Štátna pokladnica", uod.Nazov)
                    Case "8320"
                        uod.BankaSWIFT = "JTBPSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "JaT banka, a.s., poboèka zahr. banky", uod.Nazov)
                    Case "8330"
                        uod.BankaSWIFT = "FIOZSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Fio banka, a.s., poboèka zahr.banky", uod.Nazov)
                    Case "8350"
                        uod.BankaSWIFT = "ABNASKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "The Royal Bank of Scotland, poboèka zahr.banky", uod.Nazov)
                    Case "8360"
                        uod.BankaSWIFT = "BREXSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "mBank S.A., poboèka zahr.banky", uod.Nazov)
                    Case "8370"
                        uod.BankaSWIFT = "OBKLSKBA"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "Oberbank AG, poboèka zahr.banky", uod.Nazov)
                    Case "8410"
                        uod.BankaSWIFT = "RIDBSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "ZUNO BANK AG, poboèka zahr.banky", uod.Nazov)
                    Case "8420"
                        uod.BankaSWIFT = "BFKKSKBB"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "BKS BANK AG, poboèka zahr.banky", uod.Nazov)
                    Case "8430"
                        uod.BankaSWIFT = "KODBSKBX"
                        uod.Nazov = If(uod.Nazov.IsEmpty, "KDB Bank Europe Ltd, poboèka zahr.banky", uod.Nazov)
                End Select
            End If


            ' kontroluje duplicinue zadanie
            Dim x = uod.Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("(Cislo = ?) and (BankaIBAN = ?) and (Oid <> ?)", uod.Cislo, uod.BankaIBAN, uod.Oid))
            If x IsNot Nothing Then
                Me.Sprava = "Duplicitný IBAN banky " & x.BankaIBAN
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Devizova marks a foreign-currency register. The flag cannot be switched once entries
    ''' exist for this register number.
    ''' </summary>
    Public Class ValidaciaDevizova
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Devizova"
        End Sub

        Public Overrides Sub NastavDefaultChybu()


        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)

            If BussinessObjekt.NovyZaznam Then
                Dim uod As tAgendaPenaznyDennik = BussinessObjekt

                ' ak sa daju navrhnut nejake inicializacne hodnoty pre opravovany objekt
                ' tak ich treba nastavit vo funkcii Get prislusnej vlastnosti - nie vo validatoroch
            End If

        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' ak sa pri zmene hodnot inej vlastnosti mnei hodnota tejto vlastnosti, tak priradit
            ' nesmie vyvolat dalsi update - len primitivne prirad (ak vyvola dalsi update - treba to obsluzit v API

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' kontrolujem ci nemenil charakter
            If uod.Devizova = uod.GetOldValue("Devizova") Then
                Return True
            Else
                Dim xPokladnicneDoklady = New XPQuery(Of tPenaznyDennikDoklad)(uod.Uow)
                ' Entries are matched by the Cislo of their register, the same way as in
                ' ValidaciaAgenda.
                Dim result = (From pokdok In xPokladnicneDoklady Where pokdok.AgendaDennik.Cislo = uod.Cislo).Count

                If result > 0 Then
                    Me.Sprava = "Nie je možné zmeniť charakter agendy, pretože už obsahuje doklady"
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If

                Return True
            End If


        End Function

    End Class

    ''' <summary>
    ''' Mena is the currency. It is required only for foreign-currency registers.
    ''' </summary>
    Public Class ValidaciaMena
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Mena!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)

            If BussinessObjekt.NovyZaznam Then
                Dim uod As tAgendaPenaznyDennik = BussinessObjekt

                ' ak sa daju navrhnut nejake inicializacne hodnoty pre opravovany objekt
                ' tak ich treba nastavit vo funkcii Get prislusnej vlastnosti - nie vo validatoroch
            End If

        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt

            ' ak sa pri zmene hodnot inej vlastnosti mnei hodnota tejto vlastnosti, tak priradit
            ' nesmie vyvolat dalsi update - len primitivne prirad (ak vyvola dalsi update - treba to obsluzit v API

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            ' kontrola podmienky - vráti FALSE ak nie je podmienka splnená a uloží popis do premennej Sprava
            ' kontrola môže byť default (iba zadanie hodnoty) alebo zložitejšia (validácia slovenského rodného čísla ...)
            Me.NastavDefaultChybu()

            Dim uod As tAgendaPenaznyDennik = BussinessObjekt


            ' Mena is required only when Devizova is set. A register that is not
            ' foreign-currency passes whether or not Mena is filled.
            If uod.Devizova And uod.Mena Is Nothing Then
                Me.Sprava = "Devízová agenda musí mať vyplnenú menu"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If

        End Function

    End Class

End Class
