' Text editor holding an image file path, with one button that picks the file in an open-file
' dialog and another that shows the image in a preview dialog. When DefaultCesta is set, a file
' picked from exactly that folder is stored as its bare name and any other file as a full path.
' The preview rebuilds a full path by combining DefaultCesta with the text, so both stored forms
' resolve. The two buttons are created at runtime in OnCreateControl, and clicks are matched to
' them by reference.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base

<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditObrazok
    Inherits bButtonEdit

    Private ButtonVyber As EditorButton
    Private ButtonNahlad As EditorButton
    Public Property DefaultCesta As String

    Public Sub New()
        MyBase.New()

        If Systemove.IsDesignMode = False Then
            Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If


    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' NoUpAndDown is forced off here and later passed to SpolFun.ModifyUpDown by the KeyDown
        ' handler.
        Me.NoUpAndDown = False
        If Systemove.IsDesignMode Then Exit Sub
        TlacitkaPridaj()
    End Sub

    Private Sub TlacitkaPridaj()
        ButtonVyber = New EditorButton
        ButtonNahlad = New EditorButton
        ButtonVyber.ToolTip = "Výber obrázku"
        ButtonNahlad.Kind = ButtonPredefines.Minus
        ButtonNahlad.ToolTip = "Náhlad obrázku"
        ' Clearing first removes any buttons set in the designer, so at runtime only these two
        ' exist, and the click handler, which compares by reference, matches each of them.
        Properties.Buttons.Clear()

        Properties.Buttons.Add(ButtonVyber)
        Properties.Buttons.Add(ButtonNahlad)

    End Sub

    Private Sub bButtonEditObrazok_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button Is ButtonVyber Then KlikNaVyber()
        If e.Button Is ButtonNahlad Then KlikNaNahlad()
    End Sub

    Public Overridable Sub KlikNaVyber()

        Dim lOpenFileDialog As New System.Windows.Forms.OpenFileDialog() With {
                                                    .Filter = "Súbory obrázkov|*.png; *.jpg; *.jpeg; *.bmp; *.gif|" &
                                                    "Všetky súbory (*.*)|*.*"
        }

        ' With no default folder, the dialog restores the current directory after it closes;
        ' otherwise it opens in DefaultCesta.
        If DefaultCesta.IsEmpty() Then
            lOpenFileDialog.RestoreDirectory = True
        Else
            lOpenFileDialog.InitialDirectory = DefaultCesta
        End If


        If lOpenFileDialog.ShowDialog() = DialogResult.OK Then
            Invoke(New DelZmenaCesty(AddressOf ZmenaCesty), lOpenFileDialog.FileName)
        End If


    End Sub

    Private Sub ZmenaCesty(pCesta As String)
        If DefaultCesta.IsEmpty() Then
            Text = pCesta

        Else
            Text = VratSuborPodlaDefaultCesty(pCesta, DefaultCesta)
        End If
    End Sub

    Private Function VratSuborPodlaDefaultCesty(pSubor As String, pDefaultCesta As String) As String

        ' Example: with DefaultCesta C:\Img, picking c:\img\a.png matches because the comparison
        ' ignores case, so the result is a.png. Picking C:\Img\Sub\a.png returns the full path,
        ' because only the same folder is shortened, not a subfolder.
        Dim fi As New System.IO.FileInfo(pSubor)
        Dim diPodlaSuboru As New System.IO.DirectoryInfo(fi.DirectoryName)
        Dim diPodlaCesty As New System.IO.DirectoryInfo(pDefaultCesta)

        Dim pathSubor As String = AddBs(diPodlaSuboru.FullName)
        Dim pathCesta As String = AddBs(diPodlaCesty.FullName)

        If String.Equals(pathSubor, pathCesta, StringComparison.OrdinalIgnoreCase) Then
            VratSuborPodlaDefaultCesty = fi.Name
        Else
            VratSuborPodlaDefaultCesty = fi.FullName
        End If


    End Function

    Public Overridable Sub KlikNaNahlad()
        If Text.IsEmpty() Then Exit Sub

        Dim oButtonEditPickNahlad As ButtonEditObrazokNahlad
        Dim lfrmVyber As bXtraForm
        Dim lGetPath As String

        If DefaultCesta.IsEmpty() Then
            lGetPath = Text
        Else
            ' Path.Combine returns Text unchanged when it is already rooted, so a full path stored
            ' by ZmenaCesty still resolves.
            lGetPath = System.IO.Path.Combine(DefaultCesta, Text)
        End If

        ' The preview opens only when the hosting form is a bXtraForm, because its AplikaciaWin is
        ' needed to build the dialog.
        If TypeOf (FindForm()) Is bXtraForm Then

            lfrmVyber = CType(FindForm(), bXtraForm)
            oButtonEditPickNahlad = New ButtonEditObrazokNahlad(lfrmVyber.AplikaciaWin, lGetPath)
            oButtonEditPickNahlad.ShowDialog()
        End If

    End Sub

    Private Sub bButtonEditObrazok_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        SpolFun.ModifyUpDown(e, NoUpAndDown)
    End Sub


    Private Delegate Sub DelZmenaCesty(pCesta As String)

End Class
