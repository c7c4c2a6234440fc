' Dialog that collects a CSV target path and two export options, which the caller reads through
' the read-only properties after it closes. OK closes with DialogResult.OK only when a path has
' been entered; Cancel just closes.
Imports ObneDor.Fw.Data

Public Class FormExportMultikategorie
    Inherits Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciawin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciawin)
        Me.InitializeComponent()
    End Sub

    Public ReadOnly Property CsvSubor As String
        Get
            Return BButtonEditSubor.EditValue
        End Get
    End Property

    Public ReadOnly Property ExportovatPriradeniaKariet As Boolean
        Get
            Return BCheckEditExportovatPriradeniaKariet.Checked
        End Get
    End Property

    Public ReadOnly Property OtvorCsvSubor As Boolean
        Get
            Return BCheckEditOtvorCsvSubor.Checked
        End Get
    End Property

    Private Function Validator() As Boolean
        ' Blocks OK while no file path is entered, and moves focus to the path editor so it can be
        ' filled in.
        If Not DataSpolFun.MaHodnotu(BButtonEditSubor.EditValue) Then
            Fw.Win.Info.Vystraha("Nie je zadaný CSV súbor!")
            BButtonEditSubor.Select()
            Return False
        End If

        Return True
    End Function

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Me.Validator() Then Exit Sub

        ' Setting DialogResult before closing lets a modal caller see OK and then read the
        ' properties.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closing a modally shown form without setting DialogResult reports Cancel to the caller.
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        ' A save dialog is used because the path names an output file; it only fills the editor,
        ' nothing is written here.
        Dim OpenCsv As New System.Windows.Forms.SaveFileDialog With {
            .Filter = "CSV súbory (*.csv)|*.csv",
            .RestoreDirectory = True
        }
        ' If the dialog is cancelled, the previously entered path stays unchanged.
        If OpenCsv.ShowDialog = DialogResult.OK Then
            BButtonEditSubor.EditValue = OpenCsv.FileName
        End If
    End Sub
End Class
