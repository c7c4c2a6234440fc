' Validates tSaldoPol items through a set of nested rule classes that Init registers with the
' ValidatorBase. Each rule's Validacia receives the item and returns False to block the operation,
' after setting Sprava, and TypChyby where the rule sets it. The delete rule guards removal and
' the commit rule guards saving. The property rules lock fields by comparing the current value
' with GetOldValue. The rules share no state except the item they are given and their own message
' fields.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class tSaldoPolValidator
    Inherits ValidatorBase


    ''' <summary>
    ''' The base Init runs first, then each rule is added with this validator as its owner. Adding a
    ''' new rule means creating a class here and registering it in this list.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaPreddavokUhrada, Me)
        PridajPravidlo(New ValidaciazPreddavkuDatum, Me)
        PridajPravidlo(New ValidaciaPreddavoCisloDokladu, Me)
        PridajPravidlo(New ValidaciaPreddavoDruhDokladu, Me)
        PridajPravidlo(New ValidaciaFormaUhrady, Me)
        PridajPravidlo(New ValidaciaDeleteSaldoPol, Me)
        PridajPravidlo(New ValidaciaPokladnaHOT, Me)
    End Sub

#Region "Vymazanie"

    ''' <summary>
    ''' Delete rule. It is always Critical, so any False it returns is a hard error rather than a
    ''' warning.
    ''' </summary>
    Public Class ValidaciaDeleteSaldoPol
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_SP"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Runs the checks one after another. The first blocking condition sets Sprava and exits
        ''' with False. Reaching the end means every check passed and the item may be deleted.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim uoa As tSaldoPol = DirectCast(BussinessObjekt, tSaldoPol)
            With uoa
                ' Covers a kurzový rozdiel item whose source payment still exists and is not being
                ' deleted or already deleted. If Saldo or Doklad is Nothing, the nullable Not
                ' yields Nothing, which If treats as False, so this check does not block.
                If .KurzovyRozdiel Then
                    If .ZdrojovaUhradaPreKR IsNot Nothing AndAlso Not .ZdrojovaUhradaPreKR.IsDeleting AndAlso Not .ZdrojovaUhradaPreKR.IsDeleted Then
                        If Not .Saldo?.Doklad?.MazemZDokladu Then
                            Me.Sprava = "Kurzový rozdiel je možné vymazať len cez súvisiacu úhradu"
                            Return False
                        End If
                    End If
                End If

                ' The source is read once and reused later in the ManualneZadane branch.
                Dim zdroj As XPObjectObneDor = .Zdroj
                If zdroj IsNot Nothing Then
                    ' Both operands of And are always evaluated. A payment made from another
                    ' document can only be removed once its source is being deleted or is already
                    ' deleted.
                    If .UhradaZInehoDokladu And Not .CommitZInejAgendy Then
                        If Not (zdroj.IsDeleted Or zdroj.IsDeleting) Then
                            Me.Sprava = $"Úhrada je vytvorená z iného dokladu ({CType(.Zdroj, XPObjectBase).ClassInfo.ClassType.Name}, {.Zdroj.LogString}). Úhradu musíte zrušiť z tohto dokladu."
                            Return False
                        End If
                    End If
                End If

                ' Uses the same null-propagating test on MazemZDokladu as above, so a missing
                ' Saldo or Doklad skips this block.
                If .ZdrojovaUhradaPF IsNot Nothing Then
                    If Not .Saldo?.Doklad?.MazemZDokladu Then
                        If .ZdrojovaUhradaPF.Preddavok Then
                            Me.Sprava = "Úhrada je vytvorená z predfaktúry (" & .ZdrojovaUhradaPF.CisloDokladu.ToString & "), ktorá už je uzavretá preddavkom."
                            Return False
                        End If
                    End If
                End If

                ' Queries the session for any other item whose ZdrojovaUhradaPF points to this
                ' one. One such reference is enough to block deletion.
                Dim jePouzitaNaFakture As Boolean = .Uow.Query(Of tSaldoPol)().Where(Function(s) s.ZdrojovaUhradaPF.Oid = uoa.Oid).Any()
                If jePouzitaNaFakture Then
                    Me.Sprava = "Z úhrady bola vytvorená úhrada na faktúre."
                    Return False
                End If

                If .Preddavok Then
                    Me.Sprava = "Z úhrady bola vytvorená preddavková faktúra."
                    Return False
                End If

                If .PreddavokVysporiadany Then
                    Me.Sprava = "Úhrada je naviazaná na vyúčtovaciu faktúru."
                    Return False
                End If


                ' A linked kurzový rozdiel item that is already posted (ZauctUhr) makes this
                ' payment undeletable.
                If .PolozkaKR IsNot Nothing Then
                    If .PolozkaKR.ZauctUhr Then
                        Me.Sprava = "Úhradu nie je možné vymazať, kurzový rozdiel už bol zaúčtovaný!"
                        Return False
                    End If
                End If


                ' Posting checks apply only to items not entered manually. The branch splits on
                ' whether the item has a source object.
                If Not .ManualneZadane Then
                    If zdroj Is Nothing Then
                        ' Without a source, a posted item blocks deletion unless it is
                        ' UctovaneInde.
                        If .ZauctUhr And Not .UctovaneInde Then
                            Me.Sprava = "Úhrada bola zaúčtovaná, nie je možné ju vymazať!"
                            Return False
                        End If
                    Else
                        ' And binds tighter than Or, so this reads: not posted, or posted and
                        ' either (UctovaneInde with the source going away) or CommitZInejAgendy.
                        ' When true, the empty Then allows deletion. For example, ZauctUhr=True
                        ' with UctovaneInde=False and CommitZInejAgendy=False falls to Else.
                        If Not .ZauctUhr Or .ZauctUhr And (.UctovaneInde And (zdroj.IsDeleted Or zdroj.IsDeleting) Or .CommitZInejAgendy) Then
                        Else
                            ' In the Else branch the item is already posted. It is still deletable
                            ' when the AppJU licence is present, and blocked otherwise.
                            If .Uow.AplikaciaDataEcoSun.Licencie.AppJU And .ZauctUhr Then
                                ' ok
                            Else
                                Me.Sprava = "Úhrada bola zaúčtovaná, nie je možné ju vymazať!"
                                Return False
                            End If
                        End If
                    End If
                End If

                ' Only when Baz is set and a SuvisiaceSaldoOid is stored. Deletion is blocked only
                ' if that saldo is actually found in the session.
                If .oAplikaciaData.SpolocneAppData.Baz AndAlso .SuvisiaceSaldoOid <> Guid.Empty Then
                    Dim suvisiaceSaldo As tSaldo = .Uow.FindObjectByOid(Of tSaldo)(.SuvisiaceSaldoOid, False)
                    If suvisiaceSaldo IsNot Nothing Then
                        Me.Sprava = "Úhrada má súvisiace saldo, nie je možné ju vymazať!"
                        Return False
                    End If
                End If

                If .ParagonOid <> Guid.Empty Then
                    Me.Sprava = "Úhrada bola prevedená do registračnej pokladnice, nie je možné ju vymazať!"
                    Return True
                End If


                ' Applies when the current application year is closed in any of the three flags.
                ' For a calendar year the item's year is compared with Rok: a Datum of 15.3.2023
                ' with Rok "2023" blocks. Otherwise ObsahujeDatum decides whether the date falls
                ' in that year.
                If .Uow.AplikaciaData.ROT.AppRok.UzavretyFENREVEL Or .Uow.AplikaciaData.ROT.AppRok.UzavretyPU Or .Uow.AplikaciaData.ROT.AppRok.UzavretyJU Then
                    If .Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        If .Datum.Year = CInt(.Uow.AplikaciaData.ROT.AppRok.Rok) Then
                            Me.Sprava = $"Výmaz zo norritec nie je možný, rok {.Datum.Year} je uzavretý v OASIS, PU alebo JU"
                            Return False
                        End If
                    Else
                        If .Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(.Datum) Then
                            Me.Sprava = $"Výmaz zo norritec nie je možný, účtovný rok {.Uow.AplikaciaData.ROT.AppRok.Rok} je uzavretý v OASIS, PU alebo JU"
                            Return False
                        End If
                    End If
                End If

                ' Items from either offset table are recognised by the full type name stored in
                ' Tabulka. They stay undeletable while FormaUhrady is ZAP, unless MazemZoZap is
                ' set.
                Dim JeZapocet As Boolean = .Tabulka = "ObneDor.EcoSun.Data.tJednostrannyZapocet" OrElse .Tabulka = "ObneDor.EcoSun.Data.tVzajomnyZapocet"
                If JeZapocet AndAlso .FormaUhrady = eFormaUhrady.ZAP AndAlso Not .MazemZoZap Then
                    Me.Sprava = "Úhrada bola vytvorená zo zápočtu, nie je možné ju vymazať!"
                    Return False
                End If

            End With


            Return True
        End Function
    End Class

