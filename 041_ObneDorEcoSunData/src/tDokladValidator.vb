' Validates doklad business objects before they are saved or deleted. tDokladValidator registers a
' chain of nested rule classes in Init, and each rule's Validacia casts the XPO object to tDoklad
' or a subtype, then returns False with Sprava and TypChyby set when a check fails. Most rules
' follow the same pattern: NastavDefaultChybu resets message and severity, the checks run in
' order, and the first one that fails returns, so its message is the one reported. Several rules
' compare the current reference with GetOldValue, so a reference that was already invalid only
' warns while a newly chosen invalid one is Critical. The shared helpers OverenieKreditu and
' ValidaciaTyp102PokladnaCM write their verdict into the calling rule's message and severity, and
' NovyZaznam seeds dates on new records.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Data.ExtensionsString
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tDokladValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Set only through the one-argument constructor; the parameterless constructor leaves it
    ''' Nothing.
    ''' </summary>
    Public ZdrojTyp As Type

    Public Sub New(lZdrojTyp As Type)
        ZdrojTyp = lZdrojTyp
    End Sub

    Sub New()

    End Sub

    ''' <summary>
    ''' Base initialisation runs first, then every rule instance is registered together with this
    ''' validator through PridajPravidlo.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaTypDokladu, Me)
        PridajPravidlo(New ValidaciaKat6, Me)
        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaMena, Me)
        PridajPravidlo(New ValidaciaKurz, Me)
        PridajPravidlo(New ValidaciaICDPH, Me)
        PridajPravidlo(New ValidaciaVlastnyBU, Me)
        PridajPravidlo(New ValidaciaBankovyUcet, Me)
        PridajPravidlo(New ValidaciaCelkom, Me)
        PridajPravidlo(New ValidaciaDeleteDokladu, Me)
        PridajPravidlo(New JePoznamka, Me)
        PridajPravidlo(New ValidaciaHS, Me)
        PridajPravidlo(New ValidaciaZodpovedny, Me)
        PridajPravidlo(New ValidaciaSkontoPercento, Me)

    End Sub

    ''' <summary>
    ''' Records with Klon set keep whatever dates they already carry. Other new records get the
    ''' current time in Datum and DatumV, and a tDokladPE also in DatumP. The base NovyZaznam runs
    ''' only after the dates are set, and its result is returned unchanged.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        With DirectCast(BussinessObjekt, tDoklad)
            If Not .Klon Then
                If TypeOf BussinessObjekt Is tDokladPE Then
                    DirectCast(BussinessObjekt, tDokladPE).DatumP = Now
                    .DatumV = Now
                Else
                    .DatumV = Now
                End If
                .Datum = Now
            End If
        End With
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Shared by rules that need the credit check. sprava and TypChyby are ByRef, so
    ''' tDoklad.OverenieKreditu can write a failure straight into the caller's message and severity.
    ''' With ZiadneObmedzenie no check runs, but the VypisInfoKreditu callback is still called with
    ''' an empty info text and ZiadneObmedzenie, so a listener is refreshed either way.
    ''' </summary>
    Public Shared Function OverenieKreditu(ByRef doklad As tDoklad, ByRef KreditObmedzenie As eKreditObmedzenie,
                                           ByRef sprava As String, ByRef TypChyby As ErrorType) As Boolean

        If KreditObmedzenie <> eKreditObmedzenie.ZiadneObmedzenie Then
            Dim strInfoKredit As String = ""

            ' result is the eKreditObmedzenie level decided by tDoklad.OverenieKreditu, and
            ' strInfoKredit receives the text handed to the callback.
            Dim result = tDoklad.OverenieKreditu(sprava, TypChyby, doklad, strInfoKredit)

            If doklad.VypisInfoKreditu IsNot Nothing Then
                doklad.VypisInfoKreditu(strInfoKredit, result)
            End If

            ' Both NedovolVystavit and UpozorniPriVystaveni fail the check unless
            ' ValidaciaPredEditPol is set; in that case the outcome is only reported to the
            ' callback and True is returned. Example: UpozorniPriVystaveni with
            ' ValidaciaPredEditPol False returns False, and the caller keeps whatever message
            ' tDoklad.OverenieKreditu wrote.
            If Not doklad.ValidaciaPredEditPol Then
                If result = eKreditObmedzenie.NedovolVystavit Then Return False
                If result = eKreditObmedzenie.UpozorniPriVystaveni Then Return False
            End If
        Else
            If doklad.VypisInfoKreditu IsNot Nothing Then
                doklad.VypisInfoKreditu("", eKreditObmedzenie.ZiadneObmedzenie)
            End If
        End If
        Return True

    End Function

    'L/160408
    Private Shared Function ValidaciaTyp102PokladnaCM(doklad As tDoklad, vp As ValidacnePravidlo) As Boolean
        ' Checks a type with TypPohybu.Kod 102 and no BezhotovostnaPlatba against the currency of
        ' its money book. Under AppJU the book is AgendaPenaznyDennik and under AppPU it is
        ' Pokladna. A Devizova book is refused when the doklad's Mena code is "EUR" or
        ' ZadavatVCudzejMene is off. Any other book must carry the doklad's own currency code.
        ' Failures set Critical and a message on the rule passed as vp, and types without
        ' TypPohybu pass.
        If DirectCast(doklad.Typ, tDokladTyp)?.TypPohybu IsNot Nothing Then

            If DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Licencie.AppJU Then

                If DirectCast(doklad.Typ, tDokladTyp).TypPohybu.Kod = 102 AndAlso Not DirectCast(doklad.Typ, tDokladTyp).BezhotovostnaPlatba Then

                    ' Example: a Devizova book with currency USD, doklad Mena USD and
                    ' ZadavatVCudzejMene True makes this test False; the codes then match and True
                    ' is returned. The same book with Mena EUR fails with the first message.
                    If DirectCast(doklad.Typ, tDokladTyp).AgendaPenaznyDennik?.Devizova And
                        (doklad.Mena?.KodMeny = "EUR" Or
                        Not doklad.ZadavatVCudzejMene) Then

                        vp.TypChyby = ErrorType.Critical
                        vp.Sprava = String.Format("Na tento doklad musíte použiť typ dokladu s nastavenou tuzemskou pokladňou JU.")
                        Return False
                    Else
                        If DirectCast(doklad.Typ, tDokladTyp).AgendaPenaznyDennik?.Mena?.KodMeny <> doklad.Mena?.KodMeny Then
                            vp.TypChyby = ErrorType.Critical
                            vp.Sprava = String.Format(String.Format("Na tento doklad musíte použiť typ dokladu s nastavenou {0} pokladňou JU.", doklad.Mena.KodMeny))
                            Return False
                        End If

                        ' Returning here means that once the AppJU branch accepts a 102 doklad,
                        ' the AppPU check below does not run.
                        Return True
                    End If
                End If
            End If

            ' Reached when AppJU is off, or when AppJU is on but the type is not a 102 type
            ' without BezhotovostnaPlatba. Unlike the AppJU branch, success here falls through to
            ' the final Return True.
            If DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Licencie.AppPU Then

                If DirectCast(doklad.Typ, tDokladTyp).TypPohybu.Kod = 102 AndAlso Not DirectCast(doklad.Typ, tDokladTyp).BezhotovostnaPlatba Then

                    If DirectCast(doklad.Typ, tDokladTyp).Pokladna?.Devizova And
                        (doklad.Mena?.KodMeny = "EUR" Or
                        Not doklad.ZadavatVCudzejMene) Then

                        vp.TypChyby = ErrorType.Critical
                        vp.Sprava = String.Format("Na tento doklad musíte použiť typ dokladu s nastavenou tuzemskou pokladňou.")
                        Return False

                    Else
                        If DirectCast(doklad.Typ, tDokladTyp).Pokladna?.Mena?.KodMeny <> doklad.Mena?.KodMeny Then
                            vp.TypChyby = ErrorType.Critical
                            vp.Sprava = String.Format(String.Format("Na tento doklad musíte použiť typ dokladu s nastavenou {0} pokladňou.", doklad.Mena.KodMeny))
                            Return False
                        End If
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Guards deletion of a doklad. After the base ValidaciaDelete passes, deletion is refused for
    ''' a doklad with ZauctFa or ZauctSkl set, one with úhrady that may not be removed, one tied to
    ''' a VyrobnyPrikaz in the blocking state, and a DL whose removal would push SkladKarta
    ''' quantities below zero. Every failure is Critical, as set in the constructor.
    ''' </summary>
    Public Class ValidaciaDeleteDokladu
        Inherits ValidaciaDelete


        Public Sub New()
            MyBase.New
            PropertyName = "Deleted_Doklad"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The base ValidaciaDelete decides first, and its refusal is returned before any
            ' doklad-specific check runs.
            If Not MyBase.Validacia(BussinessObjekt) Then Return False
            'cast and validacia
            Dim doklad As tDoklad = BussinessObjekt
            If doklad.ZauctFa = True Or doklad.ZauctSkl = True Then
                Sprava = "Doklad bol zaúčtovaný, nie je možné ho vymazať!"
                Return False
            End If
            'Uhrady
            For Each uh As tSaldoPol In doklad.Uhrady
                If ZakazanyVymazUhrady(doklad, uh) Then
                    Sprava = "Doklad má úhrady, nie je možné ho vymazať."
                    Dim vymazat As Boolean = False
                    'provizorne docasne vymazat uhradu
                    If uh.FormaUhrady = eFormaUhrady.KR Then
                        Dim kp As tSaldoPol = (From ufv As tSaldoPol In doklad.Uhrady
                                               Where ufv.PolozkaKR Is uh).
                                              FirstOrDefault
                        If kp IsNot Nothing Then
                            If ZakazanyVymazUhrady(doklad, kp) = False Then
                                vymazat = True
                            End If
                        End If
                    End If
                    If vymazat = False Then
                        Return False
                    End If
                End If
                ' Written inside the validation loop, so the flag lands on the úhrady as a side
                ' effect of validating the doklad.
                If Je102alebo203(doklad) Then
                    uh.CommitZInejAgendy = True
                End If
            Next
            If TypeOf doklad Is tDokladFS Then
                Dim doklFs As tDokladFS = doklad
                ' vp takes TypKusovaVyroba only when the VyrobnyPrikaz Stav is "V". With no
                ' VyrobnyPrikaz, the null-propagated comparison is not True, so vp becomes False
                ' and nothing is blocked.
                Dim vp As Boolean? = If(doklFs.VyrobnyPrikaz?.Stav = "V", doklFs.VyrobnyPrikaz?.TypKusovaVyroba, False)
                ' Deletion is refused when vp is True and the global setting
                ' VpPovolitCiastocneVybavenie is off.
                If vp AndAlso (doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie = False AndAlso vp.HasValue) Then
                    Sprava = "Doklad je súčasťou výrobného príkazu, ktorý je už uzavretý (má vygenerovaný príjem HV)!"
                    Return False
                End If
            End If
            If TypeOf doklad Is tDokladFS AndAlso DirectCast(doklad, tDokladFS).DL Then

                ' Only DL doklady whose removal takes quantity out are checked: TpohSkladPrijem
                ' without Dobropis, or TpohSkladVydaj with Dobropis. Two SpolocneAppData flags
                ' exempt tDokladVI and tDokladVE respectively, and either one returns True at
                ' once.
                If (doklad.TpohSkladPrijem AndAlso Not doklad.Dobropis) OrElse
                    (doklad.TpohSkladVydaj AndAlso doklad.Dobropis) Then

                    If doklad.AplikaciaDataEcoSun.SpolocneAppData.Pelvino AndAlso TypeOf doklad Is tDokladVI Then
                        Return True
                    End If

                    If doklad.AplikaciaDataEcoSun.SpolocneAppData.Jaldebex AndAlso TypeOf doklad Is tDokladVE Then
                        Return True
                    End If

                    ' Projects each SkladKarta as if the item were reversed: Stav + Vydaj_mj -
                    ' Prijem_mj. Example: Stav 5, Prijem_mj 8, Vydaj_mj 0 gives -3, which is below
                    ' zero and below 5, so it is reported. Neskladová cards and cards allowed to
                    ' go negative by MozemPovolitZaporNaSklade are skipped.
                    Dim zaporneStavy = From p As tPol In doklad.PolozkyBase
                                       Where p.SkladKarta IsNot Nothing AndAlso
                                             p.SkladKarta.Katalog.Charakter <> eCharakterKarty.Neskladová AndAlso
                                             Not DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.MozemPovolitZaporNaSklade(p.SkladKarta) AndAlso
                                             (p.SkladKarta.Stav + p.Vydaj_mj - p.Prijem_mj) < 0 AndAlso
                                             (p.SkladKarta.Stav + p.Vydaj_mj - p.Prijem_mj) < p.SkladKarta.Stav
                                       Select Stav = (p.SkladKarta.Stav + p.Vydaj_mj - p.Prijem_mj),
                                              p.SkladKarta.Katalog.Cislo,
                                              p.SkladKarta.Katalog.Nazov,
                                              sklad = p.SkladKarta.Sklad.Cislo

                    ' Same projection on DisponibilnyStav. Here items are skipped when
                    ' PovolitVydatNadDispStav2 allows going over it.
                    Dim zaporneDispStavy = From p As tPol In doklad.PolozkyBase
                                           Where p.SkladKarta IsNot Nothing AndAlso
                                                 p.SkladKarta.Katalog.Charakter <> eCharakterKarty.Neskladová AndAlso
                                                 Not DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.PovolitVydatNadDispStav2(p.SkladKarta) AndAlso
                                                 (p.SkladKarta.DisponibilnyStav + p.Vydaj_mj - p.Prijem_mj) < 0 AndAlso
                                                 (p.SkladKarta.DisponibilnyStav + p.Vydaj_mj - p.Prijem_mj) < p.SkladKarta.Stav
                                           Select Stav = (p.SkladKarta.DisponibilnyStav + p.Vydaj_mj - p.Prijem_mj),
                                                  p.SkladKarta.Katalog.Cislo,
                                                  p.SkladKarta.Katalog.Nazov,
                                                  sklad = p.SkladKarta.Sklad.Cislo

                    ' Only the first offending card is reported, because the loop returns on its
                    ' first element. Negative Stav is reported before negative DisponibilnyStav.
                    If zaporneStavy.Count > 0 Then

                        For Each it In zaporneStavy
                            Sprava = String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' vznikne záporný stav {3}", it.sklad, it.Cislo, it.Nazov, it.Stav)
                            Return False
                        Next
                    End If

                    If zaporneDispStavy.Count > 0 Then

                        For Each it In zaporneDispStavy
                            Sprava = String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' vznikne záporný disponibilný stav {3}", it.sklad, it.Cislo, it.Nazov, it.Stav)
                            Return False

                        Next
                    End If
                End If
            End If

            Return True
        End Function
        ''' <summary>
        ''' An úhrada blocks deletion only when it has neither zPreddavku nor zPredfaktury,
        ''' Je102alebo203 is False for the doklad, and it is not the doklad's own Predpis.
        ''' </summary>
        Private Function ZakazanyVymazUhrady(doklad As tDoklad, Uhrada As tSaldoPol) As Boolean
            Return Not Uhrada.zPreddavku And Not Uhrada.zPredfaktury And
                   Not Je102alebo203(doklad) And Not doklad.Predpis Is Uhrada
        End Function
        ''' <summary>
        ''' True for TypPohybu.Kod 102 or 203 with at most one úhrada, or for any doklad whose Zdroj
        ''' is FiskalPro. Example: Kod 203 with two úhrady gives False unless Zdroj is FiskalPro.
        ''' </summary>
        Private Function Je102alebo203(doklad As tDoklad) As Boolean
            Return ((CInt(doklad.Typ.TypPohybu.Kod) = 102 Or CInt(doklad.Typ.TypPohybu.Kod) = 203) _
                            And doklad.Uhrady.Count <= 1) _
                            Or doklad.Zdroj = eZdrojOBJD.FiskalPro
        End Function
    End Class

    ''' <summary>
    ''' Checks the doklad totals on every validation, since ValidovatVzdy is set. Failures are
    ''' Critical.
    ''' </summary>
    Public Class ValidaciaCelkom
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Celkom"
            ValidovatVzdy = True
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = String.Empty
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt

            ' For an unchanged tDokladPDF, Celkom must equal SumaPrePreddavok on ZdrojovaUhrada,
            ' with both sides passed through Matematicke.Round2 to 2 places before they are
            ' compared.
            If TypeOf doklad Is tDokladPDF Then
                If Not doklad.MaZmeny Then
                    If Matematicke.Round2(DirectCast(doklad, tDokladPDF).ZdrojovaUhrada.SumaPrePreddavok, 2) <> Matematicke.Round2(doklad.Celkom, 2) Then
                        Sprava = String.Format("Preddavok '{0}' sa nerovná sume pre preddavok na úhrade '{1}'", doklad.Celkom, DirectCast(doklad, tDokladPDF).ZdrojovaUhrada.SumaPrePreddavok)
                        Return False
                    End If
                End If
            End If

            ' Any positive NemozemUlozitDoklad blocks saving. Only value 1 gets a message; other
            ' positive values fail with the empty Sprava left by NastavDefaultChybu.
            If doklad.NemozemUlozitDoklad > 0 Then
                If doklad.NemozemUlozitDoklad = 1 Then
                    Sprava = "Počas importu položiek nastali chyby"
                End If
                Return False
            Else
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Uses failure as a notification. Whenever PoznamkaText is filled, the rule returns False with
    ''' severity Information and the note as message, so the note shows up on each validation
    ''' (ValidovatVzdy) without being Critical.
    ''' </summary>
    Public Class JePoznamka
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "JePoznamka"
            ValidovatVzdy = True
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = String.Empty
            TypChyby = ErrorType.Information
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            If Not String.IsNullOrEmpty(doklad.PoznamkaText) Then
                Sprava = doklad.PoznamkaText
                Return False
            Else
                Return True
            End If
        End Function
    End Class


    ''' <summary>
    ''' Makes Zodpovedny mandatory under a SpolocneAppData flag. NastavDefaultChybu here leaves
    ''' Sprava untouched, so the message comes only from the failing branch. The object is assigned
    ''' to a tDokladFenrevelShop variable before any check.
    ''' </summary>
    Public Class ValidaciaZodpovedny
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Zodpovedny!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDokladFenrevelShop
            doklad = BussinessObjekt
            ' Only with Tormero is a responsible person required. Advance tax documents are
            ' exempt.
            If doklad.Uow.AplikaciaData.SpolocneAppData.Tormero Then
                If TypeOf BussinessObjekt Is tDokladPDF Then
                    Return True
                Else
                    If doklad.Zodpovedny Is Nothing Then
                        Sprava = "Zodpovedný musí byť vyplnený!"
                        TypChyby = ErrorType.Critical
                        Return False
                    Else
                        ' Severity is set to None on success, so a Critical from an earlier run
                        ' does not stay on this rule.
                        TypChyby = ErrorType.None
                        Return True
                    End If
                End If
            Else
                Return True
            End If

        End Function
    End Class
    ''' <summary>
    ''' SkontoPercento must lie in the inclusive range 0 to 100. Example: 0 and 100 pass, while
    ''' -0.01 or 100.5 fail with the range message preset by NastavDefaultChybu.
    ''' </summary>
    Private Class ValidaciaSkontoPercento
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "SkontoPercento"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Percento skonta môže byť v rozsahu 0 až 100"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt

            If doklad.SkontoPercento < 0 Or doklad.SkontoPercento > 100 Then Return False

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires Kategoria6 on tDokladVE and tDokladODPFV when the SpolocneAppData flag and the
    ''' matching GlobalOasis setting are both on. Any other subtype passes.
    ''' </summary>
    Private Class ValidaciaKat6
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Kategoria6!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kategória 6 musí byť zadaná"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            ' Only with Obvofen. Issued documents and orders are each gated by their own setting.
            If DirectCast(doklad.Uow.AplikaciaData, AplikaciaDataEcoSun).SpolocneAppData.Obvofen Then

                If TypeOf BussinessObjekt Is tDokladVE Then
                    If doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Kat6NaDokladochVE AndAlso
                       doklad.Kategoria6 Is Nothing Then
                        Return False
                    End If
                End If

                If TypeOf BussinessObjekt Is tDokladODPFV Then
                    If doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Kat6NaDokladochODPFV AndAlso
                       doklad.Kategoria6 Is Nothing Then
                        Return False
                    End If
                End If
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Central checks on doklad.Typ. They cover presence, validity, transferred tax, type changes
    ''' against existing links, money books per licence, type codes on FA, the DphVypocet method
    ''' against Organizacia or type, preset types per Organizacia, and user access. Each check
    ''' returns on failure, so an Information about DphVypocet stops the rule before the access
    ''' check at the end runs.
    ''' </summary>
    Public Class ValidaciaTypDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Typ!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Typ_dokladu_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt

            If doklad.Typ Is Nothing Then
                Return False
            End If

            ' GetOldValue("Typ") holds the value before the current edit. When it is the same
            ' object, the type was not changed, so a Neplatny type only warns; choosing a Neplatny
            ' type anew is Critical.
            Dim StaruhodnotaTyp As tDokladTyp = doklad.GetOldValue("Typ")

            If StaruhodnotaTyp Is doklad.Typ Then
                If doklad.Typ.Neplatny Then
                    Sprava = String.Format("Typ {0} je už neplatný", doklad.Typ.Kod)
                    TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If doklad.Typ.Neplatny Then
                    Sprava = String.Format("Typ {0} je neplatný", doklad.Typ.Kod)
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If
            If Not doklad.Typ?.TypPohybu Is Nothing Then
                ' For types where JePrenosDanovejPovinnosti holds, any nonzero Dph total fails.
                If tDoklad.JePrenosDanovejPovinnosti(doklad.Typ.TypPohybu.Kod) Then
                    If doklad.Dph <> 0 Then
                        TypChyby = ErrorType.Critical
                        Sprava = String.Format("Doklad má prenesenú daňovú povinnosť. Položky musia byť v nulovej sadzbe.")
                        Return False
                    End If
                End If
            End If
            ' A tDokladOPF that already has DokladyFS may change its type only to one with the
            ' same TypPohybu.Kod.
            If StaruhodnotaTyp IsNot doklad.Typ Then
                If TypeOf doklad Is tDokladOPF Then
                    If DirectCast(doklad, tDokladOPF).DokladyFS.Count > 0 AndAlso
                        DirectCast(StaruhodnotaTyp, tDokladTyp)?.TypPohybu.Kod <>
                        doklad.Typ?.TypPohybu.Kod Then
                        TypChyby = ErrorType.Critical
                        Sprava = String.Format("Nie je možné zmeniť typ dokladu, z objednávky už bol vytvorený skladový/fakturačný doklad.")
                        Return False
                    End If
                End If

            End If

            If Not doklad.Typ?.TypPohybu Is Nothing Then
                'L/160408
                If DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Licencie.AppPU Then
                    ' Under AppPU, a 102 type without BezhotovostnaPlatba needs a Pokladna. A
                    ' doklad whose TypPred was not 102 cannot switch to it once úhrady exist.
                    If doklad.Typ.TypPohybu.Kod = 102 And Not doklad.Typ.BezhotovostnaPlatba Then
                        If doklad.Typ.Pokladna Is Nothing Then
                            TypChyby = ErrorType.Critical
                            Sprava = String.Format("Tento typ dokladu musí mať nastavenú pokladňu.")
                            Return False
                        End If
                        If DirectCast(doklad.TypPred, tDokladTyp)?.TypPohybu.Kod <> 102 And
                            doklad.Uhrady.Count > 0 Then
                            TypChyby = ErrorType.Critical
                            Sprava = String.Format("Nie je možné vybrať tento typ dokladu, pretože doklad už má úhrady.")

                            Return False
                        End If
                    End If
                    ' Leaving code 102 (or 203 in the next check) is refused when the linked
                    ' PokladnaDoklad is already Zaradeny. The cast to tDokladPE (tDokladVE for
                    ' 203) is evaluated only after both code tests are True, because AndAlso stops
                    ' evaluation.
                    If DirectCast(doklad.TypPred, tDokladTyp)?.TypPohybu.Kod = 102 And
                        doklad.Typ.TypPohybu.Kod <> 102 AndAlso
                        DirectCast(doklad, tDokladPE).PokladnaPol102?.PokladnaDoklad.Zaradeny Then
                        TypChyby = ErrorType.Critical
                        Sprava = String.Format("Nie je možné zmeniť typ dokladu, pretože súvisiaci pokladničný doklad je zaradený do evidencie pokladne.")
                        Return False
                    End If
                    If DirectCast(doklad.TypPred, tDokladTyp)?.TypPohybu.Kod = 203 And
                           doklad.Typ.TypPohybu.Kod <> 203 AndAlso
                           DirectCast(doklad, tDokladVE).PokladnaPol203?.PokladnaDoklad?.Zaradeny Then
                        TypChyby = ErrorType.Critical
                        Sprava = String.Format("Nie je možné zmeniť typ dokladu, pretože súvisiaci pokladničný doklad je zaradený do evidencie pokladne.")
                        Return False
                    End If
                End If


                If DirectCast(doklad.oAplikaciaData, AplikaciaDataEcoSun).Licencie.AppJU Then
                    ' Under AppJU, both 102 and 203 types without BezhotovostnaPlatba need
                    ' AgendaPenaznyDennik. Switching to them from any other TypPred code is
                    ' refused when úhrady exist.
                    If (doklad.Typ.TypPohybu.Kod = 102 Or doklad.Typ.TypPohybu.Kod = 203) And Not doklad.Typ.BezhotovostnaPlatba Then
                        If doklad.Typ.AgendaPenaznyDennik Is Nothing Then
                            TypChyby = ErrorType.Critical
                            Sprava = String.Format("Tento typ dokladu musí mať nastavenú pokladňu.")
                            Return False
                        End If
                        If DirectCast(doklad.TypPred, tDokladTyp)?.TypPohybu.Kod <> 102 And
                           DirectCast(doklad.TypPred, tDokladTyp)?.TypPohybu.Kod <> 203 And
                               doklad.Uhrady.Count > 0 Then
                            TypChyby = ErrorType.Critical
                            Sprava = String.Format("Nie je možné vybrať tento typ dokladu, pretože doklad už má úhrady.")
                            Return False
                        End If
                    End If
                End If
            End If

            ' Only tDokladVE and tDokladPE reach these checks, and both are read through
            ' tDokladFS.
            If TypeOf doklad Is tDokladVE Or TypeOf doklad Is tDokladPE Then
                Dim lFa As tDokladFS = DirectCast(doklad, tDokladFS)
                ' An FA with code 201 or 101 only warns when Zaz_hpr is filled and is Critical
                ' otherwise; both cases return False.
                If doklad.Typ.TypPohybu.Kod = 201 Or doklad.Typ.TypPohybu.Kod = 101 Then
                    If DirectCast(doklad, tDokladFS).FA Then
                        If Not String.IsNullOrEmpty(DirectCast(doklad, tDokladFS).Zaz_hpr) Then
                            TypChyby = ErrorType.Warning
                            Sprava = String.Format("Faktúra by nemala mať typ 201 alebo 101, ktorý je určený pre zberný dodací list.")
                        Else
                            TypChyby = ErrorType.Critical
                            Sprava = String.Format("Faktúra nemôže mať typ 201 alebo 101, ktorý je určený pre zberný dodací list.")
                        End If
                        Return False
                    End If
                End If
                ' For JeDesiatka or JeUzavierka, existing úhrady block the type unless TypPred had
                ' code 202, 203 or 204.
                If DirectCast(doklad, tDokladFS).JeDesiatka Or DirectCast(doklad, tDokladFS).JeUzavierka Then
                    If (doklad.TypPred?.TypPohybu.Kod <> 202 _
                        And doklad.TypPred?.TypPohybu.Kod <> 203 _
                        And doklad.TypPred?.TypPohybu.Kod <> 204) _
                        AndAlso
                        doklad.Uhrady.Count > 0 Then
                        TypChyby = ErrorType.Critical
                        Sprava = String.Format("Nie je možné vybrať tento typ dokladu, pretože doklad už má úhrady.")
                        Return False
                    End If
                End If
                ' A 202 document under the SHOP licence needs Zhora VAT calculation, unless Benzol
                ' or Lanrevex is set, and rounding Na_0_01.
                If lFa.JeDesiatka AndAlso lFa.AplikaciaDataEcoSun.Licencie.AppSHOP Then
                    With lFa.AplikaciaDataEcoSun.SpolocneAppData
                        If lFa.DphVypocet <> eDphVypocet.Zhora AndAlso
                            Not .Benzol AndAlso
                            Not .Lanrevex Then
                            TypChyby = ErrorType.Critical
                            Sprava = "Doklad 202 musí mať výpočet DPH nastavený na ""Zhora"""
                            Return False
                        End If
                    End With
                    If lFa.Typ.ZaokruhlenieDokladu <> eSposobZaokruhleniaDokladu.ZaokrúhliťNaStotiny Then
                        TypChyby = ErrorType.Critical
                        Sprava = "Doklad 202 musí mať nastavené zaokrúhľovanie dokladu na stotiny"
                        Return False
                    End If
                End If
            End If

            Dim lTypPrednastaveny3 As Boolean = False

            If doklad.Organizacia IsNot Nothing Then
                'Pokiaľ je na tomto nastavené nieco (Zdola, Zhora, Zdola aj Zhora), tak sa toto nastavenie použije aj na doklady.
                If doklad.Organizacia.DphVypocet <> eDphVypocetOP.Podľa_typu_dokladu Then
                    lTypPrednastaveny3 = True

                    Dim lPodmienka3 As Boolean = False

                    Select Case doklad.Organizacia.DphVypocet
                        Case eDphVypocetOP.Zdola
                            If doklad.DphVypocet <> eDphVypocet.Zdola Then lPodmienka3 = True
                        Case eDphVypocetOP.Zhora
                            If doklad.DphVypocet <> eDphVypocet.Zhora Then lPodmienka3 = True
                        Case eDphVypocetOP.ZdolaAjZhora
                            If doklad.DphVypocet <> eDphVypocet.ZdolaAjZhora Then lPodmienka3 = True
                    End Select

                    If lPodmienka3 Then
                        TypChyby = ErrorType.Information
                        Sprava = String.Format("Na doklade je spôsob výpočtu DPH ({0}) rozdielny, ako je nastavený na organizácii ({1})", doklad.DphVypocet.ToString, doklad.Organizacia.DphVypocet.ToString)
                        Return False
                    End If
                End If

                ' With DokladyLenNaPrednastavenyTyp, the preset type for the doklad's subtype
                ' comes from the Organizacia. Guid.Empty means no preset, so the check passes.
                ' Otherwise VratPrednastavenyTyp resolves the Guid, and any other Typ object
                ' fails.
                If doklad.Organizacia.DokladyLenNaPrednastavenyTyp Then
                    Dim lPodmienka4 As Boolean = False
                    Dim lTypString As String = ""
                    Dim lPredTyp As tDokladTyp = Nothing

                    If TypeOf doklad Is tDokladVE Then

                        If doklad.Organizacia.TypDokladuVE <> Guid.Empty Then

                            lPredTyp = doklad.VratPrednastavenyTyp(doklad.Organizacia.TypDokladuVE)
                            If doklad.Typ IsNot lPredTyp Then
                                lPodmienka4 = True
                                lTypString = String.Format("'{0} - {1}' ", lPredTyp.Kod, lPredTyp.Nazov)
                            End If

                        End If

                    ElseIf TypeOf doklad Is tDokladPE Then

                        If doklad.Organizacia.TypDokladuPE <> Guid.Empty Then

                            lPredTyp = doklad.VratPrednastavenyTyp(doklad.Organizacia.TypDokladuPE)
                            If doklad.Typ IsNot lPredTyp Then
                                lPodmienka4 = True
                                lTypString = String.Format("'{0} - {1}' ", lPredTyp.Kod, lPredTyp.Nazov)
                            End If

                        End If

                    ElseIf TypeOf doklad Is tDokladODPFV Then

                        If doklad.Organizacia.TypDokladuOD <> Guid.Empty Then

                            lPredTyp = doklad.VratPrednastavenyTyp(doklad.Organizacia.TypDokladuOD)
                            If doklad.Typ IsNot lPredTyp Then
                                lPodmienka4 = True
                                lTypString = String.Format("'{0} - {1}' ", lPredTyp.Kod, lPredTyp.Nazov)
                            End If

                        End If

                    ElseIf TypeOf doklad Is tDokladOVPFD Then

                        If doklad.Organizacia.TypDokladuOV <> Guid.Empty Then

                            lPredTyp = doklad.VratPrednastavenyTyp(doklad.Organizacia.TypDokladuOV)

                            If doklad.Typ IsNot lPredTyp Then
                                lPodmienka4 = True
                                lTypString = String.Format("'{0} - {1}' ", lPredTyp.Kod, lPredTyp.Nazov)
                            End If

                        End If
                    End If

                    ' TypChyby is still Critical here from NastavDefaultChybu, because every
                    ' earlier branch that changed it has already returned.
                    If lPodmienka4 Then
                        Sprava = String.Format("Organizácia má povolené len doklady typu {0}", lTypString)
                        Return False
                    End If

                End If
            End If

            ' Reached only when the Organizacia leaves DphVypocet to the type, so a doklad
            ' differing from Typ.DphVypocet gets an Information message.
            If Not lTypPrednastaveny3 Then
                If doklad.DphVypocet <> doklad.Typ.DphVypocet Then
                    TypChyby = ErrorType.Information
                    Sprava = String.Format("Na doklade je spôsob výpočtu DPH ({0}) rozdielny, ako je nastavený na type dokladu ({1})", doklad.DphVypocet.ToString, doklad.Typ.DphVypocet.ToString)
                    Return False
                End If
            End If

            ' Oids of the types the current user may use for this Tpoh. An empty list means no
            ' restriction. Example: a list of two Oids that does not contain Typ.Oid fails as
            ' Critical.
            Dim lZoznamovOid = doklad.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.DajOidPovolenychTypovDokladu(doklad.Tpoh)

            If doklad.Typ IsNot Nothing Then
                If lZoznamovOid.Count > 0 AndAlso Not lZoznamovOid.Contains(doklad.Typ.Oid) Then
                    TypChyby = ErrorType.Critical
                    Sprava = String.Format("Užívateľ nemá prístup k zvolenému typu dokladu ({0})", doklad.Typ.KodNazov)
                    Return False
                End If
            End If

            Return True
        End Function

    End Class
    ''' <summary>
    ''' Requires HS when the type has PovinneHS. There is no NastavDefaultChybu override, so
    ''' severity and message are set only on failure.
    ''' </summary>
    Public Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "HS!"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim doklad As tDoklad = BussinessObjekt

            'Toto pravidlo nemá význam ak nie je vybraný typ dokladu
            If doklad.Typ Is Nothing Then Return True
            If doklad.Typ?.PovinneHS OrElse False Then
                If doklad.HS Is Nothing Then
                    TypChyby = ErrorType.Critical
                    Sprava = String.Format("Na tomto type dokladu je povinné HS.")
                    Return False
                End If
            End If
            Return True
        End Function
    End Class
    Public Class ValidaciaICDPH
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "ICDPH"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Doklad má prenesenú daňovú povinnosť. IČDPH by musí byť vyplnené."
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            If doklad.Typ Is Nothing Then Return True

            ' Covers transferred, possibly transferred and self-assessed tax, except codes 115 and
            ' 117. Without an ICDPH, a tDokladPEVE fails with the default message at the first
            ' item with a nonzero rate. Items without DphSadzba do not trigger it, because the
            ' null comparison is not True.
            If tDoklad.JePrenosDanovejPovinnosti(doklad.Typ.TypPohybu.Kod) Or
                tDoklad.MozeBytPrenosDanovejPovinnosti(doklad.Typ.TypPohybu.Kod) Or
                (tDoklad.JeSamozdanenie(doklad.Typ.TypPohybu.Kod) _
                And
                Not doklad.Typ.TypPohybu.Kod = 115 _
                And
                Not doklad.Typ.TypPohybu.Kod = 117) Then

                If Not MaHodnotu(doklad.ICDPH) Then

                    If TypeOf doklad Is tDokladPEVE Then
                        For Each pol As tPolFS In doklad.PolozkyBase
                            If pol.DphSadzba?.Percento <> 0 Then
                                TypChyby = ErrorType.Critical
                                Return False
                            End If
                        Next
                    End If
                End If
            End If

            If DirectCast(doklad.Uow.AplikaciaData, AplikaciaDataEcoSun).SpolocneAppData.Obvofen Then
                ' With Obvofen, movement 200 types missing from AcTypyPreSlovenskeIcdph need an
                ' IČDPH starting with "sk", compared case-insensitively.
                If Not DajZoznamPovolenychTypov(doklad.Uow.AplikaciaData).Contains(doklad.Typ?.Kod) Then
                    If doklad.Typ?.TypPohybu?.Kod = 200 Then
                        If Not String.IsNullOrEmpty(doklad?.ICDPH) Then
                            If doklad?.ICDPH.Substring(0, 2).ToLower() <> "sk" Then
                                TypChyby = ErrorType.Critical
                                Sprava = String.Format("Doklad s typom {0} musí mať slovenské IČDPH.", doklad.Typ?.Kod)
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            ' Codes 215 and 415 require an ICDPH. One starting with uppercase "SK" only warns, and
            ' here the prefix comparison is case-sensitive, unlike the check above.
            If doklad.Typ?.TypPohybu?.Kod = 215 Or doklad.Typ?.TypPohybu?.Kod = 415 Then
                If Not String.IsNullOrEmpty(doklad?.ICDPH) Then
                    If doklad?.ICDPH.Substring(0, 2) = "SK" Then
                        TypChyby = ErrorType.Warning
                        Sprava = String.Format("Doklad typu {0} by nemal mať slovenské IČDPH.", doklad.Typ?.TypPohybu?.Kod)
                        Return False
                    End If

                Else
                    TypChyby = ErrorType.Critical
                    Sprava = String.Format("Doklad typu {0} musí mať vyplnené IČDPH.", doklad.Typ?.TypPohybu?.Kod)
                    Return False
                End If
            End If

            ' For a PlatcaDPH company, a tDokladPE from an Organizacia without ICDPH that has any
            ' item with a nonzero rate gets an Information note.
            If doklad.AplikaciaDataEcoSun.PlatcaDPH AndAlso
                TypeOf doklad Is tDokladPE AndAlso
                doklad.Organizacia IsNot Nothing AndAlso
                String.IsNullOrEmpty(doklad.Organizacia.ICDPH) AndAlso
                doklad.PolozkyBase?.Count > 0 Then

                If (From p As tPol In doklad.PolozkyBase
                        Where p.DphSadzba?.Percento <> 0).Any Then
                    TypChyby = ErrorType.Information
                    Sprava = "Dodávateľ nie je platiteľ DPH"
                    Return False
                End If
            End If

            Return True
        End Function

        ''' <summary>
        ''' Splits AcTypyPreSlovenskeIcdph on ";" and trims each entry, treating Nothing as an empty
        ''' setting. Example: "A; B" yields A and B.
        ''' </summary>
        Private Function DajZoznamPovolenychTypov(aplikacneData As AplikaciaDataEcoSun) As List(Of String)
            Dim lSEZNAM = aplikacneData.Nastavenia.GlobalOasis.AcTypyPreSlovenskeIcdph
            If lSEZNAM Is Nothing Then lSEZNAM = String.Empty
            Dim lVystup As New List(Of String)
            For Each lZaznam In lSEZNAM.Split(";"c)
                lVystup.Add(lZaznam.Trim)
            Next
            Return lVystup
        End Function

    End Class
    ''' <summary>
    ''' Requires and validates the doklad's VlastnyBU.
    ''' </summary>
    Public Class ValidaciaVlastnyBU
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "VlastnyBU!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Účet je neplatný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            If TypeOf doklad Is tDokladVE Then
                ' An FA on tDokladVE needs VlastnyBU except for JeDesiatka or JeUzavierka, while a
                ' PF on tDokladODPFV needs it in every case.
                If DirectCast(doklad, tDokladVE).FA And doklad.VlastnyBU Is Nothing Then
                    If Not (DirectCast(doklad, tDokladVE).JeDesiatka Or DirectCast(doklad, tDokladVE).JeUzavierka) Then
                        Sprava = "Na faktúre musí byť vlastný bankový účet zadaný"
                        TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            End If

            If TypeOf doklad Is tDokladODPFV Then
                If DirectCast(doklad, tDokladODPFV).PF And doklad.VlastnyBU Is Nothing Then
                    Sprava = "Na predfaktúre musí byť účet zadaný"
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            If doklad.VlastnyBU Is Nothing Then Return True

            Dim StaruhodnotaUcet As tBankovyUcet = doklad.GetOldValue("VlastnyBU")

            ' An account that was already set and is Neplatny only warns; a newly chosen Neplatny
            ' account is Critical.
            If StaruhodnotaUcet Is doklad.VlastnyBU Then
                If doklad.VlastnyBU.Neplatny Then
                    Sprava = "Účet je už neplatný"
                    TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If doklad.VlastnyBU.Neplatny Then
                    Sprava = "Vlastný bankový účet je označený ako neplatný"
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Same unchanged-or-changed split as ValidaciaVlastnyBU, but a newly chosen Neplatny account
    ''' is refused only when lJeFa is set (FA on tDokladVE or tDokladPE, PF on tDokladODPFV);
    ''' elsewhere it passes. An unchanged Neplatny account warns on any doklad.
    ''' </summary>
    Public Class ValidaciaBankovyUcet
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "BankovyUcet!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Účet je neplatný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt

            If doklad.BankovyUcet Is Nothing Then Return True

            Dim lJeFa As Boolean = False

            If TypeOf doklad Is tDokladVE Then
                If DirectCast(doklad, tDokladVE).FA Then lJeFa = True
            End If

            If TypeOf doklad Is tDokladODPFV Then
                If DirectCast(doklad, tDokladODPFV).PF Then lJeFa = True
            End If

            If TypeOf doklad Is tDokladPE Then
                If DirectCast(doklad, tDokladPE).FA Then lJeFa = True
            End If

            Dim StaruhodnotaUcet As tBankovyUcet = doklad.GetOldValue("BankovyUcet")

            If StaruhodnotaUcet Is doklad.BankovyUcet Then
                If doklad.BankovyUcet.Neplatny Then
                    Sprava = "Účet je už neplatný"
                    TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If doklad.BankovyUcet.Neplatny And lJeFa Then
                    Sprava = String.Format("Účet {0} je označený ako neplatný", doklad.BankovyUcet.IBAN)
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dátum_účtovného_plnenia_nesmie
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt

            ' #12:00:00 AM# is a Date literal with no date part, so it equals the default Date
            ' value; an unset Datum fails with the resource message.
            If doklad.Datum = #12:00:00 AM# Then Return False

            ' Exemptions before the year check: tDokladOPF with ZdrojRok, and a PociatocnyStav
            ' tDokladOPF dated no later than the start of the app year. The same holds for
            ' tDokladCPCD with ZdrojRok, and for tDokladPDF whose ZdrojovaUhrada has
            ' UhradaZPociatocnehoStavuPF.
            If TypeOf doklad Is tDokladOPF Then
                'PF o.stave ZdrojID je vzdy Nothing, preto changnuté na ZdrojRok
                If DirectCast(doklad, tDokladOPF).ZdrojRok IsNot Nothing Then
                    Return True
                End If
                If DirectCast(doklad, tDokladOPF).PociatocnyStav Then
                    ' Example: for a calendar year whose RokuZaciatok falls in year Y, any Datum
                    ' in Y or earlier passes. For a non-calendar year, only dates up to and
                    ' including the start day pass.
                    If doklad.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        If doklad.Datum.Year <= doklad.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year Then
                            Return True 'L260407 kvoli zauctovaniu 
                        End If
                    Else
                        If doklad.Datum.Date <= doklad.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date Then
                            Return True 'L260407 kvoli zauctovaniu 
                        End If
                    End If
                End If
            End If

            If TypeOf doklad Is tDokladCPCD Then
                If DirectCast(doklad, tDokladCPCD).ZdrojRok IsNot Nothing Then
                    Return True
                End If
            End If

            If TypeOf doklad Is tDokladPDF Then
                Dim lZdrojovaUhrada As tSaldoPol
                lZdrojovaUhrada = DirectCast(doklad, tDokladPDF).ZdrojovaUhrada
                'L221109 varianta ak je PF o.stave
                If lZdrojovaUhrada?.UhradaZPociatocnehoStavuPF Then Return True
            End If

            ' JeRokMimo receives Datum, the application data and Sprava, and a False result fails
            ' the rule.
            If Not JeRokMimo(doklad.Datum, doklad.Uow.AplikaciaData, Sprava) Then
                Return False
            End If

            Return True
        End Function
    End Class
    Public Class ValidaciaMena
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Mena!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Mena musí byť zadaná"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            ' CudziaMena needs a Mena even on an unchanged object. The remaining checks run only
            ' when MaZmeny is set.
            If doklad.CudziaMena And doklad.Mena Is Nothing Then Return False
            If Not doklad.MaZmeny Then Return True
            ' Once úhrady exist, Mena is frozen: any object other than GetOldValue("Mena") fails.
            If doklad.Uhrady.Count > 0 Then
                Dim zMena As tMena = doklad.GetOldValue("Mena")
                If Not zMena Is doklad.Mena Then
                    Sprava = "Kód meny nie je možné zmeniť, k dokladu sú úhrady"
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            ' The shared 102 money-book check writes its verdict into this rule's Sprava and
            ' TypChyby through Me.
            If Not ValidaciaTyp102PokladnaCM(doklad, Me) Then
                Return False
            End If


            Return True
        End Function

    End Class
    ''' <summary>
    ''' Mirrors ValidaciaMena for Kurz: a CudziaMena doklad needs a nonzero Kurz, and with úhrady
    ''' the Decimal must equal the old value. Example: 25.1 against 25.10 compares equal as Decimal,
    ''' so it passes.
    ''' </summary>
    Public Class ValidaciaKurz
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Kurz"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kurz musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim doklad As tDoklad = BussinessObjekt

            If doklad.CudziaMena And doklad.Kurz = 0 Then Return False
            If Not doklad.MaZmeny Then Return True
            If doklad.Uhrady.Count > 0 Then
                Dim zKurz As Decimal = doklad.GetOldValue("Kurz")
                If Not zKurz = doklad.Kurz Then
                    Sprava = "Kurz nie je možné zmeniť, k dokladu sú úhrady"
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' MustInherit base for number rules. Its Validacia only resets the defaults and passes;
    ''' derived rules call ValidaciaCisloNaCisRad with the name of their number property and a
    ''' TCiselnyRad.
    ''' </summary>
    Public MustInherit Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo
        Public PropertyName2 As String

        Sub New()
            MyBase.New()
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo dokladu nesmie byť prázdne"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Return True
        End Function

        ''' <summary>
        ''' Reads the number through GetMemberValue(CisloProperty), so one routine serves whichever
        ''' number property a derived rule names.
        ''' </summary>
        Protected Function ValidaciaCisloNaCisRad(doklad As tDoklad, ByVal CisloProperty As String, ByVal CisRad As Data.TCiselnyRad) As Boolean

            If Not doklad.Typ Is Nothing Then 'L060305
                If Not CisRad Is Nothing Then
                    ' A series with a Maska, a record that is not new, or codes 202, 203 and 102
                    ' skip the range check.
                    If Not CisRad.Maska.IsEmpty Then Return True
                    If Not doklad.NovyZaznam Then Return True
                    If Not doklad.Typ.TypPohybu Is Nothing AndAlso
                        (doklad.Typ.TypPohybu.Kod = 202 Or doklad.Typ.TypPohybu.Kod = 203 Or doklad.Typ.TypPohybu.Kod = 102) Then

                        Return True
                    End If

                    ' Example: MinCislo 1000 and MaxCislo 1999. 999 fails citing the minimum, 2000
                    ' fails citing the maximum, and 1500 goes on to the zero check.
                    If doklad.GetMemberValue(CisloProperty) < CisRad.MinCislo Then
                        Sprava = String.Format("Číslo je menšie ako povolený rozsah ({0})", CisRad.MinCislo)
                        Return False
                    End If

                    If doklad.GetMemberValue(CisloProperty) > CisRad.MaxCislo Then
                        Sprava = String.Format("Číslo je väčšie ako povolený rozsah ({0})", CisRad.MaxCislo)
                        Return False
                    End If

                Else
                    'L270608 - vypnute pre zakaznika
                    If doklad.Uow.AplikaciaData.SpolocneAppData.Renvinia Then Return True

                    ' Without a series, every type except 202, 201, 203 and 102 fails, unless
                    ' Renvinia is set.
                    If Not doklad.Typ Is Nothing AndAlso
                        doklad.Typ.TypPohybu?.Kod <> 202 And
                        doklad.Typ.TypPohybu?.Kod <> 201 AndAlso
                        doklad.Typ.TypPohybu?.Kod <> 203 AndAlso
                        doklad.Typ.TypPohybu?.Kod <> 102 Then
                        Sprava = String.Format(String.Format("Typ dokladu {0} nemá nastavený číselný rad", doklad.Typ.Kod))
                        Return False

                    End If
                End If
            End If

            ' A zero number fails with the default message unless the code is 102, 202 or 203.
            ' Code 201 without a series passes the series check above, but still fails here when
            ' its number is zero.
            If doklad.GetMemberValue(CisloProperty) = 0 AndAlso doklad.Typ?.TypPohybu.Kod <> 102 AndAlso doklad.Typ?.TypPohybu.Kod <> 202 AndAlso doklad.Typ?.TypPohybu.Kod <> 203 Then 'docasny doklad (spravidla do oasis) alebo doklad - mzda (PV)

                Return False

            End If


            Return True
        End Function

    End Class
    ''' <summary>
    ''' Requires a valid Organizacia and runs the credit check. Its default message and severity are
    ''' set in the constructor, and each branch sets its own pair again.
    ''' </summary>
    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            PropertyName = "Organizacia!"
            Sprava = "Organizácia musí byť zadaná"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim doklad As tDoklad = BussinessObjekt
            Dim KreditObmedzenie As eKreditObmedzenie = eKreditObmedzenie.ZiadneObmedzenie

            If doklad.Organizacia Is Nothing Then
                Sprava = "Organizácia musí byť zadaná"
                TypChyby = ErrorType.Critical
                Return False
            End If

            ' Not binds more loosely than <>, so this reads: PravnySubjekt equals
            ' NezdanOsoba_Obcan and ICDPH is not empty.
            If Not doklad.Organizacia.PravnySubjekt <> EnumPravnySubjekt.NezdanOsoba_Obcan And
               Not ExtensionsString.IsEmpty(doklad.Organizacia.ICDPH) Then
                Sprava = "Organizácia nesmie byť typu Nezdaniteľná osoba - občan a zároveň mať zadané IČDPH"
                TypChyby = ErrorType.Critical
                Return False
            End If

            'Base/15-08-06/Zakaz vystavovania FA vs JE
            If TypeOf doklad Is tDokladVE Then
                ' Outside JeDesiatka, a tDokladVE to an Organizacia with ZakazanyPredajFA is
                ' refused.
                If Not DirectCast(doklad, tDokladVE).JeDesiatka Then
                    If Not doklad.Organizacia Is Nothing Then
                        If DirectCast(doklad.Organizacia, tOrganizacia).ZakazanyPredajFA Then
                            Sprava = "Organizácia má zakázaný predaj na faktúru"
                            TypChyby = ErrorType.Critical
                            Return False
                        End If
                    End If
                End If
            End If

            ' The previous Organizacia is used twice: for the Objednavky check and for the
            ' unchanged-or-changed split at the end.
            Dim stary As tOrganizacia = doklad.GetOldValue("Organizacia")


            If TypeOf doklad Is tDokladFS Then
                Dim lDoklad As tDokladFS = doklad

                'ak bola zmenena organizacia kontroluj objednavky
                If lDoklad.Typ Is Nothing OrElse lDoklad.Typ.PoVybaveniObjMoznostZmenitOrg = False Then
                    If lDoklad.Objednavky.Count > 0 AndAlso
                       Not lDoklad.Objednavky(0)?.Objednavka?.Organizacia Is lDoklad.Organizacia Then


                        If stary Is Nothing OrElse
                            (Not stary Is Nothing AndAlso Not stary Is lDoklad.Organizacia) Then
                            Sprava = "Organizáciu nie je možné zmeniť, k dokladu sú objednávky"
                            TypChyby = ErrorType.Critical
                            ' With Obrarel or Ralletix, a received document (PE) only warns about
                            ' the mismatch.
                            If (doklad.Uow.AplikaciaData.SpolocneAppData.Obrarel _
                                OrElse doklad.Uow.AplikaciaData.SpolocneAppData.Ralletix) _
                                And doklad.Tpoh = eTpoh.PE Then
                                Sprava = "Organizácia sa nezhoduje s organizáciou na objednávke"
                                TypChyby = ErrorType.Warning
                            End If
                            Return False
                        End If
                    End If
                End If
            End If

            ' tDokladVE other than code 202 uses the FA limit, and tDokladODPFV uses the OBJ
            ' limit. Each takes the Organizacia value when IndividualnyKredit is set and the
            ' global one otherwise. Other subtypes keep ZiadneObmedzenie, so OverenieKreditu only
            ' notifies the callback.
            If TypeOf doklad Is tDokladVE Then
                If Not doklad.Organizacia Is Nothing And Not doklad.Typ Is Nothing Then
                    If Not doklad.Typ.TypPohybu.Kod = 202 Then
                        If doklad.Organizacia.IndividualnyKredit Then
                            KreditObmedzenie = doklad.Organizacia.KreditObmedzenieFA
                        Else
                            KreditObmedzenie = DirectCast(doklad.Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.KreditObmedzenieFA
                        End If
                    End If
                End If
            ElseIf TypeOf doklad Is tDokladODPFV Then
                If Not doklad.Organizacia Is Nothing Then
                    If doklad.Organizacia.IndividualnyKredit Then
                        KreditObmedzenie = doklad.Organizacia.KreditObmedzenieOBJ
                    Else
                        KreditObmedzenie = DirectCast(doklad.Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.KreditObmedzenieOBJ
                    End If
                End If
            End If

            ' Sprava and TypChyby go ByRef, so a credit failure arrives already written into this
            ' rule.
            If Not tDokladValidator.OverenieKreditu(doklad, KreditObmedzenie, Sprava, TypChyby) Then
                Return False
            End If

            ' An unchanged Neplatny Organizacia only warns; a newly chosen one is Critical.
            If stary Is doklad.Organizacia Then
                If doklad.Organizacia.Neplatny Then
                    Sprava = "Organizácia je už neplatná"
                    TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If doklad.Organizacia.Neplatny Then
                    Sprava = "Organizácia je neplatná"
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Rule of the ValidaciaCommit kind with Critical severity; NastavDefaultHodnotu leaves the
    ''' object untouched.
    ''' </summary>
    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Sub New()
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(Objekt As XPObjectObneDor)
        End Sub

        ''' <summary>
        ''' For each stock item, sums Vydaj_mj over all items on the same SkladKarta, matched by Oid
        ''' in the copy BuffPol, and subtracts the sum from Stav. Example: Stav 10 with two items
        ''' issuing 6 and 7 gives -3, so the message is set and False returned at the first such
        ''' card.
        ''' </summary>
        Private Function ZistiZaporneStavy(lDoklad As tDoklad) As Boolean
            Dim BuffPol As New XPCollectionSun(Of tPol)(lDoklad.PolozkyBase)

            For Each lPol As tPol In lDoklad.PolozkyBase
                If lPol.SkladKarta Is Nothing Then Continue For
                If lPol.SkladKarta.Katalog.Charakter = eCharakterKarty.Neskladová Then Continue For

                Dim SumaVydaj = (From p As tPol In BuffPol
                              Where p.SkladKarta.Oid = lPol.SkladKarta.Oid).Sum(Function(x) x.Vydaj_mj)

                Dim Rozdiel As Decimal = (lPol.SkladKarta.Stav - SumaVydaj)
                If Rozdiel < 0 Then
                    Sprava = String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' je objednané viac ako je okamžitý stav {3}", lPol.SkladKarta.Sklad.Cislo, lPol.SkladKarta.Katalog.Cislo, lPol.SkladKarta.Katalog.Nazov, Rozdiel)
                    Return False
                End If
            Next

            Return True

        End Function

        ''' <summary>
        ''' Compares the DPH bases with GetOldValue. Unchanged bases give True. Otherwise the result
        ''' is True only when the old and new values each have exactly one nonzero base among
        ''' ZakladNulova, ZakladZakladna and ZakladZnizena, and it is the same one. Example: old
        ''' Zakladna 100 alone and new Zakladna 120 alone give True, while a new Znizena of 10 gives
        ''' False.
        ''' </summary>
        Private Function MozemZapisat(lDoklad As tDokladOPF) As Boolean
            'Koľko jedna polozka, tolko aj sadzba

            Dim zZNulova As Decimal = lDoklad.GetOldValue("ZakladNulova")
            Dim zZZakladna As Decimal = lDoklad.GetOldValue("ZakladZakladna")
            Dim zZZnizena As Decimal = lDoklad.GetOldValue("ZakladZnizena")

            Dim polozkaNie As Boolean = False

            'L300810 - doplnenie moznosti 0 zmien v zaklade pri DIC
            If zZNulova = lDoklad.ZakladNulova And
                zZZakladna = lDoklad.ZakladZakladna And
                zZZnizena = lDoklad.ZakladZnizena Then Return True

            If zZNulova <> 0 And zZZakladna = 0 And zZZnizena = 0 Then
                If lDoklad.ZakladNulova <> 0 And lDoklad.ZakladZakladna = 0 And lDoklad.ZakladZnizena = 0 Then
                    polozkaNie = True
                End If
            End If
            If zZNulova = 0 And zZZakladna <> 0 And zZZnizena = 0 Then
                If lDoklad.ZakladNulova = 0 And lDoklad.ZakladZakladna <> 0 And lDoklad.ZakladZnizena = 0 Then
                    polozkaNie = True
                End If
            End If

            If zZNulova = 0 And zZZakladna = 0 And zZZnizena <> 0 Then
                If lDoklad.ZakladNulova = 0 And lDoklad.ZakladZakladna = 0 And lDoklad.ZakladZnizena <> 0 Then
                    polozkaNie = True
                End If
            End If
            Return polozkaNie
        End Function

    End Class
End Class
