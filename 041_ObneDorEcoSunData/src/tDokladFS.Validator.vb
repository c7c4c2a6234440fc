''' <summary>
''' Checks tDokladFS documents before they are saved or deleted, by registering property rules with
''' the base validator in Init. Each nested rule tests one aspect: the FA and DL flags and the
''' rights to change them, the tax-supply date, the e-invoice state, or deletion. A failing rule
''' puts its message in Sprava, and most set Critical severity. SkontrolujDeleteQuatavia feeds the
''' delete rule, and the DL rule repeats the same tagged-item test. The two other shared functions
''' check a document's link to orders and the payment state of those orders, and return only a
''' Boolean.
''' </summary>
Public Class tDokladFSValidator
    Inherits tDokladValidator

    Sub New(ByVal lakytyp As Type)
        MyBase.New(lakytyp)
    End Sub

    Public Overrides Sub Init()
        ' The base rules are registered first and the FS-specific ones after them. The FA and DL
        ' checks are added through their VE/PE subclasses, which also clear the document numbers
        ' when a flag is switched off.
        MyBase.Init()
        Me.PridajPravidlo(New tdokladFSValidator.ValidaciaFAve, Me)
        Me.PridajPravidlo(New tdokladFSValidator.ValidaciaDLve, Me)
        Me.PridajPravidlo(New tdokladFSValidator.ValidaciaDatumDanPln, Me)
        Me.PridajPravidlo(New tdokladFSValidator.ValidaciaEFakturaPovinnostOdoslat, Me)
        Me.PridajPravidlo(New tdokladFSValidator.ValidaciaEFakturaZmeny, Me)
        ' These generic property rules for FA and DL come on top of ValidaciaFAve and
        ' ValidaciaDLve, so each of the two properties has two registered rules.
        PridajPravidlo(New ObneDor.Fw.Data.UniPropertyPravidlo("FA"), Me)
        PridajPravidlo(New ObneDor.Fw.Data.UniPropertyPravidlo("DL"), Me)
        PridajPravidlo(New tDokladValidator.ValidaciaCommitDoklad, Me)
        PridajPravidlo(New tDokladFSValidator.ValidaciaDeleteDoklad, Me)
    End Sub

    ''' <summary>
    ''' Returns (allowed, message). Deletion is refused only when Quatavia is on, the movement is VE
    ''' or PI, and at least one item has a non-empty Tag, which marks a generated correction of
    ''' production receipt. Any other document, or one with no items, passes.
    ''' </summary>
    Public Shared Function SkontrolujDeleteQuatavia(ByVal doklad As tDokladFS) As (Boolean, String)
        Dim appData = doklad.AplikaciaDataEcoSun.SpolocneAppDataEcoSun
        If appData.Quatavia AndAlso (doklad.Tpoh = eTpoh.VE OrElse doklad.Tpoh = eTpoh.PI) Then
            ' Cast(Of tPolFS) throws if any item in Polozky is not a tPolFS. A Tag of Nothing or
            ' "" does not count as tagged.
            If (From p In doklad.Polozky.Cast(Of tPolFS)
                Where p.Tag IsNot Nothing AndAlso p.Tag <> "").Any Then Return (False, "Nie je možné odstrániť doklad, ktorý má vygenerovanú korekciu príjmu z výroby")
        End If
        Return (True, String.Empty)
    End Function

    ''' <summary>
    ''' Returns True whenever the requirement does not apply. This covers a document with no Typ, a
    ''' credit note, validation before item editing, non-edit mode, or a type or movement that does
    ''' not demand an order link.
    ''' </summary>
    Public Shared Function SpracujValidaciuNapojeniaNaObjednavku(ByVal doklad As tDokladFS) As Boolean

        If doklad.Typ Is Nothing Then Return True
        With doklad.Typ
            If doklad.EditMod AndAlso Not doklad.ValidaciaPredEditPol AndAlso
               .TypPohybu.MozemAplikovatNeulozitDokBezNapojeniaNaObj AndAlso
               .NeulozitDokBezNapojeniaNaObj AndAlso
               Not doklad.Dobropis Then
                Dim count As Integer

                ' For internal movements only linked orders whose order-type movement code is 425
                ' count. For example, links to orders with codes 420 and 425 give a count of 1 and
                ' pass, while a single 420 link gives 0 and fails.
                If doklad.TpohInterny Then
                    count = Aggregate d In doklad.Objednavky.Cast(Of tDokladOPF2FS)
                            Where d.Objednavka.Typ.TypPohybu.Kod = 425
                            Into Pocet = Count()
                Else
                    ' Other movements accept any linked order.
                    count = doklad.Objednavky.Count
                End If

                Return count > 0
            Else
                Return True
            End If

        End With
    End Function

    Public Shared Function SpracujValidaciuUhradenaPFA(ByVal doklad As tDokladFS) As Boolean

        ' dovolit takes the organisation's setting only in edit mode for non-credit notes. It is
        ' Nothing when there is no Organizacia and False in every other case.
        Dim dovolit As Boolean? = If(doklad.EditMod AndAlso Not doklad.Dobropis,
                                     doklad.Organizacia?.DovolitFALenAkPFA,
                                     False)

        ' The block runs only when dovolit is True and the document is a tDokladVE. Nothing or
        ' False falls through to True.
        If (dovolit Is Nothing OrElse dovolit) AndAlso (TypeOf doklad Is tDokladVE) AndAlso dovolit IsNot Nothing Then

            ' A VE document that needs paid orders but has none linked fails at once.
            If doklad.Objednavky.Count = 0 Then Return False

            For Each tdo As tDokladOPF2FS In doklad.Objednavky

                ' Orders with no Saldo are skipped, so a document whose only linked orders lack
                ' Saldo passes.
                If tdo.Objednavka.Saldo Is Nothing Then Continue For
                ' Every order that has a Saldo must show "U" or "+" in Uz or in U. For example,
                ' Uz="" with U="+" passes, but Uz="" with U="" makes the whole check return False.
                If Not (tdo.Objednavka.Saldo.Uz = "U" Or
                        tdo.Objednavka.Saldo.Uz = "+" Or
                        tdo.Objednavka.Saldo.U = "U" Or
                        tdo.Objednavka.Saldo.U = "+") Then Return False

            Next
            Return True
        End If
        Return True

    End Function

#Region "Validacne pravidla"

#Region "Validacne Pravidla Legacy"

    Public Class ValidaciaEFakturaZmeny
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "eFakturaZmeny"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            ' TryCast passes Nothing for objects that are not tDokladFS. A Nothing or empty
            ' message from Skontroluj means the rule passes, and a non-empty one becomes the error
            ' text.
            Sprava = EfakturaKontrolaZmien.Skontroluj(TryCast(BussinessObjekt, tDokladFS))
            Return String.IsNullOrEmpty(Sprava)
        End Function
    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ObneDor.Fw.Data.ValidaciaDelete
        Public Sub New()
            Me.PropertyName = "Deleted_FS"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim doklad As tDokladFS = BussinessObjekt

            ' A non-zero CisloDobropisu means a storno invoice was issued from this document.
            ' Deletion stays blocked until that storno is cancelled.
            If doklad.CisloDobropisu <> 0 Then
                Me.Sprava = $"Z tohto dokladu bolo urobené storno faktúrou číslo {doklad.CisloDobropisu}. Zmazať môžete po zrušení tohto storno dokladu"
                Return False
            End If

            'nemozeme mazat doklad, ktory ma vytlaceny paragon
            If doklad.Paragony?.Count > 0 Then
                For Each p As tParagon In doklad.Paragony
                    ' A single receipt in any state other than "U" blocks deletion. Documents
                    ' whose receipts are all in state "U", or that have none, go on to the next
                    ' check.
                    If p.Stav <> "U"c Then
                        Me.Sprava = "Doklad nie je možné vymazať, pretože existujú k nemu paragony v registračnej pokladnici."
                        Return False
                    End If
                Next
            End If
            'nemozem zmazat, ak je niekym iny zamknuty
            If doklad.ZamknutyDoklad <> Guid.Empty AndAlso doklad.ZamknutyDoklad <> doklad.Uow.AplikaciaData.AktualnyUzivatel.Oid Then
                Me.Sprava = "Doklad je uzamknutý iným používateľom, nie je možné zmazať doklad!"
                Return False
            End If

            ' The Quatavia check runs last and is reached only after the credit-note, receipt and
            ' lock checks have passed. Its message is copied as returned.
            Dim vysledokQuatavia = SkontrolujDeleteQuatavia(doklad)
            If Not vysledokQuatavia.Item1 Then
                Me.Sprava = vysledokQuatavia.Item2
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDatumDanPln
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumDanPln"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' The message comes from resources, unlike the other rules here, which use inline
            ' text.
            Me.Sprava = My.Resources.Resources.Faktúra_musí_mať_dátum_daňovéh
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' The default message is set before each check so that Sprava already holds it when
            ' the rule returns False.
            Me.NastavDefaultChybu()

            Dim doklad As tDokladFS = BussinessObjekt

            ' The literal #12:00:00 AM# is the default Date value, so this means the date was
            ' never set. Only documents with FA need it, and a DL-only document passes with an
            ' empty date.
            If doklad.DatumDanPln = #12:00:00 AM# And doklad.FA Then
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaEFakturaPovinnostOdoslat
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Sub New()
            Me.PropertyName = "eEfakturaPovinnostOdoslat"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim doklad = DirectCast(BussinessObjekt, tDokladFS)

            ' The check applies only once an eFakturaOdoslanie record exists and its state passes
            ' JePrijataPostarom. Before that, the obligation may change freely.
            If doklad.eFakturaOdoslanie IsNot Nothing AndAlso EfakturaOdoslaniePravidla.JePrijataPostarom(doklad.eFakturaOdoslanie.Stav) Then
                ' GetOldValue gives the previously stored value. A Nothing result converts to the
                ' enum's zero value.
                Dim povodnaHodnota = CType(doklad.GetOldValue("eFakturaPovinnostOdoslat", Nothing), eEfakturaPovinnostOdoslat)
                Dim aktualnaHodnota = doklad.eFakturaPovinnostOdoslat

                ' Any change in either direction is refused, not only switching the obligation
                ' off.
                If povodnaHodnota <> aktualnaHodnota Then
                    Me.Sprava = "Nie je možné zmeniť stav povinnosti odoslať eFaktúru, pretože eFaktúra už bola odoslaná"
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If

            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaFA
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Sub New()
            Me.PropertyName = "FA"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Doklad musí byť FA, DL alebo oboje"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As Fw.Data.XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim doklad As tDokladFS = BussinessObjekt

            If Not doklad.FA Then
            Else
            End If
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()


            Dim doklad As tDokladFS = BussinessObjekt

            ' A document needs FA or DL unless it is removed from stock (VyradenyZoSkladu). The DL
            ' rule repeats this check with reversed wording.
            If Not doklad.FA And Not doklad.DL And Not doklad.VyradenyZoSkladu Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Doklad musí byť FA, DL alebo oboje"
                Return False
            End If

            '13.2.2013 - nastavenie prav na vystavanie fktury
            If TypeOf doklad Is tDokladVE = True And doklad.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitFakturu") = ePristup.Zakazat Then
                ' ak je to FA
                Dim valFA As Boolean = False

                ' A new record with JePF counts as issuing an invoice even if FA itself did not
                ' change.
                If doklad.NovyZaznam And doklad.JePF Then
                    valFA = True ' platnosti od, ak sa uklada prvykrat alebo ak sa nemeni na FA
                Else
                    ' On existing records, flipping FA from its stored value counts, except on
                    ' movements 202 and 204. Movement 202 is checked by the next block under the
                    ' VystavitHDL right.
                    If (Not doklad.FA = CBool(doklad.GetOldValue("FA", Nothing)) AndAlso Not doklad.Typ?.TypPohybu.Kod = 202) AndAlso Not doklad.Typ?.TypPohybu.Kod = 204 Then
                        valFA = True
                    End If
                End If

                If valFA Then
                    ' ak sa meni na FA a uzivatel nema pravo vystavovat faktury
                    Me.Sprava = "Nemáte oprávnenie vystavovať faktúry"
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            If TypeOf doklad Is tDokladVE = True And doklad.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitHDL") = ePristup.Zakazat Then
                Dim valBVD As Boolean = False
                ' For movement 202, any change of FA needs the VystavitHDL right. For example, a
                ' user denied that right cannot toggle FA on a 202 document in either direction.
                If doklad.FA <> CBool(doklad.GetOldValue("FA", Nothing)) AndAlso doklad.Typ?.TypPohybu.Kod = 202 Then
                    valBVD = True
                End If

                If valBVD Then
                    Me.Sprava = "Nemáte oprávnenie vystavovať hotovostné dodacie listy"
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            '3.5.2013 - kontrola potrebna aj pre prijef faktury. ale aj zmena
            If TypeOf doklad Is tDokladPE = True And doklad.Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatFakturu") = ePristup.Zakazat Then

                Dim valFA As Boolean = False

                If doklad.NovyZaznam And doklad.JePF Then
                    valFA = True
                Else
                    If Not doklad.FA = CBool(doklad.GetOldValue("FA", Nothing)) Then valFA = True
                End If

                If valFA Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Nemáte oprávnenie zapisovať faktúry došlé"
                    Return False
                End If

            End If
            If Not doklad.Typ Is Nothing Then
                ' The type code is matched on its first three characters. A code such as "2015"
                ' counts as 201, and such collective-DL types may not have FA and DL together.
                ' Left returns the whole string when it is shorter than three characters.
                If (Left(doklad.Typ.Kod, 3) = "201" Or Left(doklad.Typ.Kod, 3) = "101") And doklad.FA And doklad.DL Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Pri zbernom DL nesmie byť zaškrtnutá FA"
                    Return False
                End If
            End If

            If Not doklad.FA AndAlso doklad.Typ?.TypPohybu IsNot Nothing Then
                Dim kod As Integer = doklad.Typ.TypPohybu.Kod
                ' Movement codes 102 and 203 require FA. Unchecking it on such a document fails,
                ' and the message shows the code.
                Dim kodovyZoznam As Integer() = {102, 203}
                If kodovyZoznam.Contains(kod) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = $"Doklad typu {kod} musí mať zaškrtnuté FA"
                    Return False
                End If
            End If

            ' kontrola ak ma doklad uhrady v saldokonte, vypia FA nie je povolene
            If Not doklad.JeFA AndAlso doklad.Saldo IsNot Nothing Then
                If doklad.Saldo.Uhrady.Count > 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Faktúru nie je možné vypnúť, doklad už má úhrady"
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Extends the FA rule with a side effect on assignment. When FA is cleared on a VE or PE
    ''' document, CisloFa resets to 0, and other document types only get the base behaviour.
    ''' </summary>
    Public Class ValidaciaFAve
        Inherits tdokladFSValidator.ValidaciaFA
        Public Sub New()
            Me.PropertyName = "FA"
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            ' The base assignment runs first, so doklad.FA already holds the new value when it is
            ' tested below.
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            If TypeOf (BussinessObjekt) Is tDokladVE Then
                Dim doklad As tDokladVE = BussinessObjekt
                If Not doklad.FA Then
                    doklad.CisloFa = 0
                End If
            ElseIf TypeOf (BussinessObjekt) Is tDokladPE Then
                Dim doklad As tDokladPE = BussinessObjekt
                If Not doklad.FA Then
                    doklad.CisloFa = 0
                End If
            End If

        End Sub
    End Class

    ''' <summary>
    ''' Mirrors ValidaciaFAve for DL. Clearing DL resets the document number Cislo to 0, unless the
    ''' document is removed from stock, in which case the number is kept.
    ''' </summary>
    Public Class ValidaciaDLve
        Inherits tDokladFSValidator.ValidaciaDL

        Sub New()
            Me.PropertyName = "DL"
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            If TypeOf (BussinessObjekt) Is tDokladVE Then
                Dim doklad As tDokladVE = BussinessObjekt
                If Not doklad.DL AndAlso Not doklad.VyradenyZoSkladu Then
                    doklad.Cislo = 0
                End If
            ElseIf TypeOf (BussinessObjekt) Is tDokladPE Then
                Dim doklad As tDokladPE = BussinessObjekt
                If Not doklad.DL AndAlso Not doklad.VyradenyZoSkladu Then
                    doklad.Cislo = 0
                End If
            End If
        End Sub
    End Class
    Public Class ValidaciaDL
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Sub New()
            Me.PropertyName = "DL"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Doklad musí byť DL, FA alebo oboje"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub



        Public Overrides Sub PriradHodnoty(BussinessObjekt As Fw.Data.XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim doklad As tDokladFS = BussinessObjekt

            If Not doklad.DL Then
            Else
            End If
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tDokladFS = BussinessObjekt

            ' Same FA/DL/VyradenyZoSkladu requirement as in ValidaciaFA, so both properties report
            ' it.
            If Not doklad.FA And Not doklad.DL And Not doklad.VyradenyZoSkladu Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Doklad musí byť DL, FA alebo oboje"
                Return False
            End If

            If TypeOf doklad Is tDokladVE Then

                ' A VE document with a loan period may not have DL, unless Pelvino is on.
                If Not String.IsNullOrEmpty(CType(doklad, tDokladVE).ObdobieZapozicky) Then
                    If Not doklad.AplikaciaDataEcoSun.SpolocneAppData.Pelvino Then
                        If doklad.DL Then
                            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                            Me.Sprava = "Na vygenerovanej faktúre za zapožičanie nie je možné nastaviť DL"
                            Return False
                        End If
                    End If
                End If

            End If

            If TypeOf doklad Is tDokladPEVE Then
                ' A collective document of type ZbernaFA is an invoice only, so DL is refused.
                ' Other collective types are not checked here.
                If CType(doklad, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
                    If doklad.DL Then
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Me.Sprava = "Na zbernej faktúre nie je možné nastaviť DL"
                        Return False
                    End If
                End If
            End If

            'Aktualne nastavenia jeden check v nastaveniach, 2025-04-24
            If doklad.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Quatavia Then
                ' Same condition as the deletion check. With Quatavia on, a VE document removed
                ' from stock that has tagged items may not get DL.
                If doklad.Tpoh = eTpoh.VE AndAlso doklad.VyradenyZoSkladu Then
                    ' The items are inspected only when DL is actually set, so clearing DL is
                    ' always allowed here. For example, one item with Tag "x" and DL on fails,
                    ' while the same document with DL off passes.
                    If doklad.DL AndAlso (From p In doklad.Polozky.Cast(Of tPolFS)
                                      Where p.Tag IsNot Nothing AndAlso p.Tag <> "").Any Then

                        Me.Sprava = "Nie je možné zapnúť príznak DL pre doklad, ktorý má vygenerovanú korekciu príjmu z výroby"
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Return False
                    End If
                End If

            End If

            Return True
        End Function
    End Class

#End Region

#End Region

End Class