#End Region

#Region "Pravidla zmeny hodnoty preddavok"
    ''' <summary>
    ''' Locks DruhDokladu on items created from an advance (zPreddavku) or a pro-forma
    ''' (zPredfaktury).
    ''' </summary>
    Public Class ValidaciaPreddavoDruhDokladu
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Druh dokladu nie je možné meniť, úhrada je z preddavku"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = $"DruhDokladu!"
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            With DirectCast(BussinessObjekt, tSaldoPol)
            End With
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the default message and type on every run, so a previous failure's text does
            ' not carry over.
            NastavDefaultChybu()


            With DirectCast(BussinessObjekt, tSaldoPol)


                ' Compares the old and new values by reference with IsNot. A different
                ' tDruhUctDokladu object instance therefore counts as a change even if it
                ' represents the same value.
                Dim druh As tDruhUctDokladu = .GetOldValue("DruhDokladu")

                If .zPreddavku Or .zPredfaktury Then
                    If .DruhDokladu IsNot druh Then
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Me.Sprava = "Druh dokladu nie je možné meniť, úhrada je z preddavku"
                        Return False
                    End If
                End If

            End With

            Return True
        End Function

    End Class
    ''' <summary>
    ''' Locks CisloDokladu on items from an advance or a pro-forma.
    ''' </summary>
    Public Class ValidaciaPreddavoCisloDokladu
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo doklad nie je možné meniť, úhrada je z preddavku"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = $"CisloDokladu"
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            With DirectCast(BussinessObjekt, tSaldoPol)
            End With
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            With DirectCast(BussinessObjekt, tSaldoPol)


                ' Convert.ToInt64 turns Nothing into 0. When there is no old value, any non-zero
                ' number on a locked item counts as changed.
                Dim cislo As Long = Convert.ToInt64(.GetOldValue("CisloDokladu"))

                If .zPreddavku Or .zPredfaktury Then
                    If .CisloDokladu <> cislo Then
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Me.Sprava = "Číslo dokladu nie je možné meniť, úhrada je z preddavku"
                        Return False
                    End If
                End If

            End With

            Return True
        End Function

    End Class
    ''' <summary>
    ''' Locks the amount (Uhrada). Unlike the DruhDokladu and CisloDokladu rules, it also covers
    ''' items flagged as Preddavok.
    ''' </summary>
    Public Class ValidaciaPreddavokUhrada
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Sumu nie je možné meniť, úhrada je použitá ako preddavok"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "Uhrada"
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            With DirectCast(BussinessObjekt, tSaldoPol)
            End With
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            With DirectCast(BussinessObjekt, tSaldoPol)
                ' Convert.ToDecimal turns Nothing into 0, so a missing old value is compared as
                ' zero.
                Dim uhrad As Decimal = Convert.ToDecimal(.GetOldValue("Uhrada"))
                If .Preddavok Or .zPreddavku Or .zPredfaktury Then
                    If .Uhrada <> uhrad Then
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Me.Sprava = "Sumu nie je možné meniť, úhrada je použitá ako preddavok"
                        Return False
                    End If
                End If

            End With

            Return True
        End Function

    End Class
    ''' <summary>
    ''' Requires a date on every item and locks it for items tied to an advance.
    ''' </summary>
    Public Class ValidaciazPreddavkuDatum
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum nie je možné meniť, úhrada je z preddavku"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "Datum"
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            With DirectCast(BussinessObjekt, tSaldoPol)
            End With
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            With DirectCast(BussinessObjekt, tSaldoPol)
                ' Convert.ToDateTime turns Nothing into Date.MinValue, which is the same value the
                ' emptiness test below looks for.
                Dim datum As Date = Convert.ToDateTime(.GetOldValue("Datum"))

                ' The empty-date check runs first and applies to every item, whether or not it is
                ' linked to an advance.
                If Date.MinValue = .Datum Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = $"Dátum musí byť vyplnený"
                    Return False
                End If

                If Not Date.MinValue = .Datum Then
                    If .zPreddavku OrElse .zPreddavku OrElse .zPredfaktury Then
                        If .Datum <> datum Then
                            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                            Me.Sprava = "Dátum nie je možné meniť, úhrada je z preddavku"
                            Return False
                        End If
                    End If
                    ' An item that is itself used as an advance gets its own message, but the same
                    ' comparison with the old date.
                    If .Preddavok Then
                        If .Datum <> datum Then
                            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                            Me.Sprava = "Dátum nie je možné meniť, k úhrade je preddavok"
                            Return False
                        End If
                    End If
                End If

            End With

            Return True
        End Function

    End Class
