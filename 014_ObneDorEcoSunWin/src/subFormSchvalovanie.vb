' Provides an approval panel that sits inside an edit form and creates approval tasks for the case
' being edited. InitAsSubForm must run first. It stores the application objects, reuses the edited
' object's session as the unit of work and keeps the case. VytvorSchvalovaciuUlohu then builds a
' tUloha in that same unit and commits it.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class subFormSchvalovanie
    Inherits bXtraUserControl

    Public ParentObject As XPObjectObneDor
    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin
    Public EditForm As Type
    Public EditPripad As tPripad
    Private _Uow As UnitOfWorkEcoSun
    Public Property Uow() As UnitOfWorkEcoSun
        Get
            Return _Uow
        End Get
        Set(value As UnitOfWorkEcoSun)
            _Uow = value
        End Set
    End Property


    Public Sub InitAsSubForm(editObject As XPObjectObneDor, lEditForm As Type, lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        ParentObject = editObject
        Uow = CType(ParentObject.Session, UnitOfWorkEcoSun)
        EditForm = lEditForm
        ' This compares exact types, so a subclass of tPripad leaves EditPripad unset.
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType() Is GetType(tPripad) Then
            EditPripad = CType(ParentObject, tPripad)
        End If


    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNaSchvalenie.Click

    End Sub

    Private Sub BSimpleButtonSchvalit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSchvalit.Click

    End Sub

    ''' <summary>
    ''' EditPripad must be set, because it is read unconditionally. With a null approver, the task
    ''' gets no responsible user and the case keeps its current approver.
    ''' </summary>
    Private Sub VytvorSchvalovaciuUlohu(zadanie As String, schvalovatel As tOsoba)
        Dim task As tUloha = New tUloha(Uow)
        task.Zadanie = zadanie
        task.PopisUlohy = My.Resources.Pro_subFormSchvalovanie_UlohuSchvaliteTlacidlomSchvalitAZamietneteTlacidlomOdmietnut
        task.Zadal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
        If schvalovatel IsNot Nothing Then
            task.Zodpovedny = schvalovatel.LoginUzivatel
            EditPripad.AktualnySchvalovatel = schvalovatel.LoginUzivatel
        End If

        ' The task state is matched to the case state by its Stav text. If no match exists, a new
        ' state is created in the same unit, so it is saved together with the task.
        If EditPripad.Stav IsNot Nothing Then
            Dim stav As tStavUlohy = Uow.FindObject(Of tStavUlohy)(CriteriaOperator.Parse("Stav=?", EditPripad.Stav.Stav))
            If stav Is Nothing Then
                stav = New tStavUlohy(Me.Uow)
                stav.Stav = EditPripad.Stav.Stav
            End If
            task.Stav = stav
        End If

        ' The approval activity type is looked up by name and created only if absent, so later
        ' tasks reuse it.
        Dim lTypAktivity As tTypAktivity = Uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", "Schvaľovanie"))
        If lTypAktivity Is Nothing Then
            lTypAktivity = New tTypAktivity(Uow)
            lTypAktivity.Nazov = "Schvaľovanie"
            lTypAktivity.PopisUloha = My.Resources.Pro_Schvalovanie_SchvalovanieZaznamov
        End If
        task.PlanAktivita = lTypAktivity
        task.Aktivita = lTypAktivity


        task.Pripad = EditPripad
        task.Prevadzka = EditPripad.Prevadzka
        task.Organizacia = EditPripad.Organizacia
        task.Kalendar = False

        ' The unit is the parent's session, so this commit also saves any pending edits to the
        ' case, including AktualnySchvalovatel.
        Uow.CommitChanges()

    End Sub

    Private Sub subFormSchvalovanie_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub BSimpleButtonPresunut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPresunut.Click

    End Sub

    Private Sub BSimpleButtonOdmietnut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdmietnut.Click

    End Sub
End Class
