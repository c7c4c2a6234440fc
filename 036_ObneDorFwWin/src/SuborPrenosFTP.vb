' A dialog that uploads one local file over an FTP connection given by the caller and shows the
' transfer's progress through the application's progress display. Load sets the title and the path
' editor, then creates the transfer object whose events are handled at the end. The browse button
' replaces the path. OK checks the path, uploads it, and closes the form with an OK result only
' when the upload succeeds; on failure the dialog stays open and shows the error text.
Imports ObneDor.Fw.Base

Public Class SuborPrenosFTP
    Inherits bXtraForm

    ''' <summary>
    ''' Set only by the parameterized constructor, and read on Load for the title and for the
    ''' transfer object.
    ''' </summary>
    Private ReadOnly Pripojenie As Data.tPripojenieFTP
    Private ReadOnly DefaultSubor As String

    ''' <summary>
    ''' Declared WithEvents so the Zaciatok, Priebeh and Koniec handlers below attach when Load
    ''' assigns it.
    ''' </summary>
    Private WithEvents Ftp As Data.PrenosFTP

#Region "Konštruktory"

    Public Sub New()
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte prosím všetky inicializácie v InitializeComponent().
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
                   ByVal pParentForm As Form,
                   ByVal pPripojenie As Data.tPripojenieFTP,
                   ByVal pSubor As String)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte prosím všetky inicializácie v InitializeComponent().
        Me.Icon = pParentForm.Icon
        Pripojenie = pPripojenie
        DefaultSubor = pSubor
    End Sub

#End Region

    Private Sub InicializaciaDesign()
        Me.Text = $"FTP: {Pripojenie.Nazov} ({Pripojenie.Server})"
        BButtonEditSubor.EditValue = DefaultSubor
    End Sub

    Private Sub InicializaciaData()
        Ftp = New Data.PrenosFTP(Pripojenie)
    End Sub

    Private Delegate Sub DelZmenaCesty(ByVal pCesta As String)
    Private Sub ZmenaCesty(ByVal pCesta As String)
        BButtonEditSubor.EditValue = pCesta
    End Sub

    ''' <summary>
    ''' Returns False with a message for an empty path or a missing file, so UploadFile is only
    ''' called for an existing file; otherwise its result and error text are passed through.
    ''' </summary>
    Private Function Upload(ByVal pSubor As String, ByRef pChyba As String) As Boolean
        If pSubor.IsEmpty Then
            pChyba = "Súbor musí byť zadaný!"
            Return False
        End If

        Dim lFi As New IO.FileInfo(pSubor)
        If Not lFi.Exists Then
            pChyba = $"Neexistuje súbor: ""{lFi.FullName}""!"
            Return False
        End If

        Return Ftp.UploadFile(lFi, pChyba)
    End Function


    Private Sub SuborPrenosFTP_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        InicializaciaDesign()
        InicializaciaData()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lDialog As New OpenFileDialog
        lDialog.Filter = "Všetky súbory (*.*)|*.*"
        lDialog.RestoreDirectory = True
        ' The chosen path is written through ZmenaCesty, called with Invoke on the form's thread.
        If lDialog.ShowDialog = DialogResult.OK Then Me.Invoke(New DelZmenaCesty(AddressOf ZmenaCesty), lDialog.FileName)
    End Sub


    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Dim lZaloha As String = String.Empty
        ' lZaloha receives the error text by reference and is shown only when the upload fails.
        If Upload(BButtonEditSubor.EditValue.ToString, lZaloha) Then
            Info.Oznam("FTP prenos bol úspešný.")
        Else
            Info.Zakaz("FTP prenos zlyhal!", lZaloha)
            Return
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub Ftp_Zaciatok(pInfoText As String) Handles Ftp.Zaciatok
        AplikaciaWin.AktualizujProgress(pInfoText, String.Empty, "100", -1, False, False)
    End Sub

    ''' <summary>
    ''' Passes the file name and the percentage to the shared progress display.
    ''' </summary>
    Private Sub Ftp_Priebeh(pSubor As String, pPercenta As Integer) Handles Ftp.Priebeh
        AplikaciaWin.AktualizujProgress(pSubor, String.Empty, String.Empty, pPercenta, False, False)
    End Sub

    Private Sub Ftp_Koniec() Handles Ftp.Koniec
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub
End Class