#End Region


    ''' <summary>
    ''' Commit rule evaluated when the item is saved. It covers §68d VAT reports, posted items,
    ''' offsets, closing kurzový rozdiel items and closed years, in that order.
    ''' </summary>
    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(Objekt As XPObjectObneDor)
        End Sub

        ''' <summary>
        ''' Like the delete rule, it returns False at the first failure. Note that it can flag VAT
        ''' reports for recalculation before a later check fails.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim jeOk As Boolean = True
            Dim uoa As tSaldoPol = BussinessObjekt

            ' Runs only when the parent Saldo is marked Dph68D; a Nothing Saldo skips it. It also
            ' runs only for non-zero amounts whose date or amount has changed.
            If uoa.Saldo?.Dph68D Then
                If uoa.Uhrada <> 0 Then
                    ' CType of a Nothing old value gives the default Date or 0, so a new item
                    ' always looks changed here.
                    Dim d1 = CType(uoa.GetOldValue("Datum"), Date)
                    Dim u1 = CType(uoa.GetOldValue("Uhrada"), Decimal)


                    If d1 <> uoa.Datum Or u1 <> uoa.Uhrada Then
                        ' The first report is looked up for the new date and the second for the
                        ' old date, since the VAT line may move from one report to another.
                        Dim vykaz As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(uoa.Datum, uoa.Uow)
                        Dim vykaz2 As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(d1, uoa.Uow)
                        Dim commit As Boolean = True
                        If vykaz IsNot Nothing And vykaz2 IsNot Nothing Then
                            ' If both dates fall in the same report and the amount is unchanged,
                            ' nothing needs recalculating. Moving the date from 3.5 to 10.5 inside
                            ' one report is one example.
                            If vykaz.Oid = vykaz2.Oid And u1 = uoa.Uhrada Then
                                commit = False
                            End If
                        End If

                        ' Each affected report must be open. An open report is marked
                        ' PotrebnyPrepocet, while a closed one rejects the commit with its Popis
                        ' in the message.
                        If commit Then
                            If vykaz IsNot Nothing Then
                                If vykaz.Uzavrety Then
                                    Me.Sprava = $"Úhrada sa pokúša zapísať položku DPH podľa parag.68d do výkazu, ktorý je už uzavretý '{vykaz.Popis}'. Zmente dátum úhrady."
                                    Return False
                                Else
                                    vykaz.PotrebnyPrepocet = True
                                End If
                            End If
                            If vykaz2 IsNot Nothing Then
                                If vykaz2.Uzavrety Then
                                    Me.Sprava = $"Úhrada sa pokúša odstrániť položku DPH podľa parag.68d z výkazu, ktorý je už uzavretý '{vykaz2.Popis}'. Zmente dátum úhrady."
                                    Return False
                                Else
                                    vykaz2.PotrebnyPrepocet = True
                                End If
                            End If

                        End If
                    End If

                End If
            End If


            'Validácia sa iba vypne pre manualne zadane
            If Not uoa.ManualneZadane AndAlso Not CType(uoa.oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                'Ak je to uhrada
                If CType(uoa.GetOldValue("ZauctUhr"), Boolean) And Not (uoa.CommitZInejAgendy Or uoa.UctovaneInde) Then
                    ' On a posted item, the only accepted change is switching Preddavok from False
                    ' to True. Any other change blocks the commit, and only for Úhrada-type items.
                    If CType(uoa.GetOldValue("Preddavok"), Boolean) = False And uoa.Preddavok Then
                        'validacia je OK
                    Else
                        If uoa.Typ = eSaldoPolTyp.Úhrada Then
                            Me.Sprava = "Úhrada bola zaúčtovaná, nie je možné ju meniť"
                            Return False
                        End If
                    End If
                End If
            End If

            If uoa.Tabulka = "ObneDor.EcoSun.Data.tJednostrannyZapocet" OrElse uoa.Tabulka = "ObneDor.EcoSun.Data.tVzajomnyZapocet" Then
                ' Uses the stored FormaUhrady, so an item that was ZAP before this edit cannot be
                ' changed at all, even if the form is being changed now.
                If uoa.GetOldValue("FormaUhrady") = eFormaUhrady.ZAP Then
                    Me.Sprava = "Úhrada bola vytvorená zo zápočtu, nie je možné ju meniť!"
                    Return False
                End If
            End If


            ' Year from the settings. The closing kurzový rozdiel checks below run only for Saldo
            ' documents dated in or after this year.
            Dim kzkRokKontrola As Integer = CType(uoa.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.RokKontrolyZKR

            If uoa.Saldo IsNot Nothing Then
                If uoa.Saldo?.Datum.Year >= kzkRokKontrola Then
                    ' Looks up the accounting year containing the payment date uoa.Datum. If none
                    ' is found, the calendar-year branch is used.
                    Dim roh_Saldo As AppRok = uoa.Uow.AplikaciaData.ROTDict.RokPreDatum(uoa.Datum)

                    'NAVIANIE KZK NA ROK MINULY
                    'ked je rok polozky > 2018
                    'ak je rok kalendarny
                    If roh_Saldo Is Nothing OrElse roh_Saldo.JeKalendarny Then

                        ' Applies to receivables or payables with a Mena set. If the document is
                        ' from an earlier year than the payment, it must already have a closing
                        ' kurzový rozdiel for the year before the payment. Saldo 2022 paid in 2023
                        ' requires MaZavierkovyKR(2022, ...).
                        If (uoa.Saldo?.Typ = eTypNorritec.Pohľadávky Or uoa.Saldo?.Typ = eTypNorritec.Záväzky) And uoa.Datum.Year > 2018 And uoa.Typ = eSaldoPolTyp.Úhrada And uoa.Saldo?.Mena IsNot Nothing Then
                            'Ak je typ saldo = pohladavky. chceme mat kzk za pohladavky z minuleho roka
                            If uoa.Saldo.Datum.Year < uoa.Datum.Year Then
                                If Not uoa.Saldo.MaZavierkovyKR(uoa.Datum.Year - 1, kzkRokKontrola) Then
                                    Me.Sprava = $"Úhrada nie je možná - doklad VS: {uoa.Saldo.VarSymbol} z {uoa.Saldo.Datum.ToString("d.M.yyyy")} nemá závierkový kurzový rozdiel za minulý rok."
                                    Return False
                                End If
                            End If
                        End If

                        'NAVIANIE AKTUALNY ROK
                        'ak je typ saldo = pohladavky. Nechceme mat kzk za pohladavky z aktualneho roka
                        If (uoa.Saldo?.Typ = eTypNorritec.Pohľadávky Or uoa.Saldo?.Typ = eTypNorritec.Záväzky) And uoa.Datum.Year >= 2018 And uoa.Typ = eSaldoPolTyp.Úhrada And uoa.Saldo?.Mena IsNot Nothing Then
                            ' Conversely, a payment is refused if the document already has a
                            ' closing kurzový rozdiel for the payment's own year. This test uses
                            ' >= 2018, whereas the previous one uses > 2018.
                            If uoa.Saldo.MaZavierkovyKR(uoa.Datum.Year, kzkRokKontrola) Then
                                Me.Sprava = $"Úhrada nie je možná - doklad VS: {uoa.Saldo.VarSymbol} z {uoa.Saldo.Datum.ToString("d.M.yyyy")} už má závierkový kurzový rozdiel."
                                Return False
                            End If
                        End If

                    Else 'neni kalendarny
                        ' For a non-calendar accounting year, the year containing the document
                        ' date is compared with the year containing the payment date.
                        Dim roh_Akt As AppRok = uoa.Uow.AplikaciaData.ROTDict.RokPreDatum(uoa.Saldo.Datum)

                        'Ak je typ saldo = pohladavky. chceme mat kzk za pohladavky z minuleho roka
                        If (uoa.Saldo?.Typ = eTypNorritec.Pohľadávky Or uoa.Saldo?.Typ = eTypNorritec.Záväzky) And uoa.Datum.Year > 2018 And uoa.Typ = eSaldoPolTyp.Úhrada And uoa.Saldo?.Mena IsNot Nothing Then
                            ' Gets the year before the payment's year. It stays Nothing when the
                            ' payment's year is unknown, and then the check below is skipped.
                            Dim roh_Min As AppRok = If(roh_Saldo Is Nothing, Nothing, uoa.Uow.AplikaciaData.ROTDict.PredoslyRok(roh_Saldo))

                            ' Only when the document and payment years differ. The document must
                            ' then have a closing kurzový rozdiel dated at the end of the previous
                            ' year (RokuKoniec).
                            If roh_Akt IsNot Nothing AndAlso roh_Saldo IsNot Nothing AndAlso roh_Akt.Rok <> roh_Saldo.Rok Then 'ak rok dokladu nie je rokom vysporiadania
                                If roh_Min IsNot Nothing AndAlso Not uoa.Saldo.MaZavierkovyKR(roh_Min.RokuKoniec, kzkRokKontrola) Then
                                    Me.Sprava = $"Úhrada nie je možná - doklad VS: {uoa.Saldo.VarSymbol} z {uoa.Saldo.Datum:d.M.yyyy} nemá závierkový kurzový rozdiel k {roh_Min.RokuKoniec:d.M.yyyy}."
                                    Return False
                                End If
                            End If
                        End If

                        If (uoa.Saldo?.Typ = eTypNorritec.Pohľadávky Or uoa.Saldo?.Typ = eTypNorritec.Záväzky) And uoa.Datum.Year >= 2018 And uoa.Typ = eSaldoPolTyp.Úhrada And uoa.Saldo?.Mena IsNot Nothing Then
                            'Ak je typ saldo = pohladavky. Nechceme mat kzk za pohladavky z aktualneho roka
                            If roh_Saldo IsNot Nothing AndAlso uoa.Saldo.MaZavierkovyKR(roh_Saldo.RokuKoniec, kzkRokKontrola) Then
                                Me.Sprava = $"Úhrada nie je možná - doklad VS: {uoa.Saldo.VarSymbol} z {uoa.Saldo.Datum.ToString("d.M.yyyy")} už má závierkový kurzový rozdiel."
                                Return False
                            End If
                        End If

                    End If
                End If
            End If

            ' validacia uzav. obdobi pre zapis do norritec  ----------------------- OASIS alebo PÚ -------------

            If uoa.Uow.AplikaciaData.ROT.AppRok.UzavretyFENREVEL Or uoa.Uow.AplikaciaData.ROT.AppRok.UzavretyPU Or uoa.Uow.AplikaciaData.ROT.AppRok.UzavretyJU Then

                'Test, ci je zadany datum dokladu v uctovnom roku 
                If uoa.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' Same closed-year test as in the delete rule, applied to saving. A calendar
                    ' year compares the year numbers, while a non-calendar year uses
                    ' ObsahujeDatum.
                    If uoa.Datum.Year = CInt(uoa.Uow.AplikaciaData.ROT.AppRok.Rok) Then
                        Me.Sprava = $"Zápis do norritec nie je možný, rok {uoa.Datum.Year} je uzavretý v OASIS, PU alebo JU"
                        Return False
                    End If
                Else
                    If uoa.Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(uoa.Datum) Then
                        Me.Sprava = $"Zápis do norritec nie je možný, účtovný rok {uoa.Uow.AplikaciaData.ROT.AppRok.Rok} je uzavretý v OASIS, PU alebo JU"
                        Return False
                    End If
                End If

            End If


            Return True
        End Function

    End Class

#Region "ValidaciaPokladnaHOT"

    ''' <summary>
    ''' For the HOT payment form, requires the linked cash document line that matches the licensed
    ''' module.
    ''' </summary>
    Public Class ValidaciaPokladnaHOT
        Inherits ValidacnePravidlo

        ''' <summary>
        ''' This rule only sets the default message once at the start, so that message is the one
        ''' reported on every False.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = $"Pri forme úhrady ""{EnumHelper.GetDescription(eFormaUhrady.HOT)}"" musí byť zvolená pokladňa"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "Zdroj"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With DirectCast(BussinessObjekt, tSaldoPol)
                ' With Efn set, the rule is skipped entirely.
                If .oAplikaciaData.SpolocneAppData.Efn Then
                    Return True
                End If

                ' With the AppJU licence, the Ju module is checked and PenaznyDennikPol is
                ' required. Otherwise, the Pu module is checked and PokladnicnyDokladPol is
                ' required. Zero amounts and non-HOT forms pass either way.
                If CType(.oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                    If .oAplikaciaData.SpolocneAppData.Moduly.Ju Then
                        If .Uhrada <> 0 Then
                            If .FormaUhrady = eFormaUhrady.HOT Then
                                ' Items stored from the cash diary table itself are exempt. If
                                ' Tabulka is Nothing, the comparison yields Nothing, which If
                                ' treats as False, so the line is not required either.
                                If .Tabulka?.Contains(GetType(tPenaznyDennik).ToString) = False Then
                                    If .PenaznyDennikPol Is Nothing Then
                                        Return False
                                    End If
                                End If

                            End If
                        End If
                    End If
                Else
                    If .oAplikaciaData.SpolocneAppData.Moduly.Pu Then
                        If .Uhrada <> 0 Then
                            If .FormaUhrady = eFormaUhrady.HOT Then
                                ' This mirrors the JU branch: items from the cash voucher line
                                ' table are exempt, and the same Nothing handling applies.
                                If .Tabulka?.Contains(GetType(tPokladnicnyDokladPol).ToString) = False Then
                                    If .PokladnicnyDokladPol Is Nothing Then
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End With

            Return True
        End Function

    End Class

#End Region

    Public Class ValidaciaFormaUhrady
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "FormaUhrady"

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim uoa As tSaldoPol = BussinessObjekt
            If uoa.JeUhrada Then

            End If

            Return True
        End Function

    End Class

End Class
