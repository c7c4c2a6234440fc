' Collects the validation rules for an asset movement (tPohybMajetok): Init registers each nested
' rule, and each rule's Validacia receives the movement and reports a failure by returning False
' with Sprava set. Field rules first call NastavDefaultChybu to mark failures as critical. They
' then check the sign of the amounts against the movement kind, the date against locked or posted
' depreciation on the asset card, the order and uniqueness of the entry movement, and whether
' depreciation groups are filled. Several rules compare the movement with its siblings in
' Karta.Pohyby, so they expect Karta to be set.
Imports ObneDor.Fw.Data

Public Class tPohybMajetokValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' Each rule is added with this validator as its owner; the last two derive from
        ' ValidaciaCommit and ValidaciaDelete instead of the field-rule base.
        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaCiastka, Me)
        PridajPravidlo(New ValidaciaCiastkaUctovna, Me)
        PridajPravidlo(New ValidaciaDruhPohybu, Me)
        PridajPravidlo(New ValidaciaOdpisovaSkupinaDanova, Me)
        PridajPravidlo(New ValidaciaOdpisovaSkupinaUctovna, Me)
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
    End Sub

    Public Class ValidaciaCiastka
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Ciastka"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            ' Or and And do not short-circuit here, and with no DruhPohybu the ?. comparisons
            ' yield Nothing, so only JeVyradenie can trigger the check; zero counts as invalid, so
            ' a removal with Ciastka 0 fails.
            If (ltm.JeVyradenie Or ltm.DruhPohybu?.Kod = "40" Or ltm.DruhPohybu?.Kod = "41") And ltm.Ciastka >= 0 Then
                Sprava = "Čiastka pri vyradení alebo znížení musí byť záporná"
                Return False
            End If

            ' Zero passes here: an entry movement with Ciastka 0 is accepted, and only a negative
            ' amount is rejected.
            If ltm.JeZaradenie And ltm.Ciastka < 0 Then
                Sprava = "Čiastka pri zaradení musí byť kladná"
                Return False
            End If


            Return True
        End Function
    End Class

    Public Class ValidaciaCiastkaUctovna
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "CiastkaUctovna"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            ' Same sign rule as ValidaciaCiastka, applied to the accounting amount, with code "71"
            ' added to the cases that need a strictly negative value.
            If (ltm.JeVyradenie Or ltm.DruhPohybu?.Kod = "40" Or ltm.DruhPohybu?.Kod = "41" Or ltm.DruhPohybu?.Kod = "71") And ltm.CiastkaUctovna >= 0 Then
                Sprava = "Účtovná čiastka pri vyradení, znížení, zrušení OP musí byť záporná"
                Return False
            End If

            ' Code "70" joins the entry case; only a negative value fails, so 0 is accepted.
            If (ltm.JeZaradenie Or ltm.DruhPohybu?.Kod = "70") And ltm.CiastkaUctovna < 0 Then
                Sprava = "Účtovná čiastka pri zaradení alebo pri tvorbe OP musí byť kladná"
                Return False
            End If


            Return True
        End Function
    End Class

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Datum"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            ' An unset Date equals CDate(Nothing), the default DateTime value, so this catches a
            ' movement whose date was never entered.
            If ltm.Datum = CDate(Nothing) Then
                Sprava = "Dátum musí byť zadaný"
                Return False
            End If
            If (ltm.Karta Is Nothing) = False Then
                ' The depreciation checks run only when the card exists and the AppPU licence flag
                ' is on; otherwise any date that is set passes.
                If ltm.Uow.AplikaciaDataEcoSun.Licencie.AppPU Then
                    ' A monthly record counts when it falls in the movement's month or later: for
                    ' Datum 15.3.2023, a locked record for 2023/3 or 2024/1 matches, but 2023/2
                    ' does not. Yearly records count when they are locked for tax and their year
                    ' is the movement's year or later.
                    Dim bolOdpisNevyuctovany = ltm.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Any(Function(x) x.ZamknutyUctovny AndAlso (x.Rok > ltm.Datum.Year OrElse (x.Rok = ltm.Datum.Year AndAlso x.Mesiac >= ltm.Datum.Month))) OrElse ltm.Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Any(Function(x) x.ZamknutyDanovy AndAlso Not x.Rok < ltm.Datum.Year)
                    Dim bolOdpisUctovny = ltm.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Any(Function(x) x.Zauct AndAlso (x.Rok > ltm.Datum.Year OrElse (x.Rok = ltm.Datum.Year AndAlso x.Mesiac >= ltm.Datum.Month)))
                    Dim bolOdpisDanovy = ltm.Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Any(Function(x) x.ZamknutyDanovy AndAlso Not x.Rok < ltm.Datum.Year)

                    ' A new movement with code "50" skips the monthly checks and passes unless a
                    ' locked yearly record reaches its year; any other new movement fails on any
                    ' posted or locked period at or after its date.
                    If ltm.NovyZaznam Then
                        If ltm?.DruhPohybu?.Kod = "50" AndAlso Not bolOdpisDanovy Then Return True
                        If bolOdpisUctovny OrElse bolOdpisNevyuctovany Then
                            Sprava = "Pridanie pohybu nie je možné, pretože sa v danom období nachádzajú zaúčtované/ zamknuté odpisy."
                            Return False
                        End If
                    Else 'OPRAVA zaznamu
                        ' An edited movement is always rejected when posted monthly records reach
                        ' its date; locked-only records block it only when the date moves earlier,
                        ' so changing 20.5. to 10.5. fails while 10.5. to 20.5. passes.
                        If bolOdpisUctovny Then
                            Sprava = "Oprava pohybu nie je možná, pretože sa v danom období nachádzajú zaúčtované/ zamknuté odpisy. "
                            Return False
                        Else
                            If bolOdpisNevyuctovany Then
                                ' GetOldValue supplies the date as it was before the current edit,
                                ' which shows the direction the date was moved.
                                Dim datum As Date = ltm.GetOldValue("Datum", Nothing)
                                If datum > ltm.Datum Then
                                    Sprava = "Zvolený dátum sa nachádza v období, kde sú zaúčtované/ zamknuté odpisy. "
                                    Return False
                                End If
                            End If
                        End If
                    End If

                End If
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDruhPohybu
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DruhPohybu!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            If ltm.DruhPohybu Is Nothing Then
                Sprava = "Druh pohybu musí byť zadaný"
                Return False
            End If
            ' Expects Karta to be set; sorting by date makes index 0 the earliest movement, and
            ' OrderBy keeps collection order for equal dates.
            Dim pohyby = CType(BussinessObjekt, tPohybMajetok).Karta.Pohyby.Cast(Of tPohybMajetok).OrderBy(Function(x) x.Datum).ToList()

            If pohyby IsNot Nothing AndAlso pohyby.Count > 0 Then
                ' The earliest movement must be an entry; a non-entry movement is rejected only
                ' when it is itself the earliest.
                If pohyby(0) Is BussinessObjekt AndAlso (CType(BussinessObjekt, tPohybMajetok)).JeZaradenie = False Then
                    Sprava = "Prvý druh pohybu musí byť zaradenie"
                    Return False
                End If
                ' An entry movement fails if any other movement on the card is also an entry; the
                ' comparison is by reference, so the movement itself is excluded.
                If ltm.JeZaradenie And pohyby.Where(Function(x) x.JeZaradenie And x IsNot ltm).Any Then
                    Sprava = "Majetok môže mať len jedno zaradenie"
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaOdpisovaSkupinaDanova
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DanovaSkupina!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            ' Cards marked Neodpisovany skip this requirement, and on other cards only entry
            ' movements need a tax depreciation group.
            If ltm.Karta.Neodpisovany = False Then
                If ltm.JeZaradenie And ltm.DanovaSkupina Is Nothing Then
                    Sprava = "Daňová odpisová skupina musí byť zadaná"
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaOdpisovaSkupinaUctovna
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "UctovnaSkupina!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            If ltm.Karta.Neodpisovany = False Then
                ' The accounting group is required only for entry movements on depreciated cards,
                ' and only when the AppJU licence flag is off.
                If ltm.AplikaciaDataEcoSun.Licencie.AppJU = False Then
                    If ltm.JeZaradenie And ltm.UctovnaSkupina Is Nothing Then
                        Sprava = "Účtovná odpisová skupina musí byť zadaná"
                        Return False
                    End If
                End If
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Sub New()
            ' Unlike the field rules, this rule sets the critical error type once in the
            ' constructor and never calls NastavDefaultChybu.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            Dim pohyby = CType(BussinessObjekt, tPohybMajetok).Karta.Pohyby.Cast(Of tPohybMajetok).ToList()
            If pohyby IsNot Nothing Then
                If ltm.JeZaradenie Then
                    ' Ties on Datum keep collection order, and an empty list makes FirstOrDefault
                    ' return Nothing, so an entry movement missing from Karta.Pohyby fails here.
                    If pohyby.OrderBy(Function(x) x.Datum).FirstOrDefault IsNot ltm Then
                        Sprava = "Najnižší dátum musí mať zaradenie"
                        Return False
                    End If
                End If

            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Sub New()
            PropertyName = "Deleted_FS"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ltm As tPohybMajetok = CType(BussinessObjekt, tPohybMajetok)
            Return True
        End Function
    End Class


End Class
