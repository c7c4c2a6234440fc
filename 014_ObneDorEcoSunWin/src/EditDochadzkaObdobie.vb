' Lets the signed-in user pick a month and year, then import attendance for that period or view it
' in a modal grid. The constructor fills the month list and looks up the current user and the
' person linked to it. If either check fails, a warning is shown and a flag is set. The Load
' handler reads that flag to disable both import buttons, and every action reads the period from
' the editors when it is clicked.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditDochadzkaObdobie
    Inherits bXtraForm

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Set when the user has no linked person or no card number; Load then disables BSimpleButton2
    ''' and BSimpleButton4.
    ''' </summary>
    Private zakazTla As Boolean = False
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = Me.GridFormParam.RezimFormu
        Me.InitProperties()
    End Sub
    Private Sub InitProperties()
        Me.BLookUpEditMesiac.Properties.DataSource = [Enum].GetValues(GetType(eMesiac))
        Dim us As New UnitOfWorkEcoSun(AplikaciaData)
        Dim u As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(us)
        Dim pr As tOsoba = Nothing
        If u IsNot Nothing Then
            If u.CisloKarty IsNot Nothing Then
                Me.BTextEditPopis.EditValue = u.CisloKarty.ToString & " - " & u.LoginMeno
            End If
            ' The person is searched in the same unit of work the user came from, matched on its
            ' LoginUzivatel reference.
            pr = us.FindObject(Of tOsoba)(CriteriaOperator.Parse("LoginUzivatel = ? ", u))
        End If
        If pr IsNot Nothing Then
            Me.BTextEditZamest.EditValue = pr.CeleMeno
        Else
            Info.Vystraha(My.Resources.Pro_EditDochadzkaObdobie_PracovnikOsobaNieJePridelenaPouzivatelovi)
            zakazTla = True
        End If
        ' This is checked apart from the person lookup, so a user can get both warnings. A null
        ' user sets no flag here.
        If u IsNot Nothing AndAlso String.IsNullOrEmpty(u.CisloKarty) Then
            Info.Vystraha(My.Resources.Pro_EditDochadzkaObdobie_PrihlasenyPouzivatelNemaCisloKarty)
            zakazTla = True
        End If
    End Sub

    Private Sub uPanelGridPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            Me.BSimpleButton4.Enabled = Not zakazTla
            Me.BSimpleButton2.Enabled = Not zakazTla
            ' A zero value means no period has been chosen yet, so the current year and month are
            ' used. For example, in March the month becomes eMesiac value 3.
            If Me.BCalcEditRok.EditValue = 0 Then Me.BCalcEditRok.EditValue = Now.Year
            If Me.BLookUpEditMesiac.EditValue = 0 Then Me.BLookUpEditMesiac.EditValue = CType(Now.Month, eMesiac)
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to BSimpleButton2 and imports with the flag False; BSimpleButton4
    ''' passes True.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ImportujDD(False)
    End Sub

    ''' <summary>
    ''' The import object is disposed before the grid opens. The grid is then shown for the same
    ''' month and year.
    ''' </summary>
    Private Sub ImportujDD(ako As Boolean)
        Dim mesic As eMesiac = DirectCast(Me.BLookUpEditMesiac.EditValue, eMesiac)
        Dim rok As Integer = Me.BCalcEditRok.EditValue
        Dim iDD As New ImportDochadzku(AplikaciaData)
        Call iDD.Importuj(mesic, rok, ako)
        iDD.Dispose()

        ZobrazOknoDochadzky()
    End Sub

    ''' <summary>
    ''' Month and year are read again from the editors, so the grid reflects whatever period is
    ''' selected at that moment.
    ''' </summary>
    Private Sub ZobrazOknoDochadzky()
        Dim mesic As eMesiac = DirectCast(Me.BLookUpEditMesiac.EditValue, eMesiac)
        Dim rok As Integer = Me.BCalcEditRok.EditValue
        Dim gDD As New GridDochZenrilio(AplikaciaWin, mesic, rok)
        gDD.ShowDialog()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Call Me.ZobrazOknoDochadzky()
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        ImportujDD(True)
    End Sub

    ''' <summary>
    ''' Imports interruptions for the chosen period without opening the grid afterwards.
    ''' </summary>
    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click
        Dim iDD As New ImportDochadzku(AplikaciaData)
        Dim mesic As eMesiac = DirectCast(Me.BLookUpEditMesiac.EditValue, eMesiac)
        Dim rok As Integer = Me.BCalcEditRok.EditValue
        iDD.ImportujPrerusenia(mesic, rok)
        iDD.Dispose()
    End Sub
End Class
