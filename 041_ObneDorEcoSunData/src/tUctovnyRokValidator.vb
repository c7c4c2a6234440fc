' Validates accounting-year records and fills in new ones. Init registers three nested rules, one
' for the name, one for the start date and one for the end date. Each rule resets Sprava and
' TypChyby to a default message, then overwrites them and returns False at the first failed check.
' NovyZaznam continues from the latest stored year. The shared helpers JeKalendarnyRozsah and
' PodporujePosunutyRok decide how a year that does not run from January to December is treated,
' and checks against other stored years are skipped when MaZmeny is false.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tUctovnyRokValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaUctovnyRok, Me)
        PridajPravidlo(New ValidaciaUctovnyRokZaciatok, Me)
        PridajPravidlo(New ValidaciaUctovnyRokKoniec, Me)
    End Sub

    ''' <summary>
    ''' The name is the current calendar year, whatever the dates are. Example: a latest stored end
    ''' of 2023-12-31 gives 2024-01-01 to 2024-12-31, and a latest end of 2024-06-30 gives
    ''' 2024-07-01 to 2025-06-30, because AddMonths(12) keeps the day of the month.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim lrec As tUctovnyRok = BussinessObjekt
        lrec.Nazov = Year(Now).ToString
        Dim uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
        ' With no stored years the aggregate yields Nothing, which becomes the default Date, so
        ' both branches below fall back to January 1 and December 31 of the current year.
        Dim koniecuctroku As Date = uow.Evaluate(Of tUctovnyRok)(CriteriaOperator.Parse("Max(Koniec)"), Nothing)
        If koniecuctroku = Nothing Then
            lrec.Zaciatok = New Date(Now.Year, 1, 1)
        Else
            lrec.Zaciatok = koniecuctroku.AddDays(1)
        End If
        If koniecuctroku = Nothing Then
            lrec.Koniec = New Date(Now.Year, 12, 31)
        Else
            lrec.Koniec = koniecuctroku.AddMonths(12)
        End If
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Shared Function rozsah() As Boolean

    End Function

    ''' <summary>
    ''' Compares dates without their time and takes both bounds from the start year. So 2024-01-01
    ''' to 2024-12-31 counts as calendar, while 2024-07-01 to 2025-06-30 and 2024-01-01 to
    ''' 2025-12-31 do not.
    ''' </summary>
    Private Shared Function JeKalendarnyRozsah(uctRok As tUctovnyRok) As Boolean
        Return uctRok.Zaciatok.Date = New Date(uctRok.Zaciatok.Year, 1, 1) AndAlso uctRok.Koniec.Date = New Date(uctRok.Zaciatok.Year, 12, 31)
    End Function

    ''' <summary>
    ''' These four application types need the PosunutyRok parameter switched on before a
    ''' non-calendar year passes. Other types, apart from PAM, skip that requirement.
    ''' </summary>
    Private Shared Function PodporujePosunutyRok(aplikacia As Base.eAplikaciaTyp) As Boolean
        Select Case aplikacia
            Case Base.eAplikaciaTyp.DataAgenda,
                 Base.eAplikaciaTyp.Ucto, Base.eAplikaciaTyp.EcoSun_Ucto,
                 Base.eAplikaciaTyp.Ekonomika
                Return True
        End Select
        Return False
    End Function


    Public Class ValidaciaUctovnyRok
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tUctovnyRok.Fields.Nazov.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.NastavDefaultChybu()
            Sprava = My.Resources.Účtovný_rok
            TypChyby = ErrorType.Information
        End Sub

        ''' <summary>
        ''' An empty name fails even on an unchanged record. The duplicate-name and shifted-year
        ''' checks run only when MaZmeny is true.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lrec As tUctovnyRok = BussinessObjekt
            If String.IsNullOrEmpty(lrec.Nazov) Then
                Sprava = My.Resources.Účtovný_rok_musí_byť_vyplnený
                TypChyby = ErrorType.Warning
                Return False
            End If
            If Not lrec.MaZmeny Then Return True
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tUctovnyRok.Fields.Nazov.PropertyName, Nothing, False, Nothing) Then
                Sprava = My.Resources.Účtovný_rok_s_týmto_označením_
                TypChyby = ErrorType.Critical
                Return False
            End If
            ' Only non-calendar ranges get here. For calendar ranges, the start and end rules
            ' compare a numeric name with the year.
            If Not JeKalendarnyRozsah(lrec) Then

                Dim aplikacia = BussinessObjekt.oAplikaciaData.SpolocneAppBase.Typ
                If aplikacia = Base.eAplikaciaTyp.PAM Then
                    Sprava = "PAM nepodporuje posunutý hospodársky rok."
                    TypChyby = ErrorType.Critical
                    Return False
                ElseIf PodporujePosunutyRok(aplikacia) AndAlso Not BussinessObjekt.oAplikaciaData.SpolocneAppData.PosunutyRok Then
                    Sprava = "Vytvorenie alebo úprava posunutého hospodárskeho roka nie je povolená. Zapnite podporu posunutého roka v parametroch."
                    TypChyby = ErrorType.Warning
                    Return False
                End If

                Dim cast As Integer
                ' A numeric name must match the start year or the end year. For 2024-07-01 to
                ' 2025-06-30, "2024" passes and "2023" fails, and a non-numeric name such as
                ' "24/25" is not checked.
                If Integer.TryParse(lrec.Nazov, cast) AndAlso cast <> lrec.Zaciatok.Year AndAlso cast <> lrec.Koniec.Year Then
                    Sprava = $"Rok z názvu nesedí s rokom začiatku ani konca - {lrec.Nazov} vs {lrec.Zaciatok.Year}/{lrec.Koniec.Year}"
                    TypChyby = ErrorType.Warning
                    Return False
                End If
            End If
            Sprava = My.Resources.Účtovný_rok_OK
            TypChyby = ErrorType.Information
            Return True
        End Function

    End Class

    Public Class ValidaciaUctovnyRokZaciatok
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Zaciatok"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.NastavDefaultChybu()
            Sprava = My.Resources.Začiatok_účtovného_roka
            TypChyby = ErrorType.Information
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lrec As tUctovnyRok = BussinessObjekt
            ' Runs before the MaZmeny check, so a start date that is not the first of a month is
            ' reported on unchanged records too.
            If Not lrec.Zaciatok.Day = 1 Then
                Sprava = My.Resources.Začiatok_účtovného_roka_musí_b
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            If Not lrec.MaZmeny Then Return True
            Dim uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
            If Not BussinessObjekt.ValidaciaDuplicityStlpca("Zaciatok", Nothing, False, Nothing) Then
                Sprava = My.Resources.Týmto_dátumom_už_začína_iný_úč
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Finds another year whose start or end lies within this record's range, leaving out
            ' the record itself by Oid. Example: 2024-07-01 to 2025-06-30 conflicts with a stored
            ' 2025-01-01 to 2025-12-31, because that start falls inside it.
            Dim konfliktnyurok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("(Zaciatok between (?,?) or Koniec between (?,?)) and Oid<>?", lrec.Zaciatok, lrec.Koniec, lrec.Zaciatok, lrec.Koniec, lrec.Oid))
            If konfliktnyurok IsNot Nothing Then
                Sprava = String.Format(My.Resources.Dátum_sa_prekrýva_so_záznamom_, konfliktnyurok.Nazov, konfliktnyurok.Zaciatok, konfliktnyurok.Koniec)
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Takes the latest end among other years that start earlier, read as the default Date
            ' when there is none. The start must be the next day: after a year ending 2023-12-31
            ' only 2024-01-01 passes, and the first year passes whatever its start.
            Dim koniecpredosleho As Date = uow.Evaluate(Of tUctovnyRok)(CriteriaOperator.Parse("Max(Koniec)"), CriteriaOperator.Parse("(Zaciatok <?) and Oid<>?", lrec.Zaciatok, lrec.Oid))
            If lrec.Zaciatok <> koniecpredosleho.AddDays(1) And koniecpredosleho <> Nothing Then
                Sprava = String.Format(My.Resources.Rok_nenadväzuje_na_predošlý_ro, koniecpredosleho)
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Integer.TryParse with Nothing as the output only tests that the name is a whole
            ' number before CInt converts it. A calendar year named "2023" that starts in 2024
            ' fails here.
            If tUctovnyRokValidator.JeKalendarnyRozsah(lrec) AndAlso lrec.Nazov.IsNotEmpty() AndAlso Integer.TryParse(lrec.Nazov, Nothing) AndAlso CInt(lrec.Nazov) <> lrec.Zaciatok.Year Then
                Sprava = $"Rok z názvu nesedí s rokom začiatku - {lrec.Nazov} vs {lrec.Zaciatok.Year}"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            Sprava = My.Resources.Začiatok_účtovného_roka_OK
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
            If rozsah() Then

            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaUctovnyRokKoniec
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Koniec"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.NastavDefaultChybu()
            Sprava = My.Resources.Koniec_účtovného_roka
            TypChyby = ErrorType.Information
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lrec As tUctovnyRok = BussinessObjekt
            ' These three range checks run before the MaZmeny check, so they also apply to
            ' unchanged records.
            If lrec.Zaciatok > lrec.Koniec Then
                Sprava = My.Resources.Koniec_účtovného_roka_musí_byť
                TypChyby = ErrorType.Warning
                Return False
            End If
            ' The end must be the last day of a month. For example, 2024-06-30 is followed by
            ' 2024-07-01 and passes, while 2024-06-29 fails.
            Dim nasledujuciden As Date = lrec.Koniec.AddDays(1)
            If Not nasledujuciden.Day = 1 Then
                Sprava = My.Resources.Koniec_účtovného_roka_musí_byť0
                TypChyby = ErrorType.Warning
                Return False
            End If
            ' Sets only a maximum length. From a start of 2024-01-01 the bound is 2025-01-01, so
            ' an end of 2024-12-31 passes and 2025-01-31 fails, and a six-month year passes.
            If lrec.Zaciatok.AddMonths(12) < lrec.Koniec Then
                Sprava = My.Resources.Účtovný_rok_môže_mať_maximálne
                TypChyby = ErrorType.Warning
                Return False
            End If
            If Not lrec.MaZmeny Then Return True
            Dim uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
            If Not BussinessObjekt.ValidaciaDuplicityStlpca("Koniec", Nothing, False, Nothing) Then
                Sprava = My.Resources.Týmto_dátumom_už_končí_iný_účt
                TypChyby = ErrorType.Critical
                Return False
            End If
            ' In a calendar range the start and end share one year, so this check agrees with the
            ' start rule's name check.
            If tUctovnyRokValidator.JeKalendarnyRozsah(lrec) AndAlso lrec.Nazov.IsNotEmpty() AndAlso Integer.TryParse(lrec.Nazov, Nothing) AndAlso CInt(lrec.Nazov) <> lrec.Koniec.Year Then
                Sprava = $"Rok z názvu nesedí s rokom konca - {lrec.Nazov} vs {lrec.Koniec.Year}"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            Sprava = My.Resources.Koniec_účtovného_roka_OK
            TypChyby = ErrorType.Information
            Return True
        End Function

    End Class

End Class
