' Modal dialog that asks for an export file path and a selection scope, then exposes both through
' the public fields Subor and Vyber after it closes. The constructor fills the scope combo and
' pre-fills the path, and the browse button opens a save dialog limited to .db files. OK copies
' the editor values into the fields, and Cancel clears Subor.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO

Public Class FormVyberSuborExport

    Private uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private Panel As uPanelGrid

    Public Subor As String
    Public Vyber As eTypVyberu

    Public Sub New()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun,
                   pPanel As uPanelGrid, nadpis As String, tlacitko As String, pFileName As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        Me.uow = pUow
        Me.Panel = pPanel
        ' Must run after InitializeComponent, because it fills controls created there.
        InitValues()

        Me.Icon = pParentForm.Icon

        Me.Text = nadpis
        Me.btnOK.Text = tlacitko
        Me.BButtonEditSubor.EditValue = pFileName

    End Sub


    Private Sub InitValues()


        SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
        Me.BLookUpEditTypVyberu.EditValue = eTypVyberu.VyberVsetky

        ' The whole enum is bound first and three scopes are then dropped, so the combo offers
        ' only the remaining ones, with VyberVsetky preselected.
        BLookUpEditTypVyberu.OdstranItem(eTypVyberu.VyberFiltrovane)
        BLookUpEditTypVyberu.OdstranItem(eTypVyberu.VyberVybrane)
        BLookUpEditTypVyberu.OdstranItem(eTypVyberu.VyberIbaJeden)


    End Sub


    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK

        Subor = Me.BButtonEditSubor.EditValue?.ToString

        Vyber = Me.BLookUpEditTypVyberu.EditValue

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Vyber is not reset here, so callers should check DialogResult rather than relying on the
        ' field values.
        Subor = String.Empty
        Me.Close()
    End Sub


    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim saveFileDialog1 As New SaveFileDialog()

        If Me.BButtonEditSubor.EditValue?.ToString.IsEmpty Then
            saveFileDialog1.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        Else
            Try
                ' FileInfo throws on a malformed path. The empty catch swallows that, so the save
                ' dialog still opens, just without a preset starting folder.
                saveFileDialog1.InitialDirectory = New FileInfo(Me.BButtonEditSubor.EditValue?.ToString).DirectoryName


            Catch ex As Exception

            End Try


        End If

        saveFileDialog1.FileName = Me.BButtonEditSubor.EditValue?.ToString
        saveFileDialog1.Filter = "Dátové súbory exportu (*.db)|*.db"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then

            ' The chosen path goes back into the editor, which btnOK later reads into Subor.
            Me.BButtonEditSubor.Text = saveFileDialog1.FileName

        End If


    End Sub

End Class
