' Lets the user pick an exported .db file, preview its records in a read-only grid, and hands the
' chosen path back to the caller through Subor together with DialogResult. The preview opens the
' file as a SQLite database and lists records of the object type taken from the supplied panel.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class FormVyberSuborImport
    Inherits bXtraForm
#Region "Private"
    Private uow As UnitOfWorkEcoSun
    Private Panel As uPanelGrid
#End Region
#Region "Public"
    Public Subor As String
    Public Typ As Type
#End Region
    Public Sub New()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun, pPanel As uPanelGrid, nadpis As String, tlacitko As String)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        uow = pUow
        Panel = pPanel
        Typ = Panel.ObjectType
        Me.Icon = pParentForm.Icon
        Me.Text = nadpis
        btnOK.Text = tlacitko
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        ' When EditValue is Nothing, the null-conditional leaves Subor as Nothing instead of
        ' throwing.
        Subor = BButtonEditAdresar.EditValue?.ToString
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        ' Cancel clears Subor to an empty string, so callers get no path.
        Subor = String.Empty
        Me.Close()
    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim ldlg = New OpenFileDialog()
        ldlg.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        ldlg.Filter = "Dátové súbory exportu (*.db)|*.db"

        ldlg.FilterIndex = 1
        ldlg.RestoreDirectory = True

        If ldlg.ShowDialog() = DialogResult.OK Then
            ' If the file dialog is cancelled, the editor keeps its current path.
            BButtonEditAdresar.Text = ldlg.FileName
        End If
    End Sub
    Private Sub btnZobrazitData_Click(sender As Object, e As EventArgs) Handles btnZobrazitData.Click
        ZobrazitImportneData()
    End Sub
    Public Sub ZobrazitImportneData()
        Subor = BButtonEditAdresar.EditValue?.ToString
        ' File.Exists returns False for a Nothing or empty path, so a blank editor also shows the
        ' message.
        If Not IO.File.Exists(Subor) Then
            Info.Zakaz($"Súbor {Subor} neexistuje")
        Else
            ' The grid form works on this database's unit of work, so the database stays open
            ' until ShowDialog returns and is disposed afterwards.
            Using lSQLiteDb As SQLiteXpo = New SQLiteXpo(Subor, False)
                Dim lForm As bXtraForm = New frmVyberZGridu(Typ, lSQLiteDb.Uow, AplikaciaWin, Nothing, Nothing, 0)
                lForm.FormEditMod = EditMod.Read
                lForm.RezimFormu = eFormRezim.SeznamZaznamu
                lForm.ShowDialog()
            End Using
        End If
    End Sub
End Class
