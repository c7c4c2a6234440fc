' Shows a licence activation key in a dialog and offers several ways to pass it to a customer: an
' email draft, a .SunKey file, the clipboard, a printed report or web activation. The constructor
' stores the licence object and fills the key memo and the customer email field. The remaining
' handlers read from that stored object or from the memo. Copying works from a button, a
' double-click or Ctrl+C on the memo, and clicking the memo shows the key as a formatted super
' tooltip.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI


Namespace Global.ObneDor.SelneRix.Win
Public Class AktivaciaPosliKluc
    ''' <summary>
    ''' Licence data given to the constructor and read by the mail, report, web activation and
    ''' tooltip handlers for the key, request and organisation details.
    ''' </summary>
    Private oText_XML As WinLicencie

    ''' <summary>
    ''' Web activation is offered only when the licence object carries a request. The email then
    ''' comes from that request, otherwise from the organisation's mail contact, and stays empty
    ''' when neither exists, so sending later shows a warning.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lText_XML As WinLicencie)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.oText_XML = lText_XML
        BMemoEditLicencie.Text = Me.oText_XML.LicencnyKluc

        If Me.oText_XML.otLicencieZiadost Is Nothing Then BSimpleButtonWebAkt.Enabled = False

        If Me.oText_XML.otLicencieZiadost IsNot Nothing Then
            BTextEditEmail.Text = oText_XML.otLicencieZiadost.Email
        Else
            If lText_XML.oNacitaneDataLic.Organizacia.Mail IsNot Nothing Then BTextEditEmail.Text = lText_XML.oNacitaneDataLic.Organizacia.Mail.Cislo
        End If

    End Sub

    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
        PosliKluc()
        Exit Sub
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrus.Click
        ' A Cancel result tells the caller that the dialog was dismissed without sending.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Exit Sub
    End Sub

    Sub PosliKluc()

        If String.IsNullOrEmpty(BTextEditEmail.Text) Then
            Info.Vystraha("Zadajte emailovú adresu zákazníka")
            Exit Sub
        End If

        ' The address is joined directly into the format text. Then {1} fills the company part of
        ' the subject and {0} the body. For example, name X and IČO 123 give a subject ending "pre
        ' firmu X IČO: 123" and a body holding the key.
        Dim controlString = String.Format("mailto:" & BTextEditEmail.Text & "?subject=Aktivačný kľúč pre ObneDor.SelneRix pre firmu {1} &body={0} ", oText_XML.LicencnyKluc, oText_XML.oNacitaneDataLic.Organizacia.Nazov & " IČO: " & oText_XML.oNacitaneDataLic.Organizacia.ICO)

        ' Starting a mailto URI passes it to the system's default mail client, which opens a
        ' draft; nothing is sent from here.
        System.Diagnostics.Process.Start(controlString)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Asks for a target path, offering the .SunKey filter and the default key file name. It then
    ''' writes the text there, replacing any existing file, and reports the saved path.
    ''' </summary>
    Private Shared Sub WriteToFile(ReadString1 As String)

        Dim oFileDial As New SaveFileDialog() With {.Title = "Vyberte cestu kde sa má uložiť súbor s aktivačným kľúčom " & DataLicencie.SunkeyFileName, .InitialDirectory = "C:\", .Filter = "File(*.SunKey)|*.SunKey", .FileName = DataLicencie.SunkeyFileName, .FilterIndex = 2, .RestoreDirectory = True}

        If oFileDial.ShowDialog() = DialogResult.OK Then

            Dim AFile As String = oFileDial.FileName

            Dim lFileExists As Boolean = True

            If lFileExists Then
                Dim filewriter As System.IO.StreamWriter = Nothing
                filewriter = New System.IO.StreamWriter(oFileDial.FileName)
                filewriter.Write(ReadString1)
                filewriter.Close()
                filewriter.Dispose()
                filewriter = Nothing
                Info.Oznam("Aktivačný kľúč bol uložený do súboru " & oFileDial.FileName)
            End If

        End If


    End Sub
    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        WriteToFile(Me.oText_XML.LicencnyKluc)
    End Sub


    Private Sub BSimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton3.Click
        Clipboard.SetText(BMemoEditLicencie.Text)
    End Sub

    Private Sub BMemoEditLicencie_DoubleClick(sender As Object, e As EventArgs) Handles BMemoEditLicencie.DoubleClick
        Clipboard.SetText(BMemoEditLicencie.Text)

    End Sub

    ''' <summary>
    ''' The report is bound to a tLicencie collection through a new unit of work. It receives the
    ''' memo text, a "name IČO: number" line and the licence XML as parameters before a modal
    ''' preview opens.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton2.Click
        Dim rptac As New rpt_Licencie_SUN

        Dim lUnitOfWork As New UnitOfWorkSelneRix(AplikaciaWin.AplikaciaData)

        Dim lXPColletion = New XPCollectionSun(lUnitOfWork, GetType(tLicencie))
        lXPColletion.Session = lUnitOfWork
        rptac.DataSource = lXPColletion
        Dim lOrganizacia As String = oText_XML.oNacitaneDataLic.Organizacia.Nazov & " IČO: " & oText_XML.oNacitaneDataLic.Organizacia.ICO
        rptac.SetReportParametere(BMemoEditLicencie.Text, lOrganizacia, oText_XML.LicencnyXml)

        Dim pt As New ReportPrintTool(rptac, False)
        pt.ShowPreviewDialog()

    End Sub

    Private Sub BSimpleButtonWebAkt_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonWebAkt.Click
        oText_XML.WebAktivacia(False)

    End Sub

    ''' <summary>
    ''' Ctrl+C copies the whole key, not just the selected part, because the full memo text goes to
    ''' the clipboard.
    ''' </summary>
    Private Sub BMemoEditAK_KeyDown(sender As Object, e As KeyEventArgs) Handles BMemoEditLicencie.KeyDown
        If e.KeyCode = Keys.C AndAlso e.Control Then
            Clipboard.SetText(BMemoEditLicencie.Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds the tooltip on each click from the current memo text, run through PripravString and
    ''' shown with HTML markup allowed. Nothing happens for an empty memo or a missing licence
    ''' object.
    ''' </summary>
    Private Sub BMemoEditLicencie_Click(sender As Object, e As EventArgs) Handles BMemoEditLicencie.Click
        If oText_XML Is Nothing Then Exit Sub

        If Not String.IsNullOrEmpty(BMemoEditLicencie.Text) Then

            Dim s = New SuperToolTipSetupArgs()
            s.Contents.Text = oText_XML.PripravString(BMemoEditLicencie.Text)
            s.AllowHtmlText = DefaultBoolean.True
            BMemoEditLicencie.SuperTip.Setup(s)

            ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip

        End If
    End Sub

End Class
End Namespace
