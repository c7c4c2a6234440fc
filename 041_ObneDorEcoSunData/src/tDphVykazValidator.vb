' Validates VAT return records (tDphVykaz) and pre-fills a new record's period from the latest
' existing one. Init registers the rule classes nested below. Each rule casts the business object,
' resets its message through NastavDefaultChybu, and returns False with Sprava set to explain the
' rejection. NovyZaznam runs when a record is created and derives dates, period type, accounts,
' save path and report definitions, so a default record normally satisfies the date, period and
' definition rules. Several rules query the same unit of work for other reports and exclude the
' current one by Oid.
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class tDphVykazValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' MyBase.Init runs first, then these rules are added in this order, each bound to the property
    ''' name set in its constructor.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatumOd, Me)
        PridajPravidlo(New ValidaciaDatumDo, Me)
        PridajPravidlo(New ValidaciaTypObdobia, Me)
        PridajPravidlo(New ValidaciaDphDefinicia, Me)
        PridajPravidlo(New ValidaciaKontrolnyDefinicia, Me)
        PridajPravidlo(New ValidaciaRok, Me)
        PridajPravidlo(New ValidaciaMesiac, Me)
        PridajPravidlo(New ValidaciaKvartal, Me)
        PridajPravidlo(New ValidaciaCestaNaUlozenieDanPrehl, Me)
        PridajPravidlo(New ValidaciaUzavrety, Me)
        PridajPravidlo(New ValidaciaDeleteVykaz, Me)
    End Sub

    ''' <summary>
    ''' Pre-fills a record only while DatumOd still holds the default Date value, so a record that
    ''' already has a start date goes straight to the base class. With no earlier report it opens a
    ''' monthly period for the current month. Otherwise it continues right after the report with the
    ''' latest DatumDo, copying that report's period type, organisation, accounts and save path.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim rdf As tDphVykaz = BussinessObjekt
        ' Nastavenia comes from the unit of work's application data cast to AplikaciaDataEcosun.
        ' DanovyUrad may be Nothing and is checked before each use below.
        Dim nastavenia = DirectCast(rdf.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim DanovyUrad As tDanovyUrad = nastavenia.Global.VlastnaOrganizacia.DanovyUrad

        If rdf.DatumOd = Nothing Then

            Dim xp As New XPQuery(Of tDphVykaz)(rdf.Uow)
            ' An empty table means this is the first report; in the other branch the same ordered
            ' query runs again to take its first element.
            If (From vykaz In xp Order By vykaz.DatumDo Descending).Count = 0 Then

                rdf.DatumOd = New Date(Now.Year, Now.Month, 1)
                ' December wraps to 1 January of the next year, and subtracting one day then gives
                ' the month's last day, e.g. a run in December yields 1 Dec to 31 Dec.
                If Now.Month = 12 Then
                    rdf.DatumDo = New Date(Now.Year + 1, 1, 1)
                Else
                    rdf.DatumDo = New Date(Now.Year, Now.Month + 1, 1)
                End If
                rdf.DatumDo = rdf.DatumDo.AddDays(-1)
                rdf.Mesiac = rdf.DatumOd.Month

                ' Monthly reports carry Kvartal 0, which ValidaciaKvartal accepts.
                rdf.Kvartal = 0
                rdf.Rok = rdf.DatumOd.Year
                rdf.TypObdobia = eDphPlatca.Mesačný

                If Not DanovyUrad Is Nothing Then
                    rdf.CestaNaUlozenieDanPrehl = DanovyUrad.CestaNaUlozenieDanPrehl
                End If

            Else

                Dim d As tDphVykaz = (From vykaz In xp Order By vykaz.DatumDo Descending).First

                ' The new period begins the day after the previous one ends, e.g. a previous
                ' DatumDo of 31 March gives DatumOd 1 April.
                rdf.DatumOd = d.DatumDo.AddDays(1)
                rdf.Rok = rdf.DatumOd.Year
                rdf.TypObdobia = d.TypObdobia
                rdf.Organizacia = d.Organizacia
                rdf.UcetDP = d.UcetDP
                rdf.UcetNO = d.UcetNO
                rdf.HSdp = d.HSdp
                rdf.HSno = d.HSno

                ' The previous report's path wins. The tax office's path is used only when the
                ' previous one is empty and a tax office is configured.
                If d.CestaNaUlozenieDanPrehl = String.Empty Then
                    If Not DanovyUrad Is Nothing Then
                        rdf.CestaNaUlozenieDanPrehl = DanovyUrad.CestaNaUlozenieDanPrehl
                    Else
                    End If
                Else
                    rdf.CestaNaUlozenieDanPrehl = d.CestaNaUlozenieDanPrehl
                End If

                ' For monthly filers DatumDo becomes the last day of DatumOd's month: 1 April plus
                ' one month minus one day is 30 April. Quarterly filers only get Mesiac set to 0;
                ' DatumDo and Kvartal keep whatever they already hold.
                If rdf.TypObdobia = eDphPlatca.Mesačný Then
                    rdf.Mesiac = rdf.DatumOd.Month
                    rdf.Kvartal = 0
                    rdf.DatumDo = rdf.DatumOd.AddMonths(1).AddDays(-1)
                Else
                    If rdf.TypObdobia = eDphPlatca.Kvartálny Then
                        rdf.Mesiac = 0
                    End If
                End If
            End If

            ' Picks the definition in force on DatumOd. Entries whose PlatnostOd date is on or
            ' before it are sorted by PlatnostOd, then Verzia, and the last is taken: the latest
            ' start date and, among equal dates, the highest version.
            rdf.Definicia = (From vykaz In rdf.Uow.Query(Of tDphDefiniciaVykaz)() Where vykaz.PlatnostOd.Date <= rdf.DatumOd Order By vykaz.PlatnostOd, vykaz.Verzia).LastOrDefault

            ' Creation continues without a definition; only Popis records that none was found.
            If rdf.Definicia Is Nothing Then
                rdf.Popis = "Pre tento rozsah dátumov neexistuje definícia DpDPH."
            Else
            End If

            ' The control-statement definition must start on or before DatumOd and either have no
            ' PlatnostDo or one on or after DatumDo.
            rdf.DefiniciaKV = rdf.Uow.FindObject(Of tKontrolnyDefiniciaVykaz)(CriteriaOperator.Parse(String.Format("({0} <= ?) and ({1} IS Null or {2} >= ?)", "PlatnostOd", "PlatnostDo", "PlatnostDo"), rdf.DatumOd, rdf.DatumDo))

            ' When both definitions are missing, this message overwrites the first one in Popis.
            If rdf.DefiniciaKV Is Nothing Then
                rdf.Popis = "Pre tento rozsah datumov neexistuje definicia KvDPH."
            Else
            End If

            Dim y = rdf.Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2}=? and {3} = ?", "Rok", "TypObdobia", "Mesiac", "Kvartal"), rdf.Rok, rdf.TypObdobia, rdf.Mesiac, rdf.Kvartal))

            If y Is Nothing Then

            Else

            End If
        End If

        ' The caller receives the base implementation's result, so the base handling for new
        ' records still runs after the pre-fill.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Requires the start date to be the first of a month. For ordinary reports it also requires
    ''' the date to be unique and the period not to contain another report's period.
    ''' </summary>
    Public Class ValidaciaDatumOd
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "DatumOd"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum začiatku musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            If Not rdf.DatumOd.Day = 1 Then
                Sprava = "Obdobie DpDPH musí začínať prvým dňom"
                Return False
            End If
            If IsDBNull(rdf.DatumOd) Then
                Return False
            Else
                ' Not binds to the comparison alone and And evaluates both sides. The duplicate
                ' and containment checks therefore run only for reports not in the Dodatočné state
                ' that have no DodatocneDP.
                If Not rdf.StavDP = eDphVykazStav.Dodatočné And rdf.DodatocneDP Is Nothing Then
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(PropertyName, Nothing, False, Nothing) Then
                        Sprava = "Duplicitný začiatočný dátum DP"
                        TypChyby = ErrorType.Critical
                        Return False
                    End If

                    ' Overenie prekrytia datumov
                    Dim d As tDphVykaz = rdf.Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse(String.Format("({0} >= ? and {1} <= ?) and ({2} <> ?)", "DatumOd", "DatumDo", "Oid"), rdf.DatumOd, rdf.DatumDo, rdf.Oid))
                    If Not d Is Nothing Then
                        Sprava = "Dátumy DpDPH sa nesmú prekrývať"
                        TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Mirrors ValidaciaDatumOd for the end date, with the same state condition and the same
    ''' containment query.
    ''' </summary>
    Public Class ValidaciaDatumDo
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "DatumDo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum konca musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            ' A valid end date is the last day of its month, so adding one day must land on the
            ' 1st. For example, 30 April passes, while 29 April gives 30 and fails.
            If Not rdf.DatumDo.AddDays(1).Day = 1 Then
                Sprava = "Obdobie DpDPH musí končiť posledným dňom"
                Return False
            End If

            If IsDBNull(rdf.DatumDo) Then
                Return False
            Else
                If Not rdf.StavDP = eDphVykazStav.Dodatočné And rdf.DodatocneDP Is Nothing Then
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(PropertyName, Nothing, False, Nothing) Then
                        Sprava = "Duplicitný koncový dátum DP"
                        TypChyby = ErrorType.Critical
                        Return False
                    End If

                    ' Overenie prekrytia datumov
                    Dim d As tDphVykaz = rdf.Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse(String.Format("({0} >= ? and {1} <= ?) and ({2} <> ?)", "DatumOd", "DatumDo", "Oid"), rdf.DatumOd, rdf.DatumDo, rdf.Oid))
                    If Not d Is Nothing Then
                        Sprava = "Dátumy DpDPH sa nesmú prekrývať"
                        TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            End If

            Return True

        End Function
    End Class

    ''' <summary>
    ''' Checks that the date range fits the period type and that no other report shares the same
    ''' year, type, month and quarter.
    ''' </summary>
    Public Class ValidaciaTypObdobia
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "TypObdobia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nesúlad dátumov a typu Mesačný/Kvartálny"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            If rdf.TypObdobia = eDphPlatca.Mesačný Then
                ' A monthly range must span exactly one calendar month: 1 March plus one month is
                ' 1 April, which equals 31 March plus one day.
                If Not rdf.DatumOd.AddMonths(1) = rdf.DatumDo.AddDays(1) Then
                    Sprava = "Mesačný plátca má nesprávny rozsah dátumov"
                    Return False
                End If
            Else
                If rdf.TypObdobia = eDphPlatca.Kvartálny Then
                    ' Each clause pairs a quarter's first month with its last, checking DatumOd's
                    ' month against the first and DatumDo's month against the last. The range
                    ' passes if any clause holds, e.g. 1 April to 30 June meets the second clause.
                    If (rdf.DatumOd.Month >= 1 And rdf.DatumDo.Month <= 3) Or (rdf.DatumOd.Month >= 4 And rdf.DatumDo.Month <= 6) Or (rdf.DatumOd.Month >= 7 And rdf.DatumDo.Month <= 9) Or (rdf.DatumOd.Month >= 10 And rdf.DatumDo.Month <= 12) Then
                    Else
                        Sprava = "Kvartálny plátca má nesprávny rozsah dátumov"
                        Return False
                    End If
                End If
            End If
            If Not rdf.StavDP = eDphVykazStav.Dodatočné And rdf.DodatocneDP Is Nothing Then
                ' The same year, period type, month and quarter on a different Oid counts as a
                ' duplicate. Supplementary reports skip this check, so they may repeat an ordinary
                ' report's period.
                Dim y = rdf.Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse(String.Format("({0} = ? and {1} = ?) and ({2}=? and {3} = ? and {4} <> ?)", "Rok", "TypObdobia", "Mesiac", "Kvartal", "Oid"), rdf.Rok, rdf.TypObdobia, rdf.Mesiac, rdf.Kvartal, rdf.Oid))
                If y IsNot Nothing Then
                    Sprava = "Duplicitné DP DPH - typ, obdobie a rok "
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True

        End Function
    End Class

    ''' <summary>
    ''' Passes when any DPH definition has PlatnostOd on or before DatumOd and either no PlatnostDo
    ''' or one on or after DatumDo. The lookup is independent of the definition assigned on the
    ''' record.
    ''' </summary>
    Public Class ValidaciaDphDefinicia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "DphDefiniciaVykaz"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatný výkaz pre zvolený rozsah dátumov"
            Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            Dim DphDefVykaz = rdf.Uow.FindObject(Of tDphDefiniciaVykaz)(CriteriaOperator.Parse(String.Format("({0} <= ?) and ({1} IS Null or {2} >= ?)", "PlatnostOd", "PlatnostDo", "PlatnostDo"), rdf.DatumOd, rdf.DatumDo))

            If DphDefVykaz Is Nothing Then
                Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Unlike ValidaciaDphDefinicia, this rule checks the definition actually assigned in
    ''' DefiniciaKV rather than querying for one.
    ''' </summary>
    Public Class ValidaciaKontrolnyDefinicia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "DefiniciaKV"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatný výkaz pre zvolený rozsah dátumov"
            Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim rdf As tDphVykaz = BussinessObjekt

            If rdf.DefiniciaKV Is Nothing Then
                Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
                Return False
            End If

            ' A default (Nothing) PlatnostOd or PlatnostDo counts as an open bound. Otherwise the
            ' validity window must enclose the whole DatumOd to DatumDo range, e.g. a definition
            ' valid from 1 January with no end covers any later period.
            If rdf.DefiniciaKV.PlatnostOd = Nothing OrElse rdf.DefiniciaKV.PlatnostOd <= rdf.DatumOd Then
                If rdf.DefiniciaKV.PlatnostDo = Nothing OrElse rdf.DefiniciaKV.PlatnostDo >= rdf.DatumDo Then
                Else
                    Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
                    Return False
                End If
            Else
                Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaRok
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Rok"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Rok výkazu musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            ' Both comparisons are strict, so the accepted years run from 2001 to 2049.
            If rdf.Rok > 2000 And rdf.Rok < 2050 Then
            Else
                Sprava = "Rok DP DPH musí byť od 2000 do 2050"
                Return False
            End If
            If IsDBNull(rdf.Rok) Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaMesiac
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Mesiac"

        End Sub
        Public Overrides Sub NastavDefaultChybu()
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            ' Zero is accepted alongside 1 to 12 because NovyZaznam stores Mesiac 0 for quarterly
            ' reports.
            If rdf.Mesiac >= 0 And rdf.Mesiac < 13 Then
            Else
                Sprava = "Mesiac DpDPH musí byť 1-12"
                Return False
            End If
            If IsDBNull(rdf.Rok) Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaKvartal
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Kvartal"

        End Sub
        Public Overrides Sub NastavDefaultChybu()

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            ' Zero is accepted alongside 1 to 4 because NovyZaznam stores Kvartal 0 for monthly
            ' reports.
            If rdf.Kvartal >= 0 And rdf.Kvartal < 5 Then
            Else
                Sprava = "Kvartál DpDPH musí byť 1-4"
                Return False
            End If
            If IsDBNull(rdf.Rok) Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaCestaNaUlozenieDanPrehl
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "CestaNaUlozenieDanPrehl"

        End Sub
        Public Overrides Sub NastavDefaultChybu()

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphVykaz = BussinessObjekt

            ' The rule never rejects the record. A non-empty path that does not exist is created
            ' as a side effect of validation, and any exception from creating it is caught.
            If rdf.CestaNaUlozenieDanPrehl <> String.Empty Then
                If Not My.Computer.FileSystem.DirectoryExists(rdf.CestaNaUlozenieDanPrehl) Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(rdf.CestaNaUlozenieDanPrehl)
                    Catch ex As Exception
                    End Try
                End If
            Else
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaUzavrety
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Uzavrety"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Výkaz nie je možné odomknúť, pretože k nemu bolo vytvorené dodatočné daňové priznanie"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim rdf As tDphVykaz = BussinessObjekt

            ' Reopening (Uzavrety False) is refused only once a supplementary return is linked
            ' through DodatocneDP; this rule always allows closing.
            If rdf.Uzavrety = False Then
                If Not rdf.DodatocneDP Is Nothing Then
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDeleteVykaz
        Inherits ValidaciaDelete

        Public Sub New()
            MyBase.New()
            PropertyName = "Deleted_VykazDPH"
            Sprava = ""
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The base delete rule runs first. When it fails, its message is replaced with the
            ' permission message, and a closed report is refused even when the base check passes.
            Dim v As Boolean = MyBase.Validacia(BussinessObjekt)
            If Not v Then
                Sprava = "Nemáte oprávnenie na výmaz výkazu DPH"
                Return False
            End If

            Dim rdf As tDphVykaz = BussinessObjekt

            If rdf.Uzavrety Then
                Sprava = "Uzavretý výkaz DPH nie je možné vymazať"
                Return False
            End If

            Return True
        End Function
    End Class

End Class
