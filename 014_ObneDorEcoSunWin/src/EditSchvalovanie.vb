' A dialog for approval workflows: it requests, moves, approves or rejects approval of a case
' (tPripad) or of a task (tUloha) given as ParentObject. The caller supplies a unit of work, the
' calling grid panel and an EnumStavSchvalovania. That state drives the Load checks, the field
' validation and which branch the OK button takes. OK usually creates a new approval task, either
' from the form fields or from the next template task, sends a notification mail, commits the unit
' of work, closes the form and refreshes the panel. Shared and public helpers build their own
' units of work to send daily or monthly summary mails and a yearly spreadsheet summary. Option
' Compare Text makes string comparisons with = case-insensitive, so sumarTyp "den" also matches
' "DEN".
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Spreadsheet
Imports System.IO

Public Class EditSchvalovanie
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Unit of work in which every task, task state and activity type made here is created and
    ''' committed; the lookups bound in InitProperties read from it too, so it must be set before
    ''' InitProperties runs.
    ''' </summary>
    Private UowSchvalovanie As UnitOfWorkEcoSun
    Private VolanyPanel As uPanelGrid
    Private EditObject As XPObjectObneDor
    ''' <summary>
    ''' Either a tPripad or a tUloha; methods branch on its exact runtime type, and
    ''' VytvorNasledujucuSchvalovaciuUlohuZoSablony returns Nothing unless it is a tUloha.
    ''' </summary>
    Private ParentObject As XPObjectObneDor

    ''' <summary>
    ''' Selects the validation rules, the checks in Load, the branch taken in the OK handler and the
    ''' Zadanie text of a created task.
    ''' </summary>
    Private StavSchvalovania As EnumStavSchvalovania
    ''' <summary>
    ''' Set once a task has been created, or marked as handled in bulk mode, so a repeated OK click
    ''' does not create a second task.
    ''' </summary>
    Private jeVytvorenaSchvalovaciaUloha As Boolean = False

    ''' <summary>
    ''' Passed on to PosliMailPriSchvalovani: when True, mail goes out through the background path
    ''' and the user's notification setting is not consulted.
    ''' </summary>
    Public spustenieNaPozadi As Boolean = False
    ''' <summary>
    ''' In bulk mode Load skips the order and SG checks, and the request states only mark the task
    ''' as handled without creating it.
    ''' </summary>
    Public hromadneSchvalovanie As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both data constructors store the unit of work before InitProperties, which binds lookups
    ''' against it; this one also passes AplikaciaWin to the base form.
    ''' </summary>
    Public Sub New(lUow As UnitOfWorkEcoSun, lAplikaciaWin As AplikaciaWin, lParentObject As XPObjectObneDor, lVolanyPanel As uPanelGrid, lStavSchvalovania As EnumStavSchvalovania)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        UowSchvalovanie = lUow
        ParentObject = lParentObject
        VolanyPanel = lVolanyPanel
        StavSchvalovania = lStavSchvalovania
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Without AplikaciaWin, AplikaciaData is taken from the unit of work, since Load later casts
    ''' it to AplikaciaDataEcosun.
    ''' </summary>
    Public Sub New(lUow As UnitOfWorkEcoSun, lParentObject As XPObjectObneDor, lVolanyPanel As uPanelGrid, lStavSchvalovania As EnumStavSchvalovania)
        InitializeComponent()
        UowSchvalovanie = lUow
        AplikaciaData = UowSchvalovanie.AplikaciaData
        ParentObject = lParentObject
        VolanyPanel = lVolanyPanel
        StavSchvalovania = lStavSchvalovania
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The approver lookup lists the users returned by XpColPlatniUzivatelia and shows login
        ' and surname; its EditValue becomes the task's Zodpovedny.
        Dim lXpoCollection As XPCollectionSun = DataSpolFun.XpColPlatniUzivatelia(UowSchvalovanie, Nothing)
        SpolFun.BindXpoLookup(BLookUpEditSchvalovatel, tUzivatel.Fields.LoginMeno.PropertyName, lXpoCollection, "Schvalovatel", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName}, Nothing, 0)

        ' The type lookup lists all tTypAktivity of the unit of work; VytvorSchvalovaciuUlohu
        ' casts its EditValue to tTypAktivity.
        SpolFun.BindXpoLookup(BLookUpEditXnoTyp, tTypAktivity.Fields.Nazov.PropertyName, New XPCollectionSun(UowSchvalovanie, GetType(tTypAktivity)), tUloha.Fields.PlanAktivita.PropertyName & "!", {tTypAktivity.Fields.Nazov.PropertyName, "ObrazokAktivity"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Only visible fields are checked; the first failing rule shows a warning and returns False,
    ''' so the OK handler does nothing further.
    ''' </summary>
    Private Function ValidaciaPoli() As Boolean
        Dim lhlaska As Boolean = True

        If BLookUpEditSchvalovatel.Visible Then
            If Not DataSpolFun.MaHodnotu(BLookUpEditSchvalovatel.EditValue) Then
                Info.Vystraha(My.Resources.Pro_EditSchvalovanie_MusiBytVyplnenePoleSchvalovatel)
                Return False
            End If
        End If

        If BDateEditTerminDo.Visible Then
            ' Date.MinValue stands for an empty date editor here, matching the default that Load
            ' replaces with tomorrow.
            If BDateEditTerminDo.EditValue = Date.MinValue Then
                Info.Vystraha(My.Resources.Pro_EditSchvalovanie_MusiBytVyplnenePoleTerminDo)
                Return False
            End If
            ' The cutoff is one day before the current moment. At 10:00 on the 15th the cutoff is
            ' 10:00 on the 14th, so a date of the 14th at midnight is rejected and the 15th
            ' passes.
            If BDateEditTerminDo.EditValue < Now.AddDays(-1) Then
                Info.Vystraha(My.Resources.Pro_EditSchvalovanie_TerminDoMusiBytVacsiAleboRovnyAkoDnesnyDatum)
                Return False
            End If
        End If
        ' A rejection must carry its reason in the text field; other states accept an empty text.
        If Me.StavSchvalovania = EnumStavSchvalovania.Odmietnuté Then
            If Not DataSpolFun.MaHodnotu(BMemoEditText.EditValue) Then
                Info.Vystraha(My.Resources.Pro_EditSchvalovanie_MusiteDoPolickaTextZadatDovodOdmietnutia)
                Return False
            End If
        End If
        Return lhlaska
    End Function
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

        If Not ValidaciaPoli() Then Exit Sub

        ' DialogResult is set before branching, so the bulk path, which leaves the form open,
        ' still reports OK to its caller.
        Me.DialogResult = DialogResult.OK

        ' Approval and rejection create no task from the form. Only an approval with the CC flag
        ' set spawns the next template task; a rejection just closes.
        If StavSchvalovania = EnumStavSchvalovania.Schválené Or StavSchvalovania = EnumStavSchvalovania.Odmietnuté Then
            If StavSchvalovania = EnumStavSchvalovania.Schválené Then
                If CType(ParentObject.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC Then
                    If Not Me.jeVytvorenaSchvalovaciaUloha Then
                        VytvorNasledujucuSchvalovaciuUlohuZoSablony()
                        Me.jeVytvorenaSchvalovaciaUloha = True
                    End If
                End If
            End If
            ' The form is closed before the calling panel's grid is refreshed, so the refresh
            ' shows what was committed.
            Me.Close()
            VolanyPanel.RefreshGrid()
        Else

            ' Request, forward and move states create a subtask linked to the parent through
            ' NadUloha. In bulk mode no task is created, and the form stays open without a grid
            ' refresh.
            If StavSchvalovania = EnumStavSchvalovania.Vyžiadané_schválenie Or StavSchvalovania = EnumStavSchvalovania.Schválené_a_posunuté Or StavSchvalovania = EnumStavSchvalovania.Presunuté Then
                If Not Me.jeVytvorenaSchvalovaciaUloha Then
                    If Not hromadneSchvalovanie Then
                        VytvorSchvalovaciuUlohu(True)
                        Me.jeVytvorenaSchvalovaciaUloha = True
                    Else
                        Me.jeVytvorenaSchvalovaciaUloha = True
                        Exit Sub
                    End If


                End If
                Me.Close()
                VolanyPanel.RefreshGrid()
            Else
                ' Every remaining state, such as Na_schválenie, creates a top-level task without
                ' NadUloha.
                If Not Me.jeVytvorenaSchvalovaciaUloha Then
                    VytvorSchvalovaciuUlohu(False)
                    Me.jeVytvorenaSchvalovaciaUloha = True
                End If
                Me.Close()
                VolanyPanel.RefreshGrid()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds and sends a notification for a new task without committing; callers commit
    ''' afterwards. In the foreground it sends only when the current user enabled
    ''' CrmUlohyInfoEmailNova, while background runs always send. uloha.Zodpovedny is dereferenced
    ''' without a check, so it must be set.
    ''' </summary>
    Public Shared Sub PosliMailPriSchvalovani(lUow As UnitOfWorkEcoSun, uloha As tUloha, lSpustenieNaPozadi As Boolean)
        Dim lAplikaciaData As AplikaciaData = lUow.AplikaciaData
        If Not lSpustenieNaPozadi Then
            If Not CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmUlohyInfoEmailNova Then Return
        End If
        Dim nazovOrganizacie As String
        If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Organizacia IsNot Nothing Then
            nazovOrganizacie = " - " & uloha.Pripad.Organizacia.Nazov
        Else
            nazovOrganizacie = String.Empty
        End If

        ' MailyMerge.Jeden works on a collection, so the single task is wrapped in one.
        Dim colUloha As XPCollectionSun = New XPCollectionSun(lUow, GetType(tUloha), False)
        colUloha.Add(uloha)

        Dim predmet As String
        Dim telo As String
        ' Approval cases get an approval subject and template, using the case number under CC and
        ' the case description otherwise; any other task gets the generic new-task subject and
        ' template.
        If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
            If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC Then
                predmet = String.Format(My.Resources.Pro_EditSchvalovanie_PoziadavkaNaSchvalenieDokladuC01, uloha.Pripad.Cislo, nazovOrganizacie)
                telo = MailyMerge.Jeden(lAplikaciaData, colUloha, "MailyMerge_PoziadavkaNaSchvalenieCC.rtf", False, False)
            Else
                predmet = String.Format(My.Resources.Pro_EditSchvalovanie_PoziadavkaNaSchvalenie01, uloha.Pripad.Popis, nazovOrganizacie)
                telo = MailyMerge.Jeden(lAplikaciaData, colUloha, "MailyMerge_PoziadavkaNaSchvalenie.rtf", False, False)
            End If
        Else
            predmet = MLString.ml_string(2248, "Nová úloha z CRM: ") & uloha.Zadanie & nazovOrganizacie
            telo = MailyMerge.Jeden(lAplikaciaData, colUloha, "MailyMerge_NovaUloha.rtf", False, False)
        End If
        Dim lFileInfo As System.IO.FileInfo = Nothing
        ' The attachment is built only when SG is off; with SG on, the attachment array holds
        ' Nothing.
        If Not CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG Then lFileInfo = DataSpolFun.UrobSosSubor(uloha)

        If lSpustenieNaPozadi Then
            ' The mail module is started before a background send; the foreground path calls Posli
            ' directly.
            MailyEcoSun.Start(lAplikaciaData)
        End If
        ' Tasks whose responsible user has no mail address are silently skipped.
        If Not String.IsNullOrEmpty(uloha.Zodpovedny.Mail) Then
            If lSpustenieNaPozadi Then
                MailyEcoSun.PosliNaPozadi(uloha.Zodpovedny.Mail, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.PlainBezKoncovychZnakov, eMailySposobOdoslania.RovnoVlaknoBezVybzvaniaDlgZosobSpravou, {lFileInfo})
            Else
                MailyEcoSun.Posli(uloha.Zodpovedny.Mail, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.PlainBezKoncovychZnakov, eMailySposobOdoslania.RovnoVlaknoBezVybzvaniaDlgZosobSpravou, {lFileInfo})
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates the next approval task from the case's template. Template tasks are walked in
    ''' ascending Poradie, and the first one above the current task's template order is taken. With
    ''' orders 1, 2, 3 and the current task at 2, it picks 3. If the current task has no template
    ''' task or is last, nothing is created and Nothing is returned.
    ''' </summary>
    Private Function VytvorNasledujucuSchvalovaciuUlohuZoSablony() As tUloha
        Dim uloha As tUloha
        Dim ulohaSablona As tPredpisUloha = Nothing
        Dim nasUlohaNaVytvorenie As tUloha = Nothing
        Dim pripad As tPripad
        Dim nasledujuNevytvorena As Boolean = False

        If ParentObject.GetType Is GetType(tUloha) Then
            uloha = CType(ParentObject, tUloha)
            pripad = uloha.Pripad
        Else
            Return Nothing
        End If

        If pripad.PredpisPripad Is Nothing Then Return Nothing

        If pripad.PredpisPripad.Ulohy Is Nothing Then Return Nothing

        ' Sorting is required so that the first order greater than the current one is the
        ' immediate next step, not any later one.
        Dim sortOrder As New SortProperty("Poradie", SortingDirection.Ascending)
        pripad.PredpisPripad.Ulohy.Sorting = New SortingCollection(sortOrder)

        For Each tmpUloha As tPredpisUloha In pripad.PredpisPripad.Ulohy

            If uloha.PredpisUloha IsNot Nothing Then
                If tmpUloha.Poradie > uloha.PredpisUloha.Poradie Then
                    nasledujuNevytvorena = True
                    ulohaSablona = tmpUloha
                    Exit For
                End If
            End If
        Next

        If nasledujuNevytvorena = True AndAlso ulohaSablona IsNot Nothing Then
            nasUlohaNaVytvorenie = New tUloha(UowSchvalovanie)
            nasUlohaNaVytvorenie.Zadanie = ulohaSablona.Zadanie
            nasUlohaNaVytvorenie.PopisUlohy = ulohaSablona.PopisUlohy

            ' The case's responsible person is recorded as assigner, and the template's
            ' responsible person becomes the new approver.
            nasUlohaNaVytvorenie.Zadal = pripad.Zodpovedny

            nasUlohaNaVytvorenie.Zodpovedny = ulohaSablona.Zodpovedny
            nasUlohaNaVytvorenie.PredpisUloha = ulohaSablona

            ' The case tracks whoever must approve next; this change is committed with the new
            ' task.
            pripad.AktualnySchvalovatel = nasUlohaNaVytvorenie.Zodpovedny

            nasUlohaNaVytvorenie.Termin = Today.AddDays(1)

            If pripad.Stav IsNot Nothing Then
                ' The task state is matched by the case's state name; a missing one is created in
                ' the same unit of work and saved by the commit below.
                Dim lStav As tStavUlohy = UowSchvalovanie.FindObject(Of tStavUlohy)(CriteriaOperator.Parse("Stav=?", pripad.Stav.Stav))
                If lStav Is Nothing Then
                    lStav = New tStavUlohy(UowSchvalovanie)
                    lStav.Stav = pripad.Stav.Stav
                End If
                nasUlohaNaVytvorenie.Stav = lStav
            End If

            nasUlohaNaVytvorenie.PlanAktivita = ulohaSablona.PlanAktivita
            nasUlohaNaVytvorenie.Pripad = pripad
            nasUlohaNaVytvorenie.Prevadzka = pripad.Prevadzka
            nasUlohaNaVytvorenie.Organizacia = pripad.Organizacia
            nasUlohaNaVytvorenie.Kalendar = False

            ' The mail is built from the uncommitted task, then the commit persists the task, any
            ' new state and the case change together.
            EditSchvalovanie.PosliMailPriSchvalovani(UowSchvalovanie, nasUlohaNaVytvorenie, Me.spustenieNaPozadi)
            UowSchvalovanie.CommitChanges()
        End If

        Return nasUlohaNaVytvorenie
    End Function

    ''' <summary>
    ''' Creates an approval task from the form fields for the parent case, or for the case of the
    ''' parent task. Empty fields fall back to defaults: order 0, the case's responsible person as
    ''' approver, a deadline of tomorrow, and the "Schvaľovanie" activity type. The current user is
    ''' recorded as assigner. The mail is sent before the commit.
    ''' </summary>
    Public Function VytvorSchvalovaciuUlohu(jePoduloha As Boolean) As tUloha
        Dim pripad As tPripad
        Dim uloha As tUloha = Nothing

        If ParentObject.GetType Is GetType(tPripad) Then
            pripad = CType(ParentObject, tPripad)
        Else
            pripad = CType(ParentObject, tUloha).Pripad
        End If


        uloha = New tUloha(UowSchvalovanie)
        Dim lZadanie As String
        ' Forwarded, requested and moved approvals get their own task titles; every other state
        ' gets the generic request title.
        Select Case StavSchvalovania
            Case EnumStavSchvalovania.Schválené_a_posunuté
                lZadanie = My.Resources.Pro_Schvalovanie_PosunutaPoziadavkaNaSchvalenie
            Case EnumStavSchvalovania.Vyžiadané_schválenie
                lZadanie = My.Resources.Pro_Schvalovanie_VyziadaneSchvalenie
            Case EnumStavSchvalovania.Presunuté
                lZadanie = My.Resources.Pro_Schvalovanie_PresunutaPoziadavkaNaSchvalenie
            Case Else
                lZadanie = My.Resources.Pro_Schvalovanie_PoziadavkaNaSchvalenie
        End Select
        uloha.Zadanie = lZadanie
        If DataSpolFun.MaHodnotu(BSpinEditPoradie.EditValue) Then
            uloha.SchvalovaniePoradie = BSpinEditPoradie.EditValue
        Else
            uloha.SchvalovaniePoradie = 0
        End If
        uloha.PopisUlohy = BMemoEditText.EditValue
        uloha.Zadal = ParentObject.oAplikaciaData.AktualnyUzivatelFromUnit(UowSchvalovanie)

        If DataSpolFun.MaHodnotu(BLookUpEditSchvalovatel.EditValue) Then
            uloha.Zodpovedny = BLookUpEditSchvalovatel.EditValue
        Else
            uloha.Zodpovedny = pripad.Zodpovedny
        End If
        ' The chosen approver is also stored on the case as its current approver.
        pripad.AktualnySchvalovatel = uloha.Zodpovedny

        If DataSpolFun.MaHodnotu(BDateEditTerminDo.EditValue) Then
            uloha.Termin = BDateEditTerminDo.EditValue
        Else
            uloha.Termin = Today.AddDays(1)
        End If

        If pripad.Stav IsNot Nothing Then
            Dim lStav As tStavUlohy = UowSchvalovanie.FindObject(Of tStavUlohy)(CriteriaOperator.Parse("Stav=?", pripad.Stav.Stav))
            If lStav Is Nothing Then
                lStav = New tStavUlohy(UowSchvalovanie)
                lStav.Stav = pripad.Stav.Stav
            End If
            uloha.Stav = lStav
        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXnoTyp.EditValue) Then
            uloha.PlanAktivita = CType(BLookUpEditXnoTyp.EditValue, tTypAktivity)
        Else
            ' When no type was picked, the activity type is looked up by name and created with a
            ' description if it does not exist yet.
            Dim lTypAktivity As tTypAktivity = UowSchvalovanie.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", "Schvaľovanie"))

            If lTypAktivity Is Nothing Then
                lTypAktivity = New tTypAktivity(UowSchvalovanie)
                lTypAktivity.Nazov = "Schvaľovanie"
                lTypAktivity.PopisUloha = My.Resources.Pro_Schvalovanie_SchvalovanieZaznamov
            End If
            uloha.PlanAktivita = lTypAktivity
        End If


        uloha.Pripad = pripad
        uloha.Prevadzka = pripad.Prevadzka
        uloha.Organizacia = pripad.Organizacia
        uloha.Kalendar = False
        ' Only a subtask is linked to the parent object as its parent task.
        If jePoduloha Then
            uloha.NadUloha = ParentObject
        End If


        EditSchvalovanie.PosliMailPriSchvalovani(UowSchvalovanie, uloha, Me.spustenieNaPozadi)

        UowSchvalovanie.CommitChanges()

        Return uloha
    End Function

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub EditSchvalovanie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Function KontrolyPredSchvalenim() As Boolean
        Dim err As Boolean = True

        Return err
    End Function

    ''' <summary>
    ''' Blocks out-of-order approval. Over the case's unfinished tasks (Dokoncene null or 0) it
    ''' takes the minimum SchvalovaniePoradie; if that is below this task's order, a message is
    ''' shown and False is returned. With unfinished orders 1 and 2, approving the order-2 task is
    ''' refused. A case as parent always passes.
    ''' </summary>
    Private Function KontrolaPoradiaPredSchvalenim() As Boolean
        Dim pripad As tPripad
        Dim nazovDokyPreDaneuPoradieSchvalovania As String = String.Empty
        Dim lOk As Boolean = True

        If ParentObject.GetType Is GetType(tPripad) Then
            Return True
        Else
            pripad = CType(ParentObject, tUloha).Pripad
        End If

        ' CInt turns a Nothing result from Evaluate into 0.
        Dim minPoradie As Decimal = CInt(UowSchvalovanie.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Min(SchvalovaniePoradie)", {}), CriteriaOperator.Parse("Pripad = ? And (Dokoncene IS NULL Or Dokoncene = 0)", pripad)))

        If minPoradie < CType(ParentObject, tUloha).SchvalovaniePoradie Then
            nazovDokyPreDaneuPoradieSchvalovania = My.Resources.Pro_EditSchvalovanie_ExistujeNeschvalenaSchvalovaciaUlohaSNizsimPoradimAkoPraveSchvalovana
            MsgBox(String.Format(My.Resources.Pro_EditSchvalovanie_01JePotrebneNajskorSchvalitUlohuSNizsimPoradim, nazovDokyPreDaneuPoradieSchvalovania, vbNewLine), MsgBoxStyle.OkOnly, My.Resources.Pro_EditSchvalovanie_NespravnePoradieSchvalovania)
            lOk = False
        End If

        Return lOk
    End Function

    ''' <summary>
    ''' Hides the type field by default. Outside bulk mode it runs the SG pre-check for approval
    ''' states and the order check for approve, forward and reject. For Na_schválenie it preselects
    ''' the case's responsible person as approver and shows the type field under CC. An empty
    ''' deadline defaults to tomorrow.
    ''' </summary>
    Private Sub EditSchvalovanie_Load(sender As Object, e As EventArgs) Handles Me.Load
        LayoutControlItemTyp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG AndAlso Not Me.hromadneSchvalovanie Then
            If StavSchvalovania <> EnumStavSchvalovania.Vyžiadané_schválenie AndAlso StavSchvalovania <> EnumStavSchvalovania.Presunuté AndAlso StavSchvalovania <> EnumStavSchvalovania.Odmietnuté Then
                If Not KontrolyPredSchvalenim() Then
                    ' Close followed by Exit Sub keeps the remaining setup from running on a form
                    ' that is being closed.
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If

        If Not Me.hromadneSchvalovanie Then
            If StavSchvalovania = EnumStavSchvalovania.Schválené Or StavSchvalovania = EnumStavSchvalovania.Schválené_a_posunuté Or StavSchvalovania = EnumStavSchvalovania.Odmietnuté Then
                If Not KontrolaPoradiaPredSchvalenim() Then
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If

        If Me.StavSchvalovania = EnumStavSchvalovania.Na_schválenie Then
            Dim pripad As tPripad
            If ParentObject.GetType Is GetType(tPripad) Then
                pripad = CType(ParentObject, tPripad)
            Else
                pripad = CType(ParentObject, tUloha).Pripad
            End If
            BLookUpEditSchvalovatel.EditValue = pripad.Zodpovedny
            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC Then
                LayoutControlItemTyp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If
        End If
        ' Presetting tomorrow means ValidaciaPoli's empty-date check only fires if the user clears
        ' the field.
        If BDateEditTerminDo.EditValue = Date.MinValue Then
            BDateEditTerminDo.EditValue = Today.AddDays(1)
        End If

    End Sub

    ''' <summary>
    ''' Sends a summary mail from its own unit of work to recipients fixed in the code, with no
    ''' attachment because lFileInfo stays Nothing. "DEN" selects unfinished tasks due today; any
    ''' other value selects finished tasks due in the current month.
    ''' </summary>
    Public Sub PosliSumarnyMail(lAplikaciaData As AplikaciaDataEcosun, sumarTyp As String, lSpustenieNaPozadi As Boolean)

        Dim lUow As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim col As New XPCollectionSun()

        Dim predmetMailu As String
        Dim upozornenieMailuPre = "schvalovanie@firma.example"
        Dim kopiaMailuPre = "kopia@firma.example"
        Dim teloMailu As String
        Dim planDatumOd As Date
        Dim planDatumDo As Date

        Dim lFileInfo As System.IO.FileInfo = Nothing

        'od zaciatku mesiaca do konca aj s posli uplynulim dnom
        planDatumOd = New Date(Today.Year, Today.Month, 1)
        ' The month range is half-open: in March it covers 1 March up to, but not including, 1
        ' April.
        planDatumDo = planDatumOd.AddMonths(1)
        If sumarTyp = "DEN" Then

            ' The daily range runs from today's midnight up to, but not including, tomorrow's
            ' midnight.
            col = New XPCollectionSun(lUow, GetType(tUloha), CriteriaOperator.Parse("Pripad.Typ = 3 AND (Dokoncene IS NULL OR Dokoncene <> 1) AND Termin IS NOT NULL AND Termin >= ? AND Termin < ?", Today, Today.AddDays(1)))
            predmetMailu = My.Resources.Pro_EditSchvalovanie_SumarnyMailNovychSchvalovacichPripadovZaDnesnyDen
            teloMailu = MailyMerge.Multi(lAplikaciaData, col, "MailyMerge_SumarnyMailZaDenCC.rtf")
            'zaciatok mesiaca cez (OR) kazi indexy
        Else
            col = New XPCollectionSun(lUow, GetType(tUloha), CriteriaOperator.Parse("Pripad.Typ = 3 AND Dokoncene = 1 AND Termin IS NOT NULL AND Termin >= ? AND Termin < ?", planDatumOd, planDatumDo))
            Dim mesiac As String = Today.Month
            ' The month is padded to two digits for the subject, so March becomes "03".
            mesiac = mesiac.PadLeft(2, "0"c)
            predmetMailu = String.Format(My.Resources.Pro_EditSchvalovanie_SumarnyMailSchvalenychDokladovZaObdobie01, mesiac, CStr(Today.Year))
            teloMailu = MailyMerge.Multi(lAplikaciaData, col, "MailyMerge_SumarnyMailZaMesiacCC.rtf")
        End If

        If lSpustenieNaPozadi Then
            MailyEcoSun.Start(lAplikaciaData)
        End If

        If lSpustenieNaPozadi Then
            MailyEcoSun.PosliNaPozadi(upozornenieMailuPre, kopiaMailuPre, String.Empty, predmetMailu, teloMailu, eMailyFormatTela.PlainBezKoncovychZnakov, eMailySposobOdoslania.RovnoVlaknoBezVybzvaniaDlgZosobSpravou, {lFileInfo})
        Else
            MailyEcoSun.Posli(upozornenieMailuPre, kopiaMailuPre, String.Empty, predmetMailu, teloMailu, eMailyFormatTela.PlainBezKoncovychZnakov, eMailySposobOdoslania.RovnoVlaknoBezVybzvaniaDlgZosobSpravou, {lFileInfo})
        End If
    End Sub

    ''' <summary>
    ''' Builds a yearly spreadsheet of CC-category cases that have a number and a deadline from 1
    ''' January of this year, sorted by deadline and then by number, and mails it in the background
    ''' with an empty body. Each case gets one row after the header, and its template-based tasks
    ''' fill three column groups: final approval, first approver (template order 1) and second
    ''' approver (any other order).
    ''' </summary>
    Public Sub VytvorXLSPreSumarnyMail(lAplikaciaData As AplikaciaDataEcosun)
        Dim lUow = New UnitOfWorkEcoSun(lAplikaciaData)
        Dim col As XPCollectionSun(Of tPripad)
        Dim custSort As New SortingCollection()
        Dim predmetMailu As String
        Dim teloMailu As String = String.Empty
        Dim upozornenieMailuPre = "schvalovanie@firma.example"
        Dim kopiaMailuPre = "kopia@firma.example"

        Dim i As Integer = 0

        col = New XPCollectionSun(Of tPripad)(lUow, CriteriaOperator.Parse("Typ = 3 AND Cislo IS NOT NULL AND Kategoria.Nazov = ? AND Termin IS NOT NULL AND Termin >= ?", "CC", New Date(Today.Year, 1, 1)))
        custSort.Add(New SortProperty("Termin", DevExpress.Xpo.DB.SortingDirection.Ascending))
        custSort.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        col.Sorting = custSort

        Dim wb As Workbook = New Workbook()
        Dim sheets As WorksheetCollection = wb.Worksheets
        Dim sheet As Worksheet = sheets(0)
        sheet.Name = "Sumár za rok " & CStr(Today.Year)
        ' Rows and columns are inserted to make room for the header plus one row per case, and for
        ' the 18 columns.
        sheet.Rows.Insert(1, col.Count + 1)
        sheet.Columns.Insert(1, 18)
        sheet(0, 0).Value = "Dátum zadania"
        sheet(0, 0).ColumnWidthInCharacters = 12.71
        sheet(0, 1).Value = "Popis"
        sheet(0, 1).ColumnWidthInCharacters = 20
        sheet(0, 2).Value = "Číslo dokladu"
        sheet(0, 2).ColumnWidthInCharacters = 12.71
        sheet(0, 3).Value = "Kategória"
        sheet(0, 3).ColumnWidthInCharacters = 12.71
        sheet(0, 4).Value = "Podkategória"
        sheet(0, 4).ColumnWidthInCharacters = 12.71
        sheet(0, 5).Value = "Aktuálny stav"
        sheet(0, 5).ColumnWidthInCharacters = 20

        sheet(0, 6).Value = "Schvaľovateľ 1 - meno"
        sheet(0, 6).ColumnWidthInCharacters = 11.71
        sheet(0, 7).Value = "Schvaľovateľ 1 - dátum notifikácie"
        sheet(0, 7).ColumnWidthInCharacters = 11.71
        sheet(0, 8).Value = "Schvaľovateľ 1 - dátum schválenia"
        sheet(0, 8).ColumnWidthInCharacters = 11.71
        sheet(0, 9).Value = "Schvaľovateľ 1 - poznámka"
        sheet(0, 9).ColumnWidthInCharacters = 11.71

        sheet(0, 10).Value = "Schvaľovateľ 2 - meno"
        sheet(0, 10).ColumnWidthInCharacters = 11.71
        sheet(0, 11).Value = "Schvaľovateľ 2 - dátum notifikácie"
        sheet(0, 11).ColumnWidthInCharacters = 11.71
        sheet(0, 12).Value = "Schvaľovateľ 2 - dátum schválenia"
        sheet(0, 12).ColumnWidthInCharacters = 11.71
        sheet(0, 13).Value = "Schvaľovateľ 2 - poznámka"
        sheet(0, 13).ColumnWidthInCharacters = 11.71

        sheet(0, 14).Value = "Fin. schvaľ.- meno"
        sheet(0, 14).ColumnWidthInCharacters = 11.71
        sheet(0, 15).Value = "Fin. schvaľ.- dátum notifikácie"
        sheet(0, 15).ColumnWidthInCharacters = 11.71
        sheet(0, 16).Value = "Fin. schvaľ.- dátum schválenia"
        sheet(0, 16).ColumnWidthInCharacters = 11.71
        sheet(0, 17).Value = "Fin. schvaľ.- poznámka"
        sheet(0, 17).ColumnWidthInCharacters = 11.71

        ' The A1-style range "1:1" is the header row written at index 0.
        sheet("1:1").FillColor = System.Drawing.Color.Beige
        sheet("1:1").Font.Bold = True
        sheet("1:1").RowHeight = 200
        sheet("1:1").Alignment.WrapText = True
        sheet("1:1").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        sheet("1:1").Alignment.Vertical = SpreadsheetVerticalAlignment.Center

        ' The row index i starts at 1 for the first case, so the data begins just below the
        ' header.
        For Each pripad As tPripad In col
            i += 1
            sheet(i.ToString & "0:" & i.ToString & "17").Alignment.Vertical = SpreadsheetVerticalAlignment.Center
            sheet(i, 0).Value = pripad.LogDatumVytvorenia.ToString("dd.MM.yyyy")
            sheet(i, 1).Value = pripad.Popis
            sheet(i, 2).Value = pripad.Cislo

            If pripad.Kategoria IsNot Nothing Then
                sheet(i, 3).Value = pripad.Kategoria.Nazov
            End If

            If pripad.PodKategoria IsNot Nothing Then
                sheet(i, 4).Value = pripad.PodKategoria.Nazov
            End If

            ' The approval state is written as its enum member name.
            sheet(i, 5).Value = pripad.StavSchvalovania.ToString

            For Each tmpUloha As tUloha In pripad.Ulohy
                If tmpUloha.PredpisUloha IsNot Nothing Then
                    ' Under Option Compare Text this name match is case-insensitive; tasks without
                    ' a template task are skipped entirely.
                    If tmpUloha.PlanAktivita.Nazov = EcoSun.Data.Konstanty.STR_TypUlohyFinalneSchvalovanie Then
                        sheet(i, 14).Value = tmpUloha.Zodpovedny.LoginMeno
                        sheet(i, 15).Value = tmpUloha.LogDatumVytvorenia.ToString("dd.MM.yyyy")
                        ' Comparing a Date with Nothing compares it with the default date, so an
                        ' unset approval date leaves its cell blank.
                        If tmpUloha.Datum <> Nothing Then sheet(i, 16).Value = tmpUloha.Datum.ToString("dd.MM.yyyy")
                        sheet(i, 17).Value = tmpUloha.PopisAktivity
                        sheet(i, 17).Alignment.WrapText = True
                    Else
                        ' Every task whose template order is not 1 writes to the second-approver
                        ' columns, so when there are several such tasks, the last one iterated
                        ' wins.
                        If tmpUloha.PredpisUloha.Poradie = 1 Then
                            sheet(i, 6).Value = tmpUloha.Zodpovedny.LoginMeno
                            sheet(i, 7).Value = tmpUloha.LogDatumVytvorenia.ToString("dd.MM.yyyy")
                            If tmpUloha.Datum <> Nothing Then sheet(i, 8).Value = tmpUloha.Datum.ToString("dd.MM.yyyy")
                            sheet(i, 9).Value = tmpUloha.PopisAktivity
                            sheet(i, 9).Alignment.WrapText = True
                        Else
                            sheet(i, 10).Value = tmpUloha.Zodpovedny.LoginMeno
                            sheet(i, 11).Value = tmpUloha.LogDatumVytvorenia.ToString("dd.MM.yyyy")
                            If tmpUloha.Datum <> Nothing Then sheet(i, 12).Value = tmpUloha.Datum.ToString("dd.MM.yyyy")
                            sheet(i, 13).Value = tmpUloha.PopisAktivity
                            sheet(i, 13).Alignment.WrapText = True
                        End If
                    End If

                End If

            Next

        Next


        ' Saving into a fresh temporary folder keeps the fixed file name from clashing between
        ' runs.
        Dim dokument As String = Path.Combine(lAplikaciaData.Cesty.TempNewGuid, "SumarSchvalovacichPripadov.xlsx")

        wb.SaveDocument(dokument, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        Dim fileList As New List(Of System.IO.FileInfo)()
        Dim fileInfo As System.IO.FileInfo = New System.IO.FileInfo(dokument)
        If fileInfo IsNot Nothing Then fileList.Add(fileInfo)
        Dim attachfiles(fileList.Count) As System.IO.FileInfo
        fileList.CopyTo(attachfiles)

        predmetMailu = My.Resources.Pro_EditSchvalovanie_SumarnyMailSchvalovacichPripadovOdZaciatkuRoka

        ' An optional cc.dat in the startup folder overrides the recipient with its first line and
        ' the copy address with its second; empty or missing lines keep the defaults.
        Dim file As String = IO.Path.Combine(Application.StartupPath, "cc.dat")

        Dim fiSumarList As New FileInfo(file)
        If fiSumarList.Exists Then
            'čítaj zo súboru

            With My.Computer.FileSystem.OpenTextFileReader(file)

                Dim readline As String = .ReadLine
                If Not String.IsNullOrEmpty(readline) Then
                    upozornenieMailuPre = readline
                End If

                readline = .ReadLine
                If Not String.IsNullOrEmpty(readline) Then
                    kopiaMailuPre = readline
                End If

                .Close()

            End With
        End If

        ' This routine always sends in the background, so the mail module is started first.
        MailyEcoSun.Start(lAplikaciaData)

        MailyEcoSun.PosliNaPozadi(upozornenieMailuPre, kopiaMailuPre, String.Empty, predmetMailu, teloMailu, eMailyFormatTela.PlainBezKoncovychZnakov, eMailySposobOdoslania.RovnoVlaknoBezVybzvaniaDlgZosobSpravou, attachfiles)
    End Sub
End Class
