' A dialog for sending a license request string taken from a WinLicencie object. The constructor
' reads that string once into LicencnyString and shows it in the memo. The buttons then hand it on
' by email, to a file, to the clipboard, to a printable report or to online activation. Email,
' file save and online activation use the stored property, while the clipboard, report and tooltip
' read the memo's current text.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports DevExpress.Utils.Design
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Layout
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Public Class AktivaciaPosliLicencie
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' Required by every handler except cancel, file save and dajPrec; the tooltip handler is the
    ''' only one that checks it for Nothing.
    ''' </summary>
    Private oText_XML As WinLicencie

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lText_XML As WinLicencie)
        MyBase.New(lAplikaciaWin)

        ' Vo volaní InitializeComponent() sa vykoná všetka inicializácia komponentu.
        Me.InitializeComponent()

        Me.oText_XML = lText_XML
        ' Captured once here, so later edits in the memo do not change what email, file save or
        ' online activation send.
        Me.LicencnyString = oText_XML.getLicString

        BMemoEditLicencie.Text = LicencnyString
        BTextEditEmail.Text = "aktivacia@licencie.example"
        ' CType raises an InvalidCastException if WriteLic returns something that is not a
        ' tLicencieBase.
        BTextEdit1.Text = CType(oText_XML.WriteLic, tLicencieBase).IdZiadosti

    End Sub
    Private _LicencnyString As String
    Public Property LicencnyString() As String
        Get
            Return _LicencnyString
        End Get
        Set(ByVal value As String)
            _LicencnyString = value
        End Set
    End Property

    Private Sub BSimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOK.Click
        posliKluc()
    End Sub
    Private Sub BSimpleButtonZrus_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrus.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub


    Sub posliKluc()

        ' Only an empty address stops here; an address made of spaces passes on to the mailto
        ' link.
        If String.IsNullOrEmpty(BTextEditEmail.Text) Then
            Fw.Win.Info.Vystraha("Zadajte emailovú adresu")
            Return

        End If

        ' Placeholder {0} becomes the body with the license string, and {1} becomes the
        ' organization name followed by its IČO in the subject.
        Const FORMAT_MAILTO As String =
        "?" + _
        "subject=Žiadosť o aktiváciu ObneDor.EcoSun pre firmu {1} &" + _
        "body={0}"
        Dim url As String = String.Format("mailto:" + BTextEditEmail.Text + FORMAT_MAILTO, LicencnyString, oText_XML.oNacitaneDataLic.Organizacia.Nazov + " IČO: " + oText_XML.oNacitaneDataLic.Organizacia.ICO)


        ' Opens the mailto link with the system's default handler; no mail is sent without the
        ' user.
        Process.Start(url)
    End Sub

    Private Shared Sub WriteToFile(ByVal ReadString1 As String)
        Dim f1 As New SaveFileDialog
        f1.Filter = "File(*.SunLic)|*.SunLic"
        f1.Title = "Vyberte cestu kde sa má uložiť licenčný súbor " + DataLicencie.SunLicFileName
        f1.InitialDirectory = "C:\"
        f1.Filter = "File(*.SunLic)|*.SunLic"
        f1.FileName = DataLicencie.SunLicFileName
        f1.FilterIndex = 2
        f1.RestoreDirectory = True

        ' Cancelling the dialog writes nothing and shows no message.
        If f1.ShowDialog() = DialogResult.OK Then
            Dim temp As String = f1.FileName
            Dim confirm As Boolean = True

            If confirm Then
                Dim swrite As System.IO.StreamWriter = Nothing
                ' vytvori nove
                swrite = New System.IO.StreamWriter(f1.FileName)
                ' zapise
                swrite.Write(ReadString1)
                ' zavrie a uvolni
                swrite.Close()
                swrite.Dispose()
                swrite = Nothing
                Fw.Win.Info.Oznam("Licencie boli uložené do súboru " & f1.FileName)
            End If
        End If
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        WriteToFile(LicencnyString)

    End Sub

    ''' <summary>
    ''' Click and DoubleClick both copy the same memo text.
    ''' </summary>
    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.Click
        ' Clipboard.SetText throws if the text is empty, which is not checked here.
        Clipboard.SetText(BMemoEditLicencie.Text)
    End Sub
    Private Sub BSimpleButton3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.DoubleClick
        Clipboard.SetText(BMemoEditLicencie.Text)
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click

        ' The report is bound to a tLicencie collection from a new unit of work and receives the
        ' memo text and the hash code as parameters.
        Dim rs_Licencie_SUN1 As New rpt_Licencie_SUN

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaWin.AplikaciaData)
        Dim col As XPCollectionSun = New XPCollectionSun(uow, GetType(tLicencie))
        col.Session = uow
        rs_Licencie_SUN1.DataSource = col
        rs_Licencie_SUN1.SetReportParametere(BMemoEditLicencie.Text, oText_XML.HasCodeStringu.ToString, String.Empty)


        Dim tool As New ReportPrintTool(rs_Licencie_SUN1, False)
        tool.ShowPreviewDialog()
    End Sub

    Private Sub BSimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton4.Click
        OnlineAktivacia()
    End Sub

    Public ZiadostOid As String = String.Empty
    Public IdZiadosti As String = String.Empty

    ''' <summary>
    ''' The text box shows whatever IdZiadosti holds once the call returns.
    ''' </summary>
    Sub OnlineAktivacia()
        oText_XML.OnlineAktivacia(ZiadostOid, IdZiadosti, LicencnyString)
        BTextEdit1.Text = IdZiadosti
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing and otherwise removes only CR+LF pairs, so "AB" + vbCrLf
    ''' + "CD" becomes "ABCD" while a lone LF stays; a non-string argument makes CType fail.
    ''' </summary>
    Public Shared Function dajPrec(ByVal p1 As Object) As String
        If (p1 Is Nothing) Then Return String.Empty
        Dim pstring As String = CType(p1, String)
        Return pstring.Replace(vbCrLf, String.Empty)
    End Function
    ''' <summary>
    ''' The tooltip is rebuilt on every click and skipped when there is no license object or the
    ''' memo is empty.
    ''' </summary>
    Private Sub BMemoEditLicencie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMemoEditLicencie.Click
        If Me.oText_XML Is Nothing Then
            Return
        End If

        If String.IsNullOrEmpty(BMemoEditLicencie.Text) Then
            Return
        End If
        Dim args As SuperToolTipSetupArgs = New SuperToolTipSetupArgs()
        args.Contents.Text = oText_XML.PripravString(BMemoEditLicencie.Text)


        ' HTML is enabled so markup in the text from PripravString is rendered rather than shown
        ' as raw tags.
        args.AllowHtmlText = DefaultBoolean.True


        BMemoEditLicencie.SuperTip.Setup(args)
        ToolTipController1.ToolTipType = ToolTipType.SuperTip


    End Sub

    Private Sub LayoutControlItem1_Click(sender As Object, e As EventArgs) Handles LayoutControlItem1.Click
        ' Shows the hash code on its own; the report gets the same value through its parameters.
        Fw.Win.Info.Oznam("Hash code:" + oText_XML.HasCodeStringu.ToString)
    End Sub
End Class
