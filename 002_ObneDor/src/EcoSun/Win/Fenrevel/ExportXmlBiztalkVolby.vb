' Asks the user for an existing export directory and whether to include EDI, and returns both
' through SelectedPath and IncludeEDI when the dialog closes with OK. On load, the directory field
' takes SelectedPath if the caller set it; otherwise it takes the DirVeBiztalk registry value
' under the key built from oAplikaciaData. Confirming validates the directory, saves it back to
' that registry value for next time, and closes.
Imports Microsoft.Win32
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ExportXmlBiztalkVolby

    Public Property oAplikaciaData As AplikaciaData
    Public Property SelectedPath As String
    Public Property IncludeEDI As Boolean

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub
    Public Sub New(lAplikaciaData As AplikaciaData)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        Me.oAplikaciaData = lAplikaciaData
        Me.Icon = AplikaciaWin.MainForm.Icon
        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Stops at the first failing check, empty text before a missing directory, and puts focus back
    ''' on the directory field; only when both checks pass can OK continue.
    ''' </summary>
    Private Function Validator() As Boolean
        If (String.IsNullOrEmpty(BButtonEditAdresar.Text)) Then
            Info.Zakaz("Nie je zadaný adresár pre export!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje! Vyberte existujúci adresár.")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    Private Sub ExportXmlBiztalkVolby_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If Not String.IsNullOrEmpty(Me.SelectedPath) Then
            BButtonEditAdresar.Text = Me.SelectedPath
        Else
            Dim lKeyValue = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeBiztalk", ""))
            If Not String.IsNullOrEmpty(lKeyValue) Then
                BButtonEditAdresar.Text = lKeyValue
            End If
        End If


    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles BButtonEditAdresar.Click
        Dim folderBrowserDialog As New FolderBrowserDialog()

        ' The browser opens in the typed directory only if it exists; otherwise it tries the saved
        ' registry path, and if neither exists it keeps its own default start folder.
        If Not String.IsNullOrEmpty(BButtonEditAdresar.Text) AndAlso My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            folderBrowserDialog.SelectedPath = BButtonEditAdresar.Text
        Else
            Dim lKeyValue = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeBiztalk", ""))
            If Not String.IsNullOrEmpty(lKeyValue) AndAlso My.Computer.FileSystem.DirectoryExists(lKeyValue) Then
                folderBrowserDialog.SelectedPath = lKeyValue
            End If
        End If

        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = folderBrowserDialog.SelectedPath
        End If
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If (Validator() = False) Then Exit Sub

        Me.SelectedPath = BButtonEditAdresar.Text
        Me.IncludeEDI = CheckEditGenerovatEDI.Checked

        ' The path is saved only after validation, so the registry gets a path that existed when
        ' OK was pressed.
        Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeBiztalk", Me.SelectedPath)

        ' This result tells the caller that SelectedPath and IncludeEDI now hold the confirmed
        ' choices.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
