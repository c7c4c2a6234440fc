' Validates tDph items with rules that Init adds after calling the tDphBaseValidator Init. The
' rules require a rate, a statement date and matching tax-point dates. They also stop items tied
' to a closed VAT statement from being changed, moved or deleted, whether that statement is the
' item's own or belongs to its linked record in the next year. Each rule casts the business object
' to tDph, sets its message and severity and returns False to report a failure. The commit rule
' also marks affected open statements with PotrebnyPrepocet.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class tDphValidator
    Inherits tDphBaseValidator

#Region "New Methods"

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDphPlnenie, Me)
        Me.PridajPravidlo(New ValidaciaDphSadzba, Me)
        Me.PridajPravidlo(New ValidaciaDatumVykaz, Me)
        Me.PridajPravidlo(New ValidaciaDatumDanPln, Me)
        Me.PridajPravidlo(New ValidaciaDphPrenosMedziRokmi, Me)
        Me.PridajPravidlo(New ValidaciaCommitDoklad, Me)
        Me.PridajPravidlo(New ValidaciaDeleteDph, Me)
    End Sub

    Public Class ValidaciaDphPrenosMedziRokmi
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = "PrenosDphRok"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            ' Value of PrenosDphRok before the current edit. Only a switch away from Nasledujuci
            ' is checked; a change to Nasledujuci always passes.
            Dim OldValueNasledujuciRok = doklad.GetOldValue("PrenosDphRok", Nothing)
            If OldValueNasledujuciRok = eDphRok.Nasledujuci Then
                If Not (doklad.PrenosDphRok = eDphRok.Nasledujuci) Then
                    'ak uz bol uzavrety vykaz nedovolit to vratit
                    'momentanne je puiste ak v nasledujucom roku je uzavrety, ale chyba v rozsirenej modif informacia ,ze bola rozbaleny, my nemame informaciu, ze bol rozbaleny, ale sme si naisto, ze nie je, lebo v nasledujucom roku nemoze byt modifikovane
                    Dim dokladOtocenyRok = doklad.DphDalsiRok(True)

                    ' If Vykaz is Nothing, the null-conditional gives no value and the If treats
                    ' it as not closed, so a next-year record without a statement does not block
                    ' the change.
                    If dokladOtocenyRok IsNot Nothing AndAlso dokladOtocenyRok.Vykaz?.Uzavrety Then
                        Me.Sprava = "Nie je možné meniť DPH záznam, ktorý je zaradený v uzavretom výkaze v nasledujúcom roku"
                        Return False
                    End If
                End If
            End If
            Return True
        End Function

    End Class
        ''' <summary>
        ''' Requires DphPlnenie once any statement amount or the statement date is set. For example,
        ''' ZakladVykaz = 100 with an empty DphPlnenie fails, while all zeros with DatumVykaz at
        ''' Date.MinValue passes without one.
        ''' </summary>
        Public Class ValidaciaDphPlnenieold
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = "DphPlnenie!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "DPH plnenie musí byť zadané!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            If doklad.ZakladVykaz <> 0 Or doklad.DphVykaz <> 0 Or doklad.DatumVykaz <> Date.MinValue Then
                If doklad.DphPlnenie Is Nothing Then Return False
            End If
            Return True
        End Function

    End Class
    Public Class ValidaciaDphSadzba
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = "DphSadzba!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Sadzba DPH musí byť zadaná!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            ' A missing rate is accepted only on KorekciaPriCM items; any other item without
            ' DphSadzba fails here.
            If doklad.DphSadzba Is Nothing And doklad.CharakterPolozky <> eCharakterPolozkyDph.KorekciaPriCM Then
                Return False
            Else
                ' Without a DokladFS there is no document date to test the rate's validity
                ' against, so the rule passes.
                If doklad.DokladFS Is Nothing Then
                    Return True
                Else
                    Dim posunPlatnostiRokov As Integer = 0
                    ' On credit notes (Dobropis), the date compared with PlatnostDo is moved back
                    ' by Reklamacia months, so a rate that has already ended may still apply.
                    If doklad.DokladFS?.Dobropis = True Then
                        posunPlatnostiRokov = DirectCast(doklad.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Reklamacia
                    End If
                    ' Times are dropped on both sides. Example: with Reklamacia = 3 the end check
                    ' uses the date three months earlier, so a rate that ended two months before
                    ' the credit note passes, but on an ordinary invoice (shift 0) it fails.
                    ' PlatnostOd is compared with the unshifted date.
                    If doklad.DphSadzba.PlatnostOd.Date <= doklad.DokladFS.Datum.Date AndAlso doklad.DphSadzba.PlatnostDo.Date >= doklad.DokladFS.Datum.AddMonths(-1 * posunPlatnostiRokov).Date Then
                        Return True
                    Else
                        Me.TypChyby = ErrorType.Critical
                        Me.Sprava = $"{doklad.DphSadzba.Percento}% sadzba DPH je mimo platný rozsah"
                        Return False
                    End If
                End If
            End If
        End Function

    End Class
    Public Class ValidaciaDatumDanPln
        Inherits ValidacnePravidlo


        Sub New()
            Me.PropertyName = "DatumDanPln"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátumy na položkách DPH by sa mali zhodovať"
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            Dim Kolekcia As XPCollectionSun = Nothing

            If doklad.DokladFS IsNot Nothing Then
                Kolekcia = doklad.DokladFS.DphPolozky
                ' The loop covers the whole DphPolozky collection of the document, so a single
                ' item on a different day fails the rule; times of day are ignored. Items without
                ' a DokladFS always pass.
                For Each polozka As tDph In Kolekcia
                    If polozka.DatumDanPln.Date <> doklad.DatumDanPln.Date Then
                        Return False
                    End If
                Next
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaDatumVykaz
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumVykaz"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum pre výkaz musí byť vyplnený"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            ' Items without DphPlnenie and deleted items are exempt; the empty branches fall
            ' through to Return True.
            If doklad.DphPlnenie Is Nothing Then
            ElseIf doklad.IsDeleted = True Then
            Else

                ' DatumVykaz = Nothing compares with the default Date value. An unset date fails
                ' together with any non-zero amount, e.g. DphVykaz = 20 with no date. An item
                ' whose three amounts are all zero may have no date.
                If doklad.DatumVykaz = Nothing And (doklad.DphVykaz <> 0 Or doklad.ZakladVykaz <> 0 Or doklad.CelkomVykaz <> 0) Then
                    Return False
                End If
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaDeleteDph
        Inherits ValidaciaDelete
        Sub New()
            Me.PropertyName = "Deleted_DPH"
            ' Severity is set once in the constructor; Validacia sets only Sprava, using the
            ' message of the first check that fails.
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' Checks run in order: own statement closed, next-year counterpart's statement closed,
            ' document posted (ZauctFa), then ZauctKK. The first check that fails returns False.
            Dim doklad As tDph = CType(BussinessObjekt, tDph)
            If doklad.Vykaz?.Uzavrety = True Then
                Me.Sprava = $"Položku DPH nie je možné vymazať, pretože je zaradená do uzavretého výkazu. Popis: '{doklad?.Vykaz?.Popis}', Oid: '{doklad?.Vykaz?.Oid}'."
                Return False
            End If
            Dim dokladOtocenyRok = doklad.DphDalsiRok(False)
            If dokladOtocenyRok IsNot Nothing AndAlso dokladOtocenyRok.Vykaz?.Uzavrety = True Then
                Me.Sprava = $"Položku DPH nie je možné vymazať, pretože je zaradená do uzavretého výkazu v nasledujúcom roku. Popis: '{doklad?.Vykaz?.Popis}', Oid: '{doklad?.Vykaz?.Oid}', Nasledujúci rok: {dokladOtocenyRok?.oAplikaciaData?.Rok}, Popis: '{dokladOtocenyRok?.Vykaz?.Popis}', Oid: '{dokladOtocenyRok?.Vykaz?.Oid}'."
                Return False
            End If
            If doklad.DokladFS?.ZauctFa = True Then
                Me.Sprava = $"Položku DPH nie je možné vymazať, pretože je zaúčtovaná."
                Return False
            End If
            If doklad.ZauctKK Then
                Me.Sprava = $"Položku DPH nie je možné vymazať, pretože má zaúčtovaný koncoročný koeficient."
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            ' tDphNedanova items are accepted at commit without any statement check.
            If TypeOf (BussinessObjekt) Is ObneDor.EcoSun.Data.tDphNedanova Then
                Return True
            Else
                Dim Doklad As tDph = CType(BussinessObjekt, tDph)
                Dim vykaz As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(Doklad.DatumVykaz, Doklad.Uow)
                ' Statement date before the edit, used to find the statement the item is leaving.
                Dim StaraHodnota As Date = Doklad.GetOldValue("DatumVykaz", Nothing)
                Dim vykazOrig As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(StaraHodnota, Doklad.Uow)
                ' An item with no changed properties that stays in the same statement (the same
                ' object, compared with Is) passes with no further checks and no recalculation
                ' flags.
                If vykaz Is vykazOrig And BussinessObjekt.LogZmien.ChangedProperties.Count = 0 Then
                    Return True
                Else
                    If vykaz IsNot Nothing Then
                        ' A closed target statement rejects the save unless DphPlnenie has code
                        ' N01 or N02. Returning True for those codes ends the rule, so vykazOrig
                        ' and ZauctKK are then not checked.
                        If vykaz.Uzavrety Then
                            If Doklad.DphPlnenie Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Na položke DPH nie je vyplenené DPH plnenie.")
                            If Doklad.DphPlnenie.Kod = "N01" OrElse Doklad.DphPlnenie.Kod = "N02" Then Return True
                            Me.Sprava = "Pokúšate sa zapísať položku DPH, ktorá podľa dátumu patrí do uzavretého výkazu DPH"
                            Return False
                        Else
                            ' An open statement is only marked for recalculation here. The mark
                            ' stays set even if a later check in this rule returns False.
                            vykaz.PotrebnyPrepocet = True
                        End If
                    End If

                    If vykazOrig IsNot Nothing Then
                        ' The same test is applied to the statement the item is leaving, so an
                        ' item cannot be moved out of a closed statement either.
                        If vykazOrig.Uzavrety Then
                            If Doklad.DphPlnenie Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Na položke DPH nie je vyplenené DPH plnenie!")
                            If Doklad.DphPlnenie.Kod = "N01" OrElse Doklad.DphPlnenie.Kod = "N02" Then Return True
                            Me.Sprava = "Pokúšate sa odstrániť položku DPH, ktorá podľa dátumu patrí do uzavretého výkazu DPH"
                            Return False
                        Else
                            vykazOrig.PotrebnyPrepocet = True
                        End If
                    End If

                    If Doklad.ZauctKK Then
                        Me.Sprava = $"Položku DPH nie je možné zmeniť, pretože má zaúčtovaný koncoročný koeficient."
                        Return False
                    End If

                End If
            End If
            Return True
        End Function
    End Class
#End Region

End Class
