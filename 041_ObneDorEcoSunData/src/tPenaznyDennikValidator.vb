' Validation rules for a cash-journal entry (tPenaznyDennik), covering date and period, split
' amounts, income and expense totals, document kind, movement, organization, account and HS. Init
' registers ten of the nested rules with this validator. Each value rule calls NastavDefaultChybu
' first to load its message and severity, returns False with them on failure, and most clear
' TypChyby to None before returning True. The commit, split-sum, income and expense rules hand the
' whole row to RozuctovanieUhradyJU.ValidujRiadok when the entry uses the Novy split calculation,
' passing Sprava along. Otherwise they compare split amounts or VAT bases against the entry's own
' amounts.
Imports ObneDor.Fw.Data


Public Class tPenaznyDennikValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        ' Base initialisation runs before any rule is attached.
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaCommitDoklad, Me)
        Me.PridajPravidlo(New ValidaciaDeleteDoklad, Me)
        Me.PridajPravidlo(New ValidaciaDatum, Me)
        Me.PridajPravidlo(New ValidaciaRozuctovanie, Me)
        Me.PridajPravidlo(New ValidaciaRozuctovaniePohyb, Me)
        Me.PridajPravidlo(New ValidaciaPrijem, Me)
        Me.PridajPravidlo(New ValidaciaVydaj, Me)
        Me.PridajPravidlo(New ValidaciaDruhDokladu, Me)
        Me.PridajPravidlo(New ValidaciaPohybClenenie, Me)
        Me.PridajPravidlo(New ValidaciaDeleteDokladu, Me)
    End Sub

    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Organizacia!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Organizácia_musí_byť_zadaná
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
            ' True only when an account is set and that account is marked Saldo.
            Dim v_SaldoKontny As Boolean = (doklad.Ucet IsNot Nothing AndAlso doklad.Ucet.Saldo)

            ' An organization is demanded only when all of these hold: the type is Predpis,
            ' Organizacia is empty, the account is saldo-tracked, no Saldo link exists, and Zaznam
            ' is empty. If any one condition is missing, the rule passes with severity None.
            If doklad.TypNorritec = eSaldoPolTyp.Predpis Then
                If doklad.Organizacia Is Nothing Then
                    If v_SaldoKontny AndAlso doklad.Saldo Is Nothing AndAlso doklad.Zaznam.IsEmpty Then
                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Sprava = "Účet je saldokontný, organizácia musí byť vyplnená"
                        Return False
                    End If
                End If
            End If

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Objects of any other type pass without checks.
            If Not TypeOf BussinessObjekt Is tPenaznyDennik Then Return True

            Dim Doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
            ' With the Novy calculation version, the row check is delegated entirely and Sprava is
            ' passed in for the message.
            If Doklad.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                Return RozuctovanieUhradyJU.ValidujRiadok(Doklad, Sprava)
            End If

            Dim ciastkaRozuctovania As Decimal = 0
            Dim vysl As Boolean
            ' The null-conditional yields Nothing when no movement is set, and If treats that as
            ' not true. So entries without a movement, or with a non-split movement, fall through
            ' to True.
            If Doklad.PohybClenenie?.PrijemVydaj = eJUprijmyVydavky.Rozuctovanie Then

                    ' Without VAT, every split is summed and compared with Prijem + Vydaj. With
                    ' VAT, only splits where DPH is False are summed and compared with Zaklad.
                    If Doklad.NieJeDPH Then
                        ciastkaRozuctovania = Doklad.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Sum(Function(x) x.Ciastka)
                        vysl = (Doklad.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Where(Function(x) x.DPH = False).Sum(Function(x) x.Ciastka) <> (Doklad.Prijem + Doklad.Vydaj))

                    Else
                        ciastkaRozuctovania = Doklad.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Where(Function(x) x.DPH = False).Sum(Function(x) x.Ciastka)
                        vysl = (Doklad.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Where(Function(x) x.DPH = False).Sum(Function(x) x.Ciastka) <> Doklad.Zaklad)
                    End If

                    ' Only the split sum is rounded to 2 places; the target is used as is.
                    ' Example: Zaklad 100.00 with non-VAT splits 60.004 and 40 gives 100.004,
                    ' which rounds to 100.00 and passes. Splits 60.01 and 40 give 100.01, a
                    ' difference of 0.01, which is above the tolerance and fails.
                    If Math.Abs(Math.Round(ciastkaRozuctovania, 2) - If(Doklad.NieJeDPH, (Doklad.Prijem + Doklad.Vydaj), Doklad.Zaklad)) > 0.0000001 Then
                        Sprava = "Suma rozúčtovania sa musí zhodovať so sumou položky"
                        Return False
                    End If
                    Return True

            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            Me.PropertyName = "Deleted"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If TypeOf BussinessObjekt Is tPenaznyDennik Then
                Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)


            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Datum"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            ' The cast goes to tDennikBase, so the date checks depend only on members of that base
            ' type.
            Dim Doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)
            ' Date.MinValue stands for an unset date and always fails, whatever the edit mode.
            If Doklad.Datum = Date.MinValue Then Return False

            ' Outside edit mode only the presence check above applies, and the period checks are
            ' skipped.
            If Doklad.EditMod = False Then Return True

            ' For a calendar fiscal year, the date's year must equal Rok converted with CInt.
            ' Otherwise the date must lie in the year's range, and the message shows RokuZaciatok
            ' and RokuKoniec in short date format.
            If Doklad.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                If Doklad.Datum.Year <> CInt(Doklad.Uow.AplikaciaData.ROT.AppRok.Rok) Then
                    Me.Sprava = "Rok dátumu musí byť zhodný s rokom nastaveného obdobia"
                    Return False
                End If
            Else
                If Doklad.Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(Doklad.Datum) = False Then
                    Me.Sprava = String.Format("Dátum musí byť v rozsahu {0:d} - {1:d}", Doklad.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok, Doklad.Uow.AplikaciaData.ROT.AppRok.RokuKoniec)
                    Return False
                End If

            End If

            ' Every item of the parent document must fall in the same period as this entry. The
            ' Banka agenda test reads the parent, so for a bank document every iteration is
            ' skipped and the loop passes.
            If TypeOf BussinessObjekt Is tPenaznyDennik Then

                Dim pozdoklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
                For Each pol As tPenaznyDennik In pozdoklad.DennikDoklad.Polozky
                    If pozdoklad.DennikDoklad.AgendaDennik.Kod = eJUagenda.Banka Then Continue For
                    Dim pozobdobie, polobdobie As Integer

                    If Doklad.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        ' Only months are compared here. The year of this entry's own date was
                        ' already matched against Rok above.
                        If pozdoklad.Datum.Month <> pol.Datum.Month Then
                            Me.Sprava = "Všetky položky dokladu musia mať rovnaké obdobie"
                            Return False
                        End If
                    Else
                        ' Each date is mapped to a period number with TryObdobieZDatumu. If either
                        ' mapping fails, or the two periods differ, the rule fails.
                        If Not (Doklad.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(pozdoklad.Datum, pozobdobie) AndAlso Doklad.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(pol.Datum, polobdobie)) OrElse pozobdobie <> polobdobie Then
                            Me.Sprava = "Všetky položky dokladu musia mať rovnaké obdobie"
                            Return False
                        End If
                    End If
                Next
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaRozuctovanie
        Inherits ValidacnePravidlo
        ''' <summary>
        ''' Holds the target amount, which appears in the default message.
        ''' </summary>
        Private rozuctovanieCiastka As Decimal = 0
        Public Sub New()
            Me.PropertyName = "PohybClenenie"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozdelené čiastky nemôžu prevýšiť základ položky " & rozuctovanieCiastka.ToString()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
            Dim sumaRozuctovania As Decimal = 0
            Dim p As tPenaznyDennikRozuctovanie

            If doklad.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                Return RozuctovanieUhradyJU.ValidujRiadok(doklad, Sprava)
            End If
            ' The target is Vydaj + Prijem for an entry without VAT, otherwise Zaklad.
            rozuctovanieCiastka = If(doklad.NieJeDPH, (doklad.Vydaj + doklad.Prijem), doklad.Zaklad)
            ' If(..., False) turns the Nothing from a missing movement into False. So only entries
            ' whose movement is a split are checked.
            If Not If(doklad.PohybClenenie?.PrijemVydaj = eJUprijmyVydavky.Rozuctovanie, False) Then
                Return True
            End If
            For Each p In doklad.Rozuctovanie
                ' Not binds tighter than Or, so a split is counted when it is not a VAT split, or
                ' when the entry has no VAT at all.
                If Not p.DPH Or doklad.NieJeDPH Then sumaRozuctovania += (p.Ciastka)
            Next

            ' Same rounding and tolerance as the commit rule: the sum is rounded to 2 places and
            ' compared with the target within 0.0000001.
            If Math.Abs(Math.Round(sumaRozuctovania, 2) - rozuctovanieCiastka) > 0.0000001 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaRozuctovaniePohyb
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "PohybClenenie"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozdelená položka musí mať pohyb"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)

            ' Only a split-type movement requires every split line to carry its own movement. An
            ' empty split collection passes.
            If doklad.PohybClenenie Is Nothing OrElse doklad.PohybClenenie.PrijemVydaj <> eJUprijmyVydavky.Rozuctovanie Then Return True

            For Each rozuctovanie As tPenaznyDennikRozuctovanie In doklad.Rozuctovanie
                If rozuctovanie.PohybClenenie Is Nothing Then Return False
            Next
            Return True
        End Function
    End Class

    Public Class ValidaciaUcet
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Ucet!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Účet musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            ' The cast to tDennikBase lets this account check read Ucet from the base type.
            Dim doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)

            If doklad.Ucet Is Nothing Then Return False


            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPrijem
        Inherits ValidacnePravidlo
        ''' <summary>
        ''' Public and kept after the call, so the last rounded difference stays readable.
        ''' </summary>
        Public rozdiel As Decimal
        Public Sub New()
            Me.PropertyName = "Prijem"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozpis nezodpovedá čiastke pre príjem"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)

            If doklad.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                Return RozuctovanieUhradyJU.ValidujRiadok(doklad, Sprava)
            End If

            ' Not has lower precedence than =, so the check runs only when VAT applies
            ' (UplatnenieDPH is not NieJeDPH) and the entry is a VAT payer.
            If Not doklad.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH And Not doklad.PlatcaDPH = False Then
                ' Example: Prijem 120 with bases 100, 0, 0 and 0 gives a difference of 20 after
                ' rounding, so the rule fails. Any Prijem of 0 passes, whatever the bases are.
                rozdiel = doklad.Prijem - doklad.SpoluZakladna - doklad.SpoluZnizena - doklad.SpoluZnizena2 - doklad.ZakladNulova
                rozdiel = Math.Round(rozdiel, 2)
                'nesmie byt nulova suma a ani celkova zakladna nulova
                If rozdiel <> 0 And doklad.Prijem <> 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaVydaj
        Inherits ValidacnePravidlo
        Public rozdiel As Decimal
        Public Sub New()
            Me.PropertyName = "Vydaj"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozpis nezodpovedá čiastke pre výdaj"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)

            If doklad.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                Return RozuctovanieUhradyJU.ValidujRiadok(doklad, Sprava)
            End If

            ' Same gating as the income rule, but applied to Vydaj.
            If Not doklad.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH And Not doklad.PlatcaDPH = False Then
                ' Example: Vydaj 50 with a base of 50 and all others 0 gives a difference of 0 and
                ' passes. A Vydaj of 0 always passes.
                rozdiel = doklad.Vydaj - doklad.SpoluZakladna - doklad.SpoluZnizena - doklad.SpoluZnizena2 - doklad.ZakladNulova
                rozdiel = Math.Round(rozdiel, 2)
                'nesmie byt nulova suma a ani celkova zakladna nulova
                If rozdiel <> 0 And doklad.Vydaj <> 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "DruhDokladu!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Druh dokladu musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
            ' An entry without a document kind fails with Critical severity.
            If doklad.DruhDokladu Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPohybClenenie
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "PohybClenenie!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Pohyb musí byť zadaný"
            ' A missing movement produces only a Warning, unlike the split-line rule, which
            ' reports it as Critical.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)
            If doklad.PohybClenenie Is Nothing Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaHS
        Inherits ValidacnePravidlo
        Public Sub New()

            ' The message is set once in the constructor, and NastavDefaultChybu only resets
            ' severity. Each failing branch below rewrites Sprava itself.
            Me.Sprava = "HS musí byť zadané"
            Me.PropertyName = "HS!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)

            ' The rule passes when no account is set, when the account does not track HS
            ' (SledovatHS), or when HS is filled in.
            If Not If(doklad.Ucet?.SledovatHS, False) OrElse doklad.HS IsNot Nothing Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If

            ' The global VyzadovatHS setting chooses between a Critical error and a Warning. Both
            ' paths return False.
            If doklad.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.VyzadovatHS Then
                Me.Sprava = "HS musí byť zadané"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Me.Sprava = "HS by malo byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            Return False
        End Function
    End Class

    Public Class ValidaciaDeleteDokladu
        Inherits ValidaciaDelete

        Public Sub New()
            Me.PropertyName = "Deleted_Doklad"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' vykonať validáciu
            Dim v As Boolean = MyBase.Validacia(BussinessObjekt)
            If v = False Then Return v

            If TypeOf BussinessObjekt Is tDennik Then
                Return True
            Else
                Return True
            End If

        End Function
    End Class


End Class
