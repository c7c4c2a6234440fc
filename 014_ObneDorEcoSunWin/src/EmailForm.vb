' Lets a user compose and send an email prefilled from a tEmail record, with token panels for To,
' copy and hidden recipients and a token editor for file attachments. The constructor loads
' subject, body, recipients and attachments into the controls. The send button writes the edited
' values back into the record and mails the body as HTML. A shared flyout panel can ask the form
' to open an edit window for an object, which a one-second timer defers. Option Compare Text makes
' the string comparisons below, including file path matching, case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data

Public Class EmailForm
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lFormParam As Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The record's body is loaded according to its format: plain text and RTF go straight in, and
    ''' anything else is treated as HTML and converted to RTF through a temporary RichEditControl.
    ''' The editor always holds RTF after this step, which SendEmail relies on.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal ltEmail As tEmail, ByVal lorganizacia As tOrganizacia, ByVal lprevadzka As tPrevadzka, ByVal textOkna As String, ByVal obj As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        otEmail = ltEmail
        organizacia = lorganizacia
        prevadzka = lprevadzka

        BButtonEditPredmet.EditValue = otEmail.Predmet

        If otEmail.formatMailu = Fw.Base.eMailyFormatTela.PlainText Then
            BRichEditControlTelo.Text = otEmail.PoznamkaText
        ElseIf otEmail.formatMailu = Fw.Base.eMailyFormatTela.Rtf Then
            BRichEditControlTelo.RtfText = otEmail.PoznamkaText
        Else
            'html - rtf
            ldxrich = New RichEditControl()
            ldxrich.HtmlText = otEmail.PoznamkaText
            BRichEditControlTelo.RtfText = ldxrich.RtfText
            ldxrich.Dispose()
        End If

        ' The record's session is cast to UnitOfWorkEcoSun, so the record must belong to that kind
        ' of unit of work. One organisation query and one flyout panel are shared by all three
        ' recipient panels.
        lOtEmailSession = DirectCast(otEmail.Session, UnitOfWorkEcoSun)
        Dim lquery = Fw.Data.DataSpolFun.GetQuery(Of tOrganizacia)(lOtEmailSession)

        Dim lobFlyoutPanel = New bFlyoutPanelEmail()
        lobFlyoutPanel.OwnerControl = Me
        lobFlyoutPanel.FuncAktualizujUI = AddressOf NastavNadpis
        UPanelTokenEmailAdresyKomu.obFlyoutPanel = lobFlyoutPanel
        UPanelTokenEmailAdresyKomu.queryOrg = lquery
        UPanelTokenEmailAdresyKomu.InitAsParent(organizacia, lOtEmailSession, AplikaciaWin, "Komu ..")
        ' Only the To panel is prefilled from the record's list, and only when that list exists.
        ' The copy and hidden panels start empty.
        If Not otEmail Is Nothing Then
            If Not otEmail.listek Is Nothing Then
                UPanelTokenEmailAdresyKomu.NaplnZoznamzListu(otEmail.listek, prevadzka, obj)
            End If
        End If
        UPanelTokenEmailAdresyKopie.obFlyoutPanel = lobFlyoutPanel
        UPanelTokenEmailAdresyKopie.queryOrg = lquery
        UPanelTokenEmailAdresyKopie.InitAsParent(organizacia, lOtEmailSession, AplikaciaWin, My.Resources.Pro_EmailForm_Kopia)
        UPanelTokenEmailAdresySkryte.obFlyoutPanel = lobFlyoutPanel
        UPanelTokenEmailAdresySkryte.queryOrg = lquery
        UPanelTokenEmailAdresySkryte.InitAsParent(organizacia, lOtEmailSession, AplikaciaWin, My.Resources.Pro_EmailForm_Skryta)

        naplnprilohy()
        ' The window caption changes only when a caption text was passed in.
        If Not String.IsNullOrEmpty(textOkna) Then
            Me.Text = String.Format(My.Resources.Pro_EmailForm_Email0, textOkna)
        End If
    End Sub
    ''' <summary>
    ''' The flyout panel calls this when an object should be edited. It only stores the object and
    ''' starts the timer, so the edit window opens about a second later, after the callback has
    ''' returned. If it is called again before the tick, the most recent object is the one opened.
    ''' </summary>
    Private Function NastavNadpis(ByVal object1 As Fw.Data.XPObjectObneDor) As Boolean
        If timer Is Nothing Then
            timer = New Timer
            timer.Interval = 1000
        End If
        timer.Enabled = True
        lnovyob = object1
    End Function
    Dim lnovyob As Fw.Data.XPObjectObneDor

    Private WithEvents timer As Timer
    ''' <summary>
    ''' The timer is stopped first so each request opens a single edit window. The stored object is
    ''' then cleared.
    ''' </summary>
    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        timer.Enabled = False
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(lnovyob, Nothing, AplikaciaWin, Nothing, Fw.Win.EditMod.Editacia, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        lnovyob = Nothing
    End Sub

    Private Sub edtTo_ValidateToken(sender As Object, e As TokenEditValidateTokenEventArgs) Handles TokenEditPrilohy.ValidateToken
        If e.Value Is Nothing Then
            e.IsValid = False
            Return
        End If
        e.IsValid = True
    End Sub

    ''' <summary>
    ''' Each attachment from the record goes through the same duplicate check as PridajSubor.
    ''' Afterwards the bound list becomes the editor's selected value.
    ''' </summary>
    Private Sub naplnprilohy()
        TokenEditPrilohy.Properties.EditMode = TokenEditMode.Manual
        If Not otEmail.Prilohy Is Nothing Then
            For Each fi In otEmail.Prilohy
                Dim neznamtoken = mamToke(fi)
                If neznamtoken Is Nothing Then
                    TokenEditPrilohy.Properties.Tokens.Add(New TokenEditToken(fi.Name, fi))
                    TokenaList.Add(fi)
                Else
                    Dim fs = mamTokeVListe(fi)
                    If fs Is Nothing Then
                        TokenaList.Add(CType(neznamtoken.Value, FileInfo))
                    End If
                End If
            Next
        End If
        TokenEditPrilohy.EditValue = TokenaList
    End Sub
    Private Sub tokenEdit1_ValidateToken(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TokenEditValidateTokenEventArgs) Handles TokenEditPrilohy.ValidateToken
        If String.IsNullOrEmpty(e.Description) Then
            e.IsValid = False
            Return
        End If

        e.IsValid = True
    End Sub
    ''' <summary>
    ''' Holds the attachments currently selected in the token editor and is bound as its EditValue.
    ''' The editor's Tokens collection holds every file it knows about. A file can be in Tokens
    ''' without being in this list, for example after the user removes it from the selection.
    ''' </summary>
    Private TokenaList As System.ComponentModel.BindingList(Of FileInfo) = New System.ComponentModel.BindingList(Of FileInfo)
    Private Sub bsimpPrilohy_Click(sender As Object, e As EventArgs) Handles bsimpPrilohy.Click
        Dim vybran As System.Windows.Forms.OpenFileDialog = New OpenFileDialog()


        vybran.Filter = My.Resources.Pro_EmailForm_Subory
        vybran.Title = My.Resources.Pro_EmailForm_VyberteSubor
        vybran.Multiselect = True

        Dim vybsubor As String = String.Empty

        If vybran.ShowDialog() = DialogResult.OK Then
            Dim length = vybran.FileNames.Length
            If length < 1 Then Return
            For Each cesta As String In vybran.FileNames
                vybsubor = cesta
                PridajSubor(vybsubor)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Handles three cases. An unknown path creates a token and is selected. A known path that is
    ''' not selected reuses the existing token's FileInfo and selects it again. A path that is
    ''' already selected changes nothing. Adding C:\a.txt twice therefore leaves one token and one
    ''' list entry.
    ''' </summary>
    Private Sub PridajSubor(vybsubor As String)
        Dim infof As New FileInfo(vybsubor)
        Dim neznamtoken = mamToke(infof)
        If neznamtoken Is Nothing Then
            TokenEditPrilohy.Properties.Tokens.Add(New TokenEditToken(infof.Name, infof))
            TokenaList.Add(infof)

        Else
            Dim fs = mamTokeVListe(infof)
            If fs Is Nothing Then
                TokenaList.Add(CType(neznamtoken.Value, FileInfo))
            End If

        End If
    End Sub
    ''' <summary>
    ''' Looks for a token by full path without stopping early, so it returns the last match, or
    ''' Nothing. It assumes every token value is a FileInfo.
    ''' </summary>
    Private Function mamToke(infof As FileInfo) As TokenEditToken
        mamToke = Nothing
        For Each lTokenEditToken As TokenEditToken In TokenEditPrilohy.Properties.Tokens
            If CType(lTokenEditToken.Value, FileInfo).FullName = infof.FullName Then
                mamToke = lTokenEditToken
            End If
        Next
    End Function
    Private Function mamTokeVListe(infof As FileInfo) As FileInfo
        mamTokeVListe = Nothing
        For Each lFileInfo As FileInfo In TokenaList
            If lFileInfo.FullName = infof.FullName Then
                mamTokeVListe = lFileInfo
            End If
        Next
    End Function
    Private otEmail As tEmail
    Private organizacia As tOrganizacia
    Private prevadzka As tPrevadzka
    Private lOtEmailSession As UnitOfWorkEcoSun


    ''' <summary>
    ''' The recipients, subject and attachments are copied into the record before sending. If
    ''' sending fails, the form stays open with the user's input intact.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPosli.Click
        otEmail.Komu = UPanelTokenEmailAdresyKomu.dajVybraneEmailyZoznam()
        otEmail.KopiaEmail = UPanelTokenEmailAdresyKopie.dajVybraneEmailyZoznam()
        otEmail.Skryte = UPanelTokenEmailAdresySkryte.dajVybraneEmailyZoznam()
        otEmail.Predmet = CStr(BButtonEditPredmet.EditValue)
        otEmail.zoznampriloh = dajprilohyZoznam()

        If Not SendEmail() Then Return

        ' Set only after a successful send, so code holding the form can tell a sent email from a
        ' cancelled one.
        poslalSom = True
        Me.Close()

    End Sub

    Public poslalSom As Boolean = False
    Private ldxrich As RichEditControl

    ''' <summary>
    ''' The RTF body is turned into HTML through a temporary control, and the message is always sent
    ''' as HTML by direct SMTP. Recipient fields are split on semicolons. The result's first item
    ''' reports success, and the second item is shown in the warning when sending fails.
    ''' </summary>
    Private Function SendEmail() As Boolean
        ldxrich = New RichEditControl()
        ldxrich.RtfText = BRichEditControlTelo.RtfText
        Dim htmlhtm = ldxrich.HtmlText
        Dim mailKu() = otEmail.Komu.Split(";"c)
        Dim mailKo() = otEmail.KopiaEmail.Split(";"c)
        Dim mailSk() = otEmail.Skryte.Split(";"c)
        ldxrich.Dispose()
        Dim vraty = MailyEcoSun.PosliVratVysledok(mailKu, mailKo, mailSk, otEmail.Predmet, htmlhtm, Fw.Base.eMailyFormatTela.Html, Fw.Base.eMailySposobOdoslania.SmtpDirectSend, otEmail.zoznampriloh)
        If Not vraty.Item1 Then Fw.Win.Info.Vystraha(New String() {My.Resources.Pro_EmailForm_EmailNieJeMozneOdoslat, vraty.Item2})
        Return vraty.Item1
    End Function

    Private Function ConvertStringToByteArray(str As String) As Byte()
        Dim objUTF8 As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        Return objUTF8.GetBytes(str)
    End Function

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the selected attachments into an array. With no attachments the bounds come out as
    ''' -1, which gives an empty array.
    ''' </summary>
    Public Function dajprilohyZoznam() As FileInfo()
        Dim zoz(TokenaList.Count - 1) As FileInfo
        For ix As Integer = 0 To TokenaList.Count - 1
            zoz(ix) = TokenaList(ix)
        Next
        Return zoz
    End Function

    ''' <summary>
    ''' The timer is stopped and disposed so a pending tick cannot open an edit window after the
    ''' form has closed.
    ''' </summary>
    Private Sub EmailForm_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If timer Is Nothing = False Then
            timer.Enabled = False
            timer.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+click on an attachment token shows the file's name and full path.
    ''' </summary>
    Private Sub TokenEdit1_Properties_TokenClick(sender As Object, e As TokenEditTokenClickEventArgs) Handles TokenEditPrilohy.Properties.TokenClick
        Dim ctrlPressed = (Control.ModifierKeys And Keys.Control) = Keys.Control
        If ctrlPressed Then
            If Not e.Value Is Nothing AndAlso TypeOf e.Value Is FileInfo Then
                Dim fileInfo = CType(e.Value, FileInfo)
                Fw.Win.Info.Oznam(New String() {fileInfo.Name, fileInfo.FullName})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking an attachment token starts a process with the file's path as the file name,
    ''' working in the file's own folder. Nothing happens if the file no longer exists on disk.
    ''' </summary>
    Private Sub TokenEdit1_Properties_TokenDoubleClick(sender As Object, e As TokenEditTokenClickEventArgs) Handles TokenEditPrilohy.Properties.TokenDoubleClick
        If Not e.Value Is Nothing AndAlso TypeOf e.Value Is FileInfo Then
            Dim fileInfo = CType(e.Value, FileInfo)
            If fileInfo Is Nothing = False Then
                Dim p As New System.Diagnostics.Process
                If (fileInfo.Exists = False) Then Return
                p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                p.StartInfo.FileName = fileInfo.FullName
                p.StartInfo.WorkingDirectory = fileInfo.DirectoryName
                p.Start()
            End If
        End If
    End Sub
End Class
