' Lets the user pick another user as the substitute for one user and saves that choice. Each
' working constructor sets the edited user and the unit of work before calling InitProperties.
' InitProperties fills the lookup from that same unit of work, so the chosen object belongs to the
' session that commits it. The change button writes and commits; the cancel button closes without
' writing.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Formulár na zmenu zastupujúceho používateľa
''' </summary>
Public Class EditZmenaZastupujuceho
    Private VolanyPanel As uPanelGrid
    Private EditUnitOfWork As UnitOfWorkSun
    ''' <summary>
    ''' Stays Nothing when the form is built with the grid-parameters constructor.
    ''' </summary>
    Private lAktualnyUzivatel As tUzivatel = Nothing

    ''' <summary>
    ''' Sets neither the user nor the unit of work, so the change button here only closes the form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' New z gridu
    ''' </summary>
    ''' <param name="lAplikaciaWin">Aktuálna aplikácia</param>
    ''' <param name="lVolanyPanel">uPanelGrid, z ktorého sa to volá</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' The designer has no grid or data, so setup stops once the components exist.
        If Systemove.IsDesignMode Then
            Return
        End If

        VolanyPanel = lVolanyPanel
        ' The focused grid row, cast to tUzivatel, is the user whose substitute is changed.
        lAktualnyUzivatel = CType(VolanyPanel.GridView.GetRow(VolanyPanel.GridView.FocusedRowHandle), tUzivatel)
        ' Reuses the grid's unit of work so the lookup and the edited user share one session.
        EditUnitOfWork = VolanyPanel.Uow
        InitProperties()
    End Sub

    ''' <summary>
    ''' New s používateľom
    ''' </summary>
    ''' <param name="lAplikaciaWin">Aktuálna aplikácia</param>
    ''' <param name="lUzivatel">Používateľ, ktorému sa mení zastupujúci</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUzivatel As tUzivatel)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        If Systemove.IsDesignMode Then
            Return
        End If

        lAktualnyUzivatel = lUzivatel
        ' Takes the user's own unit of work, for the same reason.
        EditUnitOfWork = lAktualnyUzivatel.Uow
        InitProperties()
    End Sub

    ''' <summary>
    ''' Inicializácia lookupu
    ''' </summary>
    Private Sub InitProperties()
        ' The criterion "Oid <> ?" leaves out the edited user, so nobody can be chosen as their
        ' own substitute.
        SpolFun.BindXpoLookup(BLookUpEditXnoZatupujuci, "LoginMeno", New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel), CriteriaOperator.Parse("Oid <> ?", lAktualnyUzivatel.Oid)), "Zastupujuci!", New String() {"LoginMeno", "Priezvisko", "Meno"}, Nothing, 0)

        If lAktualnyUzivatel IsNot Nothing Then
            ' Preselects the current substitute, so confirming without a change keeps it.
            BLookUpEditXnoZatupujuci.EditValue = lAktualnyUzivatel.Zastupujuci
        End If
    End Sub

    ''' <summary>
    ''' Zápis nového zastupujúceho
    ''' </summary>
    Private Sub BSimpleButtonZmenitZastupujuceho_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZmenitZastupujuceho.Click
        If lAktualnyUzivatel IsNot Nothing Then
            lAktualnyUzivatel.Zastupujuci = CType(BLookUpEditXnoZatupujuci.EditValue, tUzivatel)
            ' Commits at once, before the form closes.
            lAktualnyUzivatel.SaveAndCommit()
        End If

        Close()
    End Sub

    ''' <summary>
    ''' Nezapíšem zastupujúceho
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closes without touching the user, so nothing is saved.
        Close()
    End Sub
End Class
