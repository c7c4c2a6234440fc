' Checks task and activity records of type tUloha and fills the starting values of a new one. Init
' hands twelve nested rule objects to PridajPravidlo together with this validator, and NovyZaznam
' sets defaults on a fresh record before calling the base version. Most rules call
' NastavDefaultChybu first, so the message and severity left from a previous run are replaced;
' they then return False when their condition fails, leaving Sprava and TypChyby describing the
' problem. Outcomes often hinge on the record's Uloha, Dokoncene and Cmms flags and on settings
' flags such as Welnedor, AldeRix and Zaldera. The completion rule also writes JeProblem, lText
' and PrvaNedokocenaUloha back onto the record.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.tUlohaValidator
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class tUlohaValidator
    Inherits ValidatorBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Base initialization runs before the first rule is added; each rule is a fresh instance of
    ''' one of the nested classes below, given this validator as its second argument.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaZadanie, Me)
        PridajPravidlo(New ValidaciaDatumVytvorenia, Me)
        PridajPravidlo(New ValidaciaTermin, Me)
        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaZodpovedny, Me)
        PridajPravidlo(New ValidaciaUloha, Me)
        PridajPravidlo(New ValidaciaDokoncene, Me)
        PridajPravidlo(New ValidaciaPopisAktivity, Me)
        PridajPravidlo(New ValidaciaZariadenie, Me)
        PridajPravidlo(New ValidaciaPlanAktivita, Me)
        PridajPravidlo(New ValidaciaAktivita, Me)
        PridajPravidlo(New ValidaciaOrganizacia, Me)
    End Sub

    ''' <summary>
    ''' The current user first becomes both author and responsible person, then settings flags
    ''' adjust that choice. Priority, creation time and the task flag are set next, and the base
    ''' method's result is returned.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim luloha = DirectCast(BussinessObjekt, tUloha)
        luloha.Zadal = luloha.oAplikaciaData.AktualnyUzivatelFromUnit(luloha.Uow)
        luloha.Zodpovedny = luloha.oAplikaciaData.AktualnyUzivatelFromUnit(luloha.Uow)
        ' Under Welnedor the responsible person starts empty, so one must be chosen before saving.
        If luloha.AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
            luloha.Zodpovedny = Nothing
        End If
        ' Under Obvofen the task goes to the superior of the current user's group when that group
        ' has one; otherwise the current user stays responsible.
        If luloha.AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
            If luloha.Zodpovedny.Skupina.Nadriadeny IsNot Nothing Then
                luloha.Zodpovedny = luloha.Zodpovedny.Skupina.Nadriadeny
            End If
        End If
        luloha.Priorita = EnumPriorita.Normálna
        luloha.DatumVytvorenia = Date.Now
        luloha.Uloha = True
        ' Under Pelnerel new tasks are also marked for the calendar, and StavSchodzky starts at 3.
        If BussinessObjekt.oAplikaciaData.SpolocneAppData.Pelnerel Then
            luloha.Kalendar = True
            luloha.StavSchodzky = 3
        End If

        ' If the current user's settings name a default activity type, it becomes the planned
        ' activity, loaded by key in the record's own unit of work. With no user or no default the
        ' step is skipped. Any exception in the lookup is caught and leaves PlanAktivita as it
        ' was.
        Try
            If luloha.AplikaciaDataEcoSun.Nastavenia.Uzivatel?.CrmDefaultAktivita IsNot Nothing Then luloha.PlanAktivita = luloha.Uow.GetObjectByOid(Of tTypAktivity)(luloha.AplikaciaDataEcoSun.Nastavenia.Uzivatel.CrmDefaultAktivita)
        Catch ex As Exception
        End Try

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Requires the record to be a task or to be finished. With Uloha = False and Dokoncene = False
    ''' the save stops with a critical error; the other three combinations pass.
    ''' </summary>
    Public Class ValidaciaUloha
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.Uloha.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Úloha_alebo_aktivita_musí_byť_
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If Not luloha.Uloha And Not luloha.Dokoncene Then
                TypChyby = ErrorType.Critical
                Return False
            End If
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Runs the same task-or-finished check as ValidaciaUloha, but only while the record is being
    ''' edited. It then checks the task hierarchy: a finished task must not have unfinished
    ''' subtasks, and an unfinished task must not sit under a finished parent.
    ''' </summary>
    Public Class ValidaciaDokoncene
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.Dokoncene.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Úloha_alebo_aktivita_musí_byť_
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            ' Outside edit mode the rule passes without touching JeProblem or lText.
            If Not luloha.EditMod Then Return True
            If Not luloha.Uloha And Not luloha.Dokoncene Then
                TypChyby = ErrorType.Critical
                Return False
            End If
            TypChyby = ErrorType.None
            ' Reset before the checks because OverDokoncenieUlohy returns early under AldeRix
            ' without touching these fields, and stale values would otherwise fail the save.
            luloha.JeProblem = False
            luloha.lText = String.Empty


            ' The subtask check runs first, and the parent check runs only when that finds
            ' nothing. Example: a finished task with one open subtask gets JeProblem = True and
            ' lText naming that subtask, and its parent is never examined.
            If Not OverDokoncenieUlohy(luloha, luloha, True) Then
                OverDokoncenieUlohy(luloha, luloha, False)
            End If
            ' Both checks report through the record's JeProblem and lText rather than through
            ' their return value, so the message shown is the one built by whichever check ran
            ' last.
            If luloha.JeProblem Then
                Sprava = luloha.lText
                TypChyby = ErrorType.Critical
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Loads every tUloha whose NadUloha is the given task through the supplied unit of work.
        ''' It returns False at the first unfinished one, after storing it in PrvaNedokocenaUloha,
        ''' and returns True when there are no children or all are finished. No sort is given, so
        ''' which open subtask gets reported is not fixed.
        ''' </summary>
        Private Function NajdiNedokoncenePodriadeneUlohy(luloha As tUloha, lEditUnitOfWork As UnitOfWorkSun) As Boolean
            Dim lRetval As Boolean = True
            Dim lCrit As CriteriaOperator
            lCrit = CriteriaOperator.Parse("NadUloha = ?", luloha.Oid)
            Dim lPodUlohaColl = New XPCollectionSun(lEditUnitOfWork, GetType(tUloha), lCrit, New SortProperty() {})
            If lPodUlohaColl IsNot Nothing Then
                For Each lPodUloha As tUloha In lPodUlohaColl
                    If Not lPodUloha.Dokoncene Then
                        luloha.PrvaNedokocenaUloha = lPodUloha
                        Return False
                    End If
                Next
            End If
            Return lRetval
        End Function

        ''' <summary>
        ''' Each call checks one direction: Podulohy = True looks for open subtasks of a finished
        ''' task, and False looks for a finished parent of an unfinished task. Apart from the
        ''' AldeRix exit, it writes JeProblem and lText on BussinessObjekt and returns whether a
        ''' problem was found. Validacia passes the same record as both arguments.
        ''' </summary>
        Private Function OverDokoncenieUlohy(BussinessObjekt As tUloha, luloha As tUloha, Podulohy As Boolean) As Boolean
            ' Under AldeRix the task hierarchy is not checked. Returning True here skips the
            ' parent check in Validacia, and JeProblem stays False, so the save passes.
            If BussinessObjekt.AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then Return True

            Dim lText As String = String.Empty
            Dim lJeProblem = False
            ' Cleared first, so a task found by an earlier run does not linger on the record.
            BussinessObjekt.PrvaNedokocenaUloha = Nothing
            ' The subtask lookup reads through a new UnitOfWorkEcoSun built from the application
            ' data, not through the record's own session.
            Dim lEditUnitOfWork As UnitOfWorkSun = New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

            If Podulohy Then
                If luloha.Dokoncene Then
                    lJeProblem = Not NajdiNedokoncenePodriadeneUlohy(luloha, lEditUnitOfWork)
                    ' The message is the resource text followed by the LogString of the open
                    ' subtask that the search stored.
                    If lJeProblem Then lText = My.Resources.Nedokončená_podúloha & BussinessObjekt.PrvaNedokocenaUloha.LogString
                End If
            Else
                If luloha.NadUloha IsNot Nothing Then
                    ' Example: a parent with Dokoncene = True over this task with Dokoncene =
                    ' False is a problem, and the text names the parent. A finished task under a
                    ' finished parent passes.
                    If luloha.NadUloha.Dokoncene And Not luloha.Dokoncene Then
                        lText = My.Resources.Dokončená_nadúloha & luloha.NadUloha.LogString

                        luloha.PrvaNedokocenaUloha = luloha.NadUloha
                        lJeProblem = True
                    End If
                End If
            End If
            BussinessObjekt.JeProblem = lJeProblem
            BussinessObjekt.lText = lText

            Return lJeProblem
        End Function

    End Class

    ''' <summary>
    ''' Asks for a task description. An empty Zadanie on a task fails as a warning, or as critical
    ''' with a stricter message when the record is Cmms with planned maintenance. Records with Uloha
    ''' = False pass even when Zadanie is empty.
    ''' </summary>
    Public Class ValidaciaZadanie
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.Zadanie.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Popis_zadania_by_nemal_byť_prá
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            ' Severity is raised before the emptiness test, so it only matters if that test fails;
            ' on success TypChyby is reset to None.
            If luloha.Cmms AndAlso luloha.TypUdrzby = eTypUdrzby.Plánovaná Then
                Sprava = My.Resources.Popis_nesmie_byť_prázdny
                TypChyby = ErrorType.Critical
            End If
            If String.IsNullOrEmpty(luloha.Zadanie) And luloha.Uloha Then Return False
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' A finished record without PopisAktivity fails with a warning; unfinished records pass with
    ''' any description.
    ''' </summary>
    Public Class ValidaciaPopisAktivity
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.PopisAktivity.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Popis_aktivity_by_mal_byť_vypl
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If String.IsNullOrEmpty(luloha.PopisAktivity) And luloha.Dokoncene Then Return False
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Fails with a warning when DatumVytvorenia holds the default Date value, because Nothing
    ''' converts to midnight, 1 January of year 1. NovyZaznam normally fills it with the current
    ''' time.
    ''' </summary>
    Public Class ValidaciaDatumVytvorenia
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.DatumVytvorenia.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dátum_vytvorenia_by_nemal_byť_
            TypChyby = ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Skips default values while the object is loading from storage; otherwise it defers to
        ''' the base implementation.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.IsLoading Then Exit Sub
            If BussinessObjekt.NovyZaznam Then
            End If
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If luloha.DatumVytvorenia = CDate(Nothing) Then Return False
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaTermin
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = tUloha.Fields.Termin.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Termín_by_nemal_byť_prázdny
            TypChyby = ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Sets the default deadline for new records only, and never while loading.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.IsLoading Then Exit Sub
            If BussinessObjekt.NovyZaznam Then
                ' New records get a deadline one day ahead with the time kept: created at 10:00,
                ' due 10:00 the next day. Under Welnedor the deadline is left empty and must be
                ' entered.
                If Not BussinessObjekt.oAplikaciaData.SpolocneAppData.Welnedor Then DirectCast(BussinessObjekt, tUloha).Termin = Date.Now.AddDays(1)
                ' Under ObneDorDat, when the current user's Funkcia is "H", this overwrites the
                ' deadline with the current time. The planned activity becomes the type whose
                ' lowercased Nazov equals "hotline". If no such type exists, FindObject returns
                ' Nothing and PlanAktivita is cleared.
                If BussinessObjekt.oAplikaciaData.SpolocneAppData.ObneDorDat AndAlso BussinessObjekt.oAplikaciaData.AktualnyUzivatel.Funkcia = "H" Then
                    DirectCast(BussinessObjekt, tUloha).Termin = Date.Now
                    DirectCast(BussinessObjekt, tUloha).PlanAktivita = BussinessObjekt.Session.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("lower(Nazov)=?", "hotline"))
                End If
            End If
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
        End Sub

        ''' <summary>
        ''' An empty Termin fails only for tasks. It is a warning normally, and critical with its
        ''' own message under Welnedor, where no default deadline is set.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If BussinessObjekt.oAplikaciaData.SpolocneAppData.Welnedor Then
                TypChyby = ErrorType.Critical
                Sprava = My.Resources.Pro_tUlohaValidator_TerminMusiBytZadany
            End If
            If luloha.Termin = CDate(Nothing) And luloha.Uloha Then Return False
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Datum is checked only on finished Cmms records, where the default date is raised to a
    ''' critical error; all other records pass.
    ''' </summary>
    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dátum_začiatku_by_nemal_byť_pr
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If luloha.Datum = CDate(Nothing) And luloha.Cmms And luloha.Dokoncene Then
                TypChyby = ErrorType.Critical
                Return False
            End If
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaZodpovedny
        Inherits ValidacnePravidlo

        Sub New()
            ' A trailing "!" is appended to the field name, as with the Zariadenie, PlanAktivita
            ' and Aktivita rules, so this PropertyName differs from the plain field name.
            PropertyName = tUloha.Fields.Zodpovedny.PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Meno_zodpovednej_osoby_by_nema
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            ' A missing responsible person fails only for tasks. It is a warning, raised to
            ' critical under Welnedor, where NovyZaznam leaves the field empty.
            If luloha.Zodpovedny Is Nothing And luloha.Uloha Then
                If luloha.AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                    Sprava = My.Resources.Pro_tUlohaValidator_ZodpovednyMusiBytZadany
                    TypChyby = ErrorType.Critical
                End If
                Return False
            End If

            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Cmms records must name a Zariadenie; non-Cmms records pass regardless.
    ''' </summary>
    Public Class ValidaciaZariadenie
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Zariadenie!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Zariadenie_musí_byť_vybrané
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If luloha.Cmms AndAlso luloha.Zariadenie Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Cmms records whose TypUdrzby is 0 must have a planned activity; any other maintenance type,
    ''' or a non-Cmms record, passes.
    ''' </summary>
    Public Class ValidaciaPlanAktivita
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "PlanAktivita!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Druh_údržby_musí_byť_vybraný
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If luloha.Cmms AndAlso luloha.TypUdrzby = 0 AndAlso luloha.PlanAktivita Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Reads AldeRix through SpolocneAppDataEcoSun, while the completion rule reads it through
    ''' SpolocneAppData; outside AldeRix, Aktivita is never checked.
    ''' </summary>
    Public Class ValidaciaAktivita
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Aktivita!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tUlohaValidator_AktivitaMusiBytZadana
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            ' AldeRix, which turns off the subtask and parent checks, makes Aktivita mandatory
            ' instead.
            If luloha.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AldeRix Then
                If luloha.Aktivita Is Nothing Then Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Has no NastavDefaultChybu override, so it sets its message and severity only on failure.
    ''' Kalendar is the flag that NovyZaznam turns on under Pelnerel.
    ''' </summary>
    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Organizacia"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim luloha = DirectCast(BussinessObjekt, tUloha)
            If luloha.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zaldera Then
                ' Under Zaldera, calendar entries must name an organisation.
                If luloha.Kalendar AndAlso luloha.Organizacia Is Nothing Then
                    Sprava = My.Resources.Pro_tUlohaValidator_OrganizaciaMusiBytVyplnena
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If
            Return True
        End Function
    End Class
End Class
