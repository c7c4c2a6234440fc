' Defines the validator for tDokladPIVI documents and the rules it registers. Init adds the base
' validator's rules first and then nine more. Each rule sets the PropertyName it reports on, a
' message in Sprava and a severity in TypChyby. Each rule's Validacia casts the business object to
' tDokladPIVI and returns False to reject it. Many rules call NastavDefaultChybu on entry, so a
' message or a None severity left by an earlier run never carries over.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

Public Class tDokladPIVIValidator : Inherits tDokladValidator

    Public Sub New(lakytyp As Type)
        MyBase.New(lakytyp)
    End Sub

    Public Overrides Sub Init()
        ' Calling the base Init first registers the inherited rules ahead of the ones added here.
        MyBase.Init()
        PridajPravidlo(New ValidaciaSklad, Me)
        PridajPravidlo(New ValidaciaProtiSklad, Me)
        PridajPravidlo(New ValidaciaCisloDok, Me)
        PridajPravidlo(New tDokladValidator.ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaHS, Me)
        PridajPravidlo(New ValidaciaPolozky, Me)
        PridajPravidlo(New ValidaciaDeleteDokladVIPI, Me)
        PridajPravidlo(New ValidaciaNapojenieNaObjednavku, Me)
        PridajPravidlo(New ValidaciaZakazka, Me)
    End Sub

    ''' <summary>
    ''' Blocks deletion in three cases: the document is locked by another user, the shared check in
    ''' tDokladFSValidator refuses it, or it is a production correction not flagged by
    ''' KorekciaVyroby.
    ''' </summary>
    Public Class ValidaciaDeleteDokladVIPI
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_FS"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overloads Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            Dim Doklad As tDokladPIVI = BussinessObjekt

            ' Guid.Empty means unlocked, and the user holding the lock may still delete. For
            ' example, if ZamknutyDoklad equals the current user's Oid, this check passes.
            If Doklad.ZamknutyDoklad <> Guid.Empty AndAlso Doklad.ZamknutyDoklad <> Doklad.Uow.AplikaciaData.AktualnyUzivatel.Oid Then
                MyBase.Sprava = "Doklad je uzamknutý iným používateľom, nie je možné zmazať doklad!"
                Return False
            End If


            ' The shared check returns a pair of success flag and message, and the message becomes
            ' this rule's Sprava on failure.
            Dim zmazaty = tDokladFSValidator.SkontrolujDeleteQuatavia(Doklad)
            If zmazaty.Item1 = False Then
                MyBase.Sprava = zmazaty.Item2
                TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' A document without Typ skips the correction check and can be deleted.
            If Doklad?.Typ IsNot Nothing Then

                Select Case Doklad.Typ.Kod
                    ' Documents with these two type codes can only be deleted when KorekciaVyroby
                    ' is True. Every other code passes.
                    Case "153-KorVyr", "253-KorVyr"
                        If Doklad.KorekciaVyroby = False Then
                            MyBase.Sprava = "Doklady korekcie z výroby je možné odstrániť jedine funkciou zrušenia korekcie"
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                End Select
            End If

            Return True
        End Function

    End Class

    ''' <summary>
    ''' Requires a Sklad only on transfer documents (JePrevod). Other documents always pass.
    ''' </summary>
    Public Class ValidaciaSklad
        Inherits ValidacnePravidlo


        Public Sub New()
            MyBase.PropertyName = "Sklad!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Sklad musí byť zadaný"
            MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The default message and Critical severity are restored first, because a successful
            ' run sets TypChyby to None.
            Me.NastavDefaultChybu()
            Dim pDoklad As tDokladPIVI = BussinessObjekt
            If pDoklad.JePrevod Then
                If pDoklad.Sklad Is Nothing Then
                    Return False
                End If
            End If

            MyBase.TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' For transfers, requires Protisklad and then applies two checks that depend on the current
    ''' user's Pristup permissions.
    ''' </summary>
    Public Class ValidaciaProtiSklad
        Inherits ValidacnePravidlo


        Public Sub New()
            MyBase.PropertyName = "Protisklad!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Proti sklad musí byť zadaný"
            MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim pDoklad As tDokladPIVI = BussinessObjekt
            If pDoklad.JePrevod Then

                If pDoklad.Protisklad Is Nothing Then
                    Return False
                End If

                If pDoklad.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_PrevodPIVINaSkladyVRozdielnychSkupinachSkladov") = ePristup.Zakázaný Then
                    ' Fails if Sklad or its Skupina is missing. Otherwise both warehouses must
                    ' reference the same group instance (IsNot compares references), so equal but
                    ' distinct group objects still fail.
                    If pDoklad.Sklad?.Skupina Is Nothing OrElse pDoklad.Sklad?.Skupina IsNot pDoklad.Protisklad?.Skupina Then
                        MyBase.Sprava = "Je povolený prevod len na sklady v rovnakej skupine skladov"
                        Return False
                    End If
                End If

                If pDoklad.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_PrevodPIVINaSkladyPatriaceDoInehoHSAkoHSNaProtidoklade") = ePristup.Zakázaný Then
                    ' Applies only to tDokladVI. The HS of the counter-type must be the same
                    ' instance as the Protisklad's HS and must not be Nothing, so two missing HS
                    ' values still fail.
                    If TypeOf pDoklad Is tDokladVI Then
                        Dim pHsDok = pDoklad.Typ?.ProtiTyp?.HS
                        Dim pHsSklad = pDoklad.Protisklad?.HS
                        If pHsDok IsNot pHsSklad OrElse pHsDok Is Nothing Then
                            MyBase.Sprava = "Prevod VI/PI je povolený len na sklady patriace do HS uvedeného na protidoklade."
                            Return False
                        End If
                    End If
                End If
            End If

            MyBase.TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


    ''' <summary>
    ''' Without a Typ the number is not checked. Otherwise validation is delegated to the numbering
    ''' series of the document type.
    ''' </summary>
    Public Class ValidaciaCisloDok
        Inherits ValidaciaCisloDokladu

        Public Sub New()
            MyBase.PropertyName = "Cislo"
            MyBase.Sprava = My.Resources.Číslo_dokladu_musí_byť_zadané_
            MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim pPolozkaDokladu As tDokladPIVI = BussinessObjekt

            If pPolozkaDokladu.Typ Is Nothing Then
                Return True
            End If

            Return ValidaciaCisloNaCisRad(pPolozkaDokladu, Me.PropertyName, pPolozkaDokladu.Typ.CiselnyRad)
        End Function
    End Class

    ''' <summary>
    ''' HS is required only when the global setting HSNaSkladovychDokladoch is True.
    ''' </summary>
    Private Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Hospodárske stredisko musí byť vybrané"
            MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PolozkaDokladu As tDokladPIVI = BussinessObjekt

            If PolozkaDokladu.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaSkladovychDokladoch = True AndAlso IsNothing(PolozkaDokladu.HS) Then
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Checks that items on loan documents come from the header warehouse.
    ''' </summary>
    Private Class ValidaciaPolozky
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Polozky"
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Doklad As tDokladPIVI = BussinessObjekt
            'zápožičky
            If Doklad.Typ?.TypPohybu IsNot Nothing AndAlso (New Integer() {153, 253}.Contains(Doklad.Typ.TypPohybu.Kod) OrElse (TypeOf (Doklad) Is tDokladVI AndAlso Doklad.AplikaciaDataEcoSun.SpolocneAppData.Welsalio AndAlso Doklad.Typ.TypPohybu.Kod = 254)) Then
                ' Collects items whose warehouse card has a Sklad that is a different instance
                ' from the header Sklad. Items without a card or without a warehouse are ignored.
                Dim zlePolozky = From pol As tPolFS In Doklad.Polozky
                                 Where pol.SkladKarta?.Sklad IsNot Nothing AndAlso pol.SkladKarta.Sklad IsNot Doklad.Sklad

                If zlePolozky.Any Then
                    ' Lists the offending items by CisloNazov, separated by "; ".
                    Dim posleChybovePoloyzky As String = String.Join("; ", zlePolozky.Select(Function(pol) pol.SkladKarta?.Katalog?.CisloNazov))
                    ' Code 254 gets the loan message. Codes 153 and 253 get the internal-transfer
                    ' message.
                    If Doklad.Typ.TypPohybu.Kod = 254 Then
                        MyBase.Sprava = $"Doklad zápožičky nie je možné uložiť. Položky sú z iného skladu ako sklad '{Doklad.Sklad?.CisloNazov}' na hlavičke dokladu. {vbNewLine}Položky: {posleChybovePoloyzky}"
                    Else
                        MyBase.Sprava = $"Sklad na položkách musí byť rovnaký ako sklad na hlavičke dokladu interného prevodu. {vbNewLine}Položky: {posleChybovePoloyzky}"
                    End If

                    MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Delegates to the order-link check shared with tDokladFSValidator, casting the document to
    ''' tDokladFS.
    ''' </summary>
    Private Class ValidaciaNapojenieNaObjednavku
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "DokladOPF2FS_DokladFS"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Nie je napojená objednávka!"
            MyBase.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim pFS As tDokladFS = BussinessObjekt

            Return tDokladFSValidator.SpracujValidaciuNapojeniaNaObjednavku(pFS)

        End Function

    End Class

    ''' <summary>
    ''' Requires a Zakazka for certain movement codes and then checks credit through
    ''' OverenieKreditu.
    ''' </summary>
    Public Class ValidaciaZakazka
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = $"{NameOf(tDokladPIVI.Zakazka)}!"
            MyBase.Sprava = "Kredit nevyhovuje"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Doklad As tDokladPIVI = BussinessObjekt
            ' The credit limit stays ZiadneObmedzenie unless the block below assigns one.
            Dim EtCetera As eKreditObmedzenie = eKreditObmedzenie.ZiadneObmedzenie

            ' nerOrg covers codes 154 and 254, and dodOrg covers codes 155 and 255. Either one
            ' makes Zakazka mandatory.
            Dim nerOrg As Boolean = Doklad.Typ?.TypPohybu IsNot Nothing AndAlso (Doklad.Typ.TypPohybu.Kod = 154 OrElse Doklad.Typ.TypPohybu.Kod = 254)
            Dim dodOrg As Boolean = Doklad.Typ?.TypPohybu IsNot Nothing AndAlso (Doklad.Typ.TypPohybu.Kod = 155 OrElse Doklad.Typ.TypPohybu.Kod = 255)
            If Doklad.Zakazka Is Nothing AndAlso (nerOrg OrElse dodOrg) Then
                MyBase.Sprava = "Zakázka nie je vybratá!"
                TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Only nerOrg documents whose order has an Organizacia get a limit. For example, a
            ' code 154 document whose organization has IndividualnyKredit uses that organization's
            ' KreditObmedzenieFA. Otherwise the global setting is used.
            If Doklad.Zakazka?.Organizacia IsNot Nothing And Doklad.Typ IsNot Nothing Then
                If nerOrg Then
                    If Doklad.Zakazka.Organizacia.IndividualnyKredit Then
                        EtCetera = Doklad.Zakazka.Organizacia.KreditObmedzenieFA
                    Else
                        EtCetera = CType(Doklad.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.KreditObmedzenieFA
                    End If
                End If
            End If

            ' The rule's own Sprava and TypChyby are handed to OverenieKreditu. When the check
            ' passes, both are cleared to an empty message and None.
            If OverenieKreditu(Doklad, EtCetera, MyBase.Sprava, MyBase.TypChyby) = False Then
                Return False
            Else
                MyBase.Sprava = String.Empty
                TypChyby = DXErrorProvider.ErrorType.None
            End If


            Return True
        End Function
    End Class


End Class
