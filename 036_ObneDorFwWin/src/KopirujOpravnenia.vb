' Dialog for copying permissions between the user or user group passed to the constructor and
' another record of the same type picked in a lookup. The constructor takes the unit of work from
' that record's session, sets the mode checkboxes and binds the lookup. OK asks for confirmation,
' calls ki to import general and/or agenda permissions, and then commits that unit of work. With
' no record passed, the controls stay disabled and OK cannot be pressed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class KopirujOpravnenia

    Public ReadOnly Property Navrat As String

    Private ciel As tUzivatelBase
    Private AkeOpravnenie As Integer

    Private Uow As UnitOfWorkSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, lpreKoho As tUzivatelBase, lAkeOpravnenie As Integer)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je potrebné pre Windows Form-návrhár.
        Call InitializeComponent()

        ' Doplňte prídavné inicializácie po volaní funkcie InitializeComponent().

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            If lpreKoho IsNot Nothing Then
                ' The lookup is bound to this same unit of work, so the picked record and the
                ' target share one session, and the single CommitChanges in cmdOK_Click saves the
                ' import.
                Uow = CType(lpreKoho.Session, UnitOfWorkSun)
                ciel = lpreKoho
                AkeOpravnenie = lAkeOpravnenie
                ' Mode 1 always copies general permissions and leaves agenda permissions optional.
                ' Any other value does the reverse. A value other than 1 or 2 still gets this
                ' branch, but cmdOK_Click then copies nothing.
                If lAkeOpravnenie = 1 Then
                    BCheckEditOprav.Enabled = False
                    BCheckEditOprav.Checked = True
                    BCheckEditOpravAgendy.Enabled = True
                    BCheckEditOpravAgendy.Checked = False
                Else
                    BCheckEditOprav.Enabled = True
                    BCheckEditOprav.Checked = False
                    BCheckEditOpravAgendy.Enabled = False
                    BCheckEditOpravAgendy.Checked = True
                End If

                Dim kriteria As CriteriaOperator = Nothing
                Dim xpUzivatelKopie As XPServerCollectionSourceSun
                If TypeOf (ciel) Is tUzivatel Then
                    LayOdKoho.Text = My.Resources.Používateľovi
                    LayKomu.Text = My.Resources.Z_používateľa
                    xpUzivatelKopie = New XPServerCollectionSourceSun(Uow, GetType(tUzivatel), kriteria, False)
                    ' The fixed filter keeps the target out of its own lookup. For a target with
                    ' Id 5 it becomes "(Id <> 5)".
                    kriteria = CriteriaOperator.Parse("(Id <> ? )", ciel.Id)
                    xpUzivatelKopie.FixedFilterCriteria = kriteria
                    SpolFun.BindXpoGridLookup(BGridLookUpEditUzivBase, "LoginMeno", xpUzivatelKopie, Nothing, New String() {"LoginMeno", "Id", "Skupina.LoginMeno"}, Nothing, 0, "")
                ElseIf TypeOf (ciel) Is tUzivatelSkupina Then
                    LayOdKoho.Text = My.Resources.Skupine_používateľov
                    LayKomu.Text = My.Resources.Zo_skupiny_používateľov
                    xpUzivatelKopie = New XPServerCollectionSourceSun(Uow, GetType(tUzivatelSkupina), kriteria, False)
                    kriteria = CriteriaOperator.Parse("(Id <> ? )", ciel.Id)
                    xpUzivatelKopie.FixedFilterCriteria = kriteria
                    SpolFun.BindXpoGridLookup(BGridLookUpEditUzivBase, "LoginMeno", xpUzivatelKopie, Nothing, New String() {"LoginMeno", "Id"}, Nothing, 0, "")
                End If

                ' Shows the target read-only, for example "login (ID 5)".
                BTextEdit1.Text = String.Format("{0} (ID {1})", ciel.LoginMeno, ciel.Id)

                BGridLookUpEditUzivBase.Select()
            Else
                ' Without a target, Uow stays Nothing. Disabling OK keeps cmdOK_Click from
                ' reaching CommitChanges.
                BGridLookUpEditUzivBase.Enabled = False
                BCheckEditOpravAgendy.Enabled = False
                BCheckEditOprav.Enabled = False
                cmdOK.Enabled = False
            End If
        End If

    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Holds the state of the optional checkbox, which is the one left enabled in the
        ' constructor. It stays False for modes other than 1 or 2.
        Dim chcekKopiruj As Boolean
        If AkeOpravnenie = 1 Then
            chcekKopiruj = BCheckEditOpravAgendy.Checked
        ElseIf AkeOpravnenie = 2 Then
            chcekKopiruj = BCheckEditOprav.Checked
        End If

        ' The question names the mandatory permission kind by the lowercased checkbox caption.
        ' When the optional box is ticked, it appends the second caption. Answering no leaves
        ' everything unchanged and the dialog open.
        If Info.Yn(My.Resources.Naozaj_kopirovať & IIf(AkeOpravnenie = 1, BCheckEditOprav.Text.ToLower, BCheckEditOpravAgendy.Text.ToLower).ToString & IIf(chcekKopiruj = True, My.Resources._aj & IIf(AkeOpravnenie = 2, BCheckEditOprav.Text.ToLower, BCheckEditOpravAgendy.Text.ToLower).ToString, "").ToString) Then
            ki(chcekKopiruj)
            DialogResult = Windows.Forms.DialogResult.OK
            ' Commits after ki, even when no record was picked and ki did nothing.
            Uow.CommitChanges()
            Close()
        End If
    End Sub

    'Kopíruje oprávnenia
    Private Sub ki(ByVal ajDruhy As Boolean)
        ' With an empty lookup, nothing is imported.
        If DataSpolFun.MaHodnotu(BGridLookUpEditUzivBase) Then

            Dim kam As tUzivatelBase = Nothing
            ' The cast follows the target's type, because the lookup was bound to that same type.
            If TypeOf (ciel) Is tUzivatel Then
                kam = CType(BGridLookUpEditUzivBase.EditValue, tUzivatel)
            ElseIf TypeOf (ciel) Is tUzivatelSkupina Then
                kam = CType(BGridLookUpEditUzivBase.EditValue, tUzivatelSkupina)
            End If

            ' Or is used here, so mode 1 or a ticked optional box imports general permissions.
            ' Each import gets its own NastaveniaExportImportBase, which is disposed right after.
            If AkeOpravnenie = 1 Or ajDruhy = True Then
                Using nast As New NastaveniaExportImportBase(AplikaciaData)
                    nast.ImportOpravnenia(kam.Opravnenia, ciel.Opravnenia)
                End Using
            End If
            If AkeOpravnenie = 2 Or ajDruhy = True Then
                Using nast As New NastaveniaExportImportBase(AplikaciaData)
                    nast.ImportOpravneniaAgendy(kam.OpravneniaAgenda, ciel.OpravneniaAgenda)
                End Using
            End If
        End If
    End Sub

End Class
