' Shows a preview of an exported HTML report and emails it to addresses the user types. Load
' navigates the browser to the exporter's local file, copies its subject and sets up the send
' button, whose caption and enabled state refresh whenever the address box changes. Send validates
' the addresses and subject, mails the exporter's HtmlInternet content as an HTML body, and closes
' with OK only on success. Exporter is assigned only by the parameterized constructor and is read
' on Load and on send.
Imports ObneDor.Fw.Win

Public Class FormRALRAREXExportReportSpravcuHTML

#Region "Premenne"

    Private ReadOnly Property Exporter As RALRAREXExportReportSpravcuHTML

#End Region

#Region "Vlastnosti"

    Private ReadOnly Property Adresy As List(Of String)
        Get
            If Fw.Data.DataSpolFun.MaHodnotu(BMemoEditAdresy.EditValue) = False Then Return New List(Of String)

            Return Fw.Base.Retazce.VratLenSpravneEmaily(BMemoEditAdresy.EditValue.ToString.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries).ToList).ToList
        End Get
    End Property

#End Region

#Region "Konstruktor"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(pAppWin As Fw.Win.AplikaciaWin,
                   pExporter As RALRAREXExportReportSpravcuHTML,
                   pParentForm As Form)
        MyBase.New(pAppWin)

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().
        Me.Icon = pParentForm.Icon

        Me.Exporter = pExporter
    End Sub

#End Region

#Region "Funkcie - pomocne"

    ''' <summary>
    ''' Checks the addresses before the subject and focuses the first editor that fails, so the user
    ''' can correct it there.
    ''' </summary>
    Private Function Validacia() As Boolean
        If Me.Adresy.Count = 0 Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXExportReportSpravcuHTML_NieSuZadaneZiadnePlatneEmailoveAdresy)
            Me.BMemoEditAdresy.Select()
            Return False
        End If

        If Fw.Data.DataSpolFun.MaHodnotu(Me.BTextEditPredmet.EditValue) = False Then
            Info.Vystraha(My.Resources.Pro_FormRALRAREXExportReportSpravcuHTML_NieJeZadanyPredmetEmailu)
            Me.BTextEditPredmet.Select()
            Return False
        End If

        Return True
    End Function

    Private Function Odoslat() As Boolean
        Cursor.Current = Cursors.WaitCursor
        ' The send runs synchronously between the two cursor changes, with empty first two
        ' arguments and no attachments.
        Dim result As Boolean = Data.MailyEcoSun.Posli(String.Empty, String.Empty, Me.Adresy.ToArray, Me.BTextEditPredmet.Text, Exporter.HtmlInternet.ToString, Fw.Base.eMailyFormatTela.HTML, Fw.Base.eMailySposobOdoslania.RALRAREX, New System.IO.FileInfo() {})
        Cursor.Current = Cursors.Default

        If result = False Then
            Info.Zakaz(My.Resources.Pro_FormRALRAREXExportReportSpravcuHTML_OdoslanieEmailuZlyhalo)
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Pomocne funkcie - design"

    Private Sub TlacitkoOdoslatDesign()
        Dim mThisPocet As Integer = Me.Adresy.Count
        ' Three valid addresses give " (3)" in the caption and an enabled button; none gives an
        ' empty suffix and a disabled button.
        Me.BSimpleButtonOdoslat.Text = String.Format(My.Resources.Pro_FormRALRAREXExportReportSpravcuHTML_Odoslat0, If(mThisPocet > 0, $" ({mThisPocet})", String.Empty))
        Me.BSimpleButtonOdoslat.Enabled = mThisPocet > 0
    End Sub

    Private Sub InicializaciaDesign()
        Me.BWebBrowserTelo.Navigate(Exporter.SuborLocal.FullName)
        Me.BTextEditPredmet.Text = Exporter.Predmet
        Me.TlacitkoOdoslatDesign()
    End Sub

#End Region

#Region "Udalosti"

    Private Sub FormRALRAREXExportReportSpravcuHTML_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.InicializaciaDesign()
    End Sub

    Private Sub BSimpleButtonOdoslat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslat.Click
        ' Either failure returns early, which leaves the dialog open with its input intact.
        If Me.Validacia() = False Then Return
        If Me.Odoslat = False Then Return

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closes without setting DialogResult.
        Me.Close()
    End Sub

    Private Sub BMemoEditAdresy_EditValueChanged(sender As Object, e As EventArgs) Handles BMemoEditAdresy.EditValueChanged
        Me.TlacitkoOdoslatDesign()
    End Sub

#End Region

End Class
