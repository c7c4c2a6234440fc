' Lets the user pick an Excel file of materials and import it through ImportExcel, as plain line
' stock or, when the constructor flag is set, as resin. The browse button opens a file dialog in
' the folder of the last file remembered in the registry and puts the chosen path into the path
' editor. OK checks the path and a global setting, saves the path, hands it to the import and
' closes the form. The registry value name depends on the resin flag, so each mode remembers its
' own file.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Public Class FormUploadMaterialov
    Inherits bXtraFormParam

    Private Vyber As OpenFileDialog
    ''' <summary>
    ''' Fixed at construction; selects the registry value name and is passed on to the import.
    ''' </summary>
    Private Resin As Boolean

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(lAplikaciaWin As AplikaciaWin, Optional lResin As Boolean = False)

        MyBase.New(lAplikaciaWin)
        Resin = lResin
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' An empty path editor stops the upload before any setting or file is touched.
        If DataSpolFun.MaHodnotu(BButtonEditCesta?.EditValue) = False Then
            Info.Zakaz("Vyberte cestu pre Upload materiálov!")
            Exit Sub
        End If
        Dim mail As String = Me.ADE.Nastavenia.GlobalOasis.TestovaciMail
        ' The import runs only when this global setting holds a non-empty value.
        If String.IsNullOrEmpty(mail) Then
            Info.Zakaz("V zákazníckych úpravách zadajte číslo skladu pre resin")
            Exit Sub
        End If

        Dim ImportExcel As New ImportExcel(Me.ADE)
        Dim path = BButtonEditCesta.EditValue.ToString
        ' This dialog is never shown; it only carries the editor's path in FileName into the
        ' import call.
        Vyber = New OpenFileDialog With {
                .Filter = "Excelové súbory (*.xls?)|*.xls?",
                .FilterIndex = 1,
                .RestoreDirectory = True,
                .FileName = path
            }
        ' Saved before importing, so the path is remembered even if the import fails.
        Microsoft.Win32.Registry.SetValue(ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(AplikaciaData), If(Resin, "Line stock - resin", "Line stock"), Vyber.FileName)
        ImportExcel.UploadMaterialov(Vyber, Resin)
        Me.Close()

    End Sub

    Private Sub BButtonEditCesta_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            Dim path As String
            ' A missing value falls back to an empty string, which leaves the initial directory
            ' empty.
            path = CType(Microsoft.Win32.Registry.GetValue(ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(AplikaciaData), If(Resin, "Line stock - resin", "Line stock"), ""), String)
            Dim results As String = String.Empty


            If String.IsNullOrEmpty(path) = False Then
                ' A remembered file that no longer exists is ignored, so the dialog opens at its
                ' default location.
                If My.Computer.FileSystem.FileExists(path) Then
                    results = System.IO.Path.GetDirectoryName(path)
                End If
            End If

            Vyber = New OpenFileDialog With {
                .InitialDirectory = results,
                .Filter = "Excelové súbory (*.xls?)|*.xls?",
                .FilterIndex = 1,
                .RestoreDirectory = True
            }

            If Vyber.ShowDialog() = DialogResult.OK Then
                BButtonEditCesta.EditValue = Vyber.FileName
                ' Writes the new value straight into the bound data source instead of waiting for
                ' validation.
                If BButtonEditCesta.BindingManager?.Bindings.Count > 0 Then
                    BButtonEditCesta.BindingManager.Bindings(0).WriteValue()
                End If
                path = Vyber.FileName
                Microsoft.Win32.Registry.SetValue(ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(AplikaciaData), If(Resin, "Line stock - resin", "Line stock"), path)

            End If

        End If
    End Sub
End Class
