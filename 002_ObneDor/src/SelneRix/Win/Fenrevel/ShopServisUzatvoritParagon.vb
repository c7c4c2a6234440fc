' A dialog for closing a receipt that the caller opens pre-filled with the receipt's state,
' number, closing number, date and IDs. The user can edit these and choose whether to create a
' payment, and with which tender type. Pressing OK copies every editor value into the read-only
' properties and closes with DialogResult.OK, so the caller should read the properties only after
' that result.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Fenrevel
Public Class ShopServisUzatvoritParagon
    Inherits bXtraForm
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The passed values only seed the editors, and the properties stay at their defaults until OK
    ''' succeeds.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, pParentForm As Form, pStav As Char, pCislo As Integer, pUzavierka As Integer, pDatum As Date, pEFoxID As String, pUid As String, pIdTranKarta As String, pIdTranQr As String)
        MyBase.New(pAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = pParentForm.Icon

        Me.BComboBoxEditStav.EditValue = pStav.ToString
        Me.BSpinEditCislo.EditValue = pCislo
        Me.BSpinEditUzavierka.EditValue = pUzavierka
        Me.BDateEditDatumCas.EditValue = pDatum
        Me.BTextEditID.EditValue = pEFoxID
        Me.BTextEditUid.EditValue = pUid
        Me.BTextEditIdTransakcieTerminal.EditValue = pIdTranKarta
        Me.BTextEditIdTransakcieQrKod.EditValue = pIdTranQr
    End Sub

    Public ReadOnly Property Stav As Char
    Public ReadOnly Property Cislo As Integer
    Public ReadOnly Property Uzavierka As Integer
    Public ReadOnly Property DatumUzatvorenia As Date
    Public ReadOnly Property EFoxID As String
    Public ReadOnly Property UID As String
    Public ReadOnly Property VytvoritPlatbu As Boolean
    Public ReadOnly Property DruhPlatidla As eDruhPlatidla
    Public ReadOnly Property IdTransakcieTerminal As String
    Public ReadOnly Property IdTransakcieQrKod As String

    Private Sub ShopServisUzatvoritParagon_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Fills the tender lookup from the enum and preselects Hotovost, so the cast on OK has a
        ' value even if the user never touches it.
        SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditDruhPlatidla, GetType(eDruhPlatidla))
        Me.BLookUpEditDruhPlatidla.EditValue = eDruhPlatidla.Hotovost
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Try
            ' An empty state becomes a single space, because Convert.ToChar needs a one-character
            ' string.
            _Stav = Convert.ToChar(If(Not(Me.BComboBoxEditStav.EditValue.ToString).IsEmpty, Me.BComboBoxEditStav.EditValue.ToString, " "))
            _Cislo = Convert.ToInt32(Me.BSpinEditCislo.EditValue)
            _Uzavierka = Convert.ToInt32(Me.BSpinEditUzavierka.EditValue)
            _DatumUzatvorenia = Convert.ToDateTime(Me.BDateEditDatumCas.EditValue)
            _EFoxID = Me.BTextEditID.EditValue.ToString
            _UID = Me.BTextEditUid.EditValue.ToString
            _VytvoritPlatbu = Me.BCheckEditVytvoritPlatbu.Checked
            _DruhPlatidla = CType(Me.BLookUpEditDruhPlatidla.EditValue, eDruhPlatidla)
            _IdTransakcieTerminal = Me.BTextEditIdTransakcieTerminal.EditValue.ToString
            _IdTransakcieQrKod = Me.BTextEditIdTransakcieQrKod.EditValue.ToString

        Catch ex As Exception
            ' An empty editor gives a null EditValue, so ToString fails; that case is recognised
            ' by its message text and any other exception is rethrown.
            If ex.Message.Contains("NullReferenceException") OrElse ex.Message.Contains("reference not set to an instance") Then
                Info.Zakaz({"Error - všetky textové/číselné kolónky musia byť vyplnené"})
            Else
                Throw
            End If

            ' Leaves the dialog open for correction, although properties assigned before the
            ' failing line keep their new values.
            Exit Sub
        End Try

        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult, so a modal caller sees Cancel and the properties stay
    ''' unset.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

End Class
End Namespace
