' Dialog for choosing a from/to date range and pairing options, editing either a bank record or a
' cash-journal agenda depending on which constructor is used. The "from" editor is bound to that
' object's last-load date, which defaults to now when unset, and "to" starts at now. The
' match-only option can be used only while payment pairing is checked. OK closes with
' DialogResult.OK.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.FwConst
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Public Class FormVyberDatumovApiTB
    Inherits bXtraFormParam
    Private Uow As UnitOfWorkEcoSun
    Private EditBanka As tBanka
    Private EditAgenda As tAgendaPenaznyDennik

#Region ""

    ''' <summary>
    ''' Only EditBanka is set here, so EditAgenda stays Nothing.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, banka As tBanka)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        EditBanka = banka
        Inicializacia()

    End Sub
    ''' <summary>
    ''' Only EditAgenda is set here, so EditBanka stays Nothing.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, agenda As tAgendaPenaznyDennik)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        EditAgenda = agenda

        InicializaciaJU()

    End Sub

    Private Sub Inicializacia()
        If Systemove.IsDesignMode = True Then Return

        BCheckEditParovatLenAkZhoda.Enabled = False

        ' With OnValidation, the picked date is written back to the bank object when the editor
        ' validates.
        SpolFun.BindXpoDateEdit(BDateEditOd, NameOf(tBanka.APITB_DatumPoslednehoNacitania), EditBanka, EditBanka, DataSourceUpdateMode.OnValidation)
        ' An unset date is replaced with now on the object itself, not on the editor.
        If EditBanka.APITB_DatumPoslednehoNacitania = Nothing Then EditBanka.APITB_DatumPoslednehoNacitania = Date.Now
        BDateEditDo.EditValue = Date.Now

    End Sub

    Private Sub InicializaciaJU()
        If Systemove.IsDesignMode = True Then Return

        BCheckEditParovatLenAkZhoda.Enabled = False

        SpolFun.BindXpoDateEdit(BDateEditOd, NameOf(tAgendaPenaznyDennik.APITB_DatumPoslednehoNacitania), EditAgenda, EditAgenda, DataSourceUpdateMode.OnValidation)
        If EditAgenda.APITB_DatumPoslednehoNacitania = Nothing Then EditAgenda.APITB_DatumPoslednehoNacitania = Date.Now
        BDateEditDo.EditValue = Date.Now

    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult, so a modal caller does not receive OK.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCheckEditParovatUhrady_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditParovatUhrady.CheckedChanged
        If BCheckEditParovatUhrady.Checked = True Then
            BCheckEditParovatLenAkZhoda.Enabled = True
        Else
            ' Unchecking before disabling keeps a stale checked value from reaching the caller.
            BCheckEditParovatLenAkZhoda.Checked = False
            BCheckEditParovatLenAkZhoda.Enabled = False
        End If
    End Sub

#End Region


End Class
End Namespace
