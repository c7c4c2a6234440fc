' Developer test form whose buttons each run one isolated experiment: test e-mails through several
' mail helpers, mail merges of the current user's tasks into RTF or HTML, switching to other
' processes, opening test forms, and dumping settings to debug output. The constructor fills the
' demo editors from one fixed string list. The fiscal interface members start the fiscal printer
' and report whether it allows sales. RichVysledok is shared between MailMergeMasterDetail, which
' replaces it and attaches the variable handler, and the Disposed handler, which disposes it.
' Option Compare Text makes "=" string comparisons case-insensitive, including the "Location"
' check in the variable handler.
Option Compare Text


Imports System.IO
Imports System.Text.RegularExpressions

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Vývojársky formulár s funkciami pre testovanie a vývoj.
''' </summary>
Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    Public WithEvents FileWatcher As FileSystemWatcher

    ''' <summary>
    ''' Receives the merged output of MailMergeMasterDetail. It is created up front, so the Disposed
    ''' handler has an instance to work with even if no merge has run.
    ''' </summary>
    Private RichVysledok As New RichEditDocumentServer()

    ''' <summary>
    ''' Parameterless constructor, as used by the Windows Forms designer.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes the application object to the base form, then fills the demo editors.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lAplikaciaWinEcoSun)
        InitializeComponent()

        ' One three-item list feeds the plain combo box items, both lookup data sources and the
        ' checked-combo items.
        Dim l As New List(Of String)
        l.Add("Peter")
        l.Add("Petra")
        l.Add("Jozef")

        Dim lItem(3) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        Dim I As Integer
        For Each cl In l
            lItem(I) = New DevExpress.XtraEditors.Controls.CheckedListBoxItem(cl, False)
            I = I + 1
        Next


        ' The plain combo box takes the raw strings. The checked combo takes the wrapped items,
        ' each created unchecked (False).
        Me.ComboBoxEdit1.Properties.Items.AddRange(l)
        Me.CheckedComboBoxEdit1.Properties.Items.AddRange(lItem)

        ' Both lookup editors bind straight to the string list as their data source.
        Me.LookUpEdit1.Properties.DataSource = l
        Me.GridLookUpEdit1.Properties.DataSource = l


        ' Binds the button edit to the tOrganizacia persistent type, passing Nothing as the second
        ' argument.
        Me.BButtonEditWithFields1.SetParams(GetType(tOrganizacia), Nothing)
    End Sub
#Region "Interface iFiscalEcoSunForm (Default_FrmEcoSunZakladny)"
    ''' <summary>
    ''' Casts the base AplikaciaData to the EcoSun type. DirectCast throws InvalidCastException if
    ''' the object is of any other type.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return DirectCast(MyBase.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>
    ''' Fetched from the shared application data on every access, always with the argument False.
    ''' </summary>
    Private ReadOnly Property Fiscal() As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property
    ''' <summary>
    ''' Returns True only when the printer starts and also permits sales. Each failure path first
    ''' shows its own message to the user and then returns False.
    ''' </summary>
    Private Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim ChybaInicializacie As String = String.Empty
        ' The display setting is queried separately before and after Start. The wait indicator is
        ' closed only if the second query also returns True.
        If (Me.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Me.ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm())
        ' ChybaInicializacie starts empty and is shown to the user when Start returns False.
        Dim Stav As Boolean = Me.Fiscal.Start(Me.ADE, False, ChybaInicializacie)
        If (Me.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Me.ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        If (Stav = False) Then
            Fw.Win.Info.Zakaz(ChybaInicializacie)
            Return False
        End If

        ' A successful Start is not enough: JeMoznyPredaj must also be True before sales are
        ' allowed.
        If (Me.Fiscal.JeMoznyPredaj = False) Then
            Fw.Win.Info.Vystraha("Fiškálna tlačiareň nie je v stave umožnujúci predaj!")
            Return False
        End If

        Return True
    End Function
#End Region

    ''' <summary>
    ''' Points the file checked combo at a fixed directory when the form loads.
    ''' </summary>
    Public Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BCheckedComboBoxEditSubory1.Adresar = "C:\Users\pnovak\Desktop"
    End Sub

    ''' <summary>
    ''' Handles the form's Disposed event to dispose RichVysledok. It exits first when IsDisposed
    ''' already reports True, and skips disposal when the field is Nothing.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        If Me.IsDisposed = True Then Exit Sub

        If (Not IsNothing(Me.RichVysledok)) Then
            AddHandler Me.RichVysledok.CalculateDocumentVariable, AddressOf Me.RichVysledok_CalculateDocumentVariable
            Me.RichVysledok.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Warns the user, then throws from the click handler. Nothing in this method catches the
    ''' exception.
    ''' </summary>
    Private Sub cmdDummyError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDummyError.Click
        MessageBox.Show("Pozor, bude nasledovať pád aplikácie!", "Chyba", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Throw New Exception("Chyba vyvolaná používateľom!")
    End Sub

    ''' <summary>
    ''' Sends a fixed test message through the mail-server helper, with a plain-format body and no
    ''' attachments.
    ''' </summary>
    Private Sub cmdOdoslatEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMailServer.Click
        MailyServer.Posli("jan.kovac@firma.example", "Ján Kováč", "jan.kovac@firma.example", "", "", "Test, predmet", "Telo správy...", eMailyFormatTela.Normalny, New System.IO.FileInfo() {})
    End Sub

    ''' <summary>
    ''' Sends an RTF-format test message through the Outlook helper. The body contains a line break
    ''' (vbCrLf).
    ''' </summary>
    Private Sub cmdEmailOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmailOutlook.Click
        MailyOutlook.Posli("jan.kovac@firma.example", "", "", "Outlook, test", "Telíčko" & vbCrLf & "2.riadok", eMailyFormatTela.RTF, 0, New IO.FileInfo() {})
    End Sub
    ''' <summary>
    ''' Test message through the Redemption helper, with 0 as the seventh argument.
    ''' </summary>
    Private Sub cmdEmailRedemption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmailRedemption.Click
        MailyRedemption.Posli("jan.kovac@firma.example", "", "", "Redemption, test", "Telíčko", eMailyFormatTela.Normalny, 0, New IO.FileInfo() {})
    End Sub
    ''' <summary>
    ''' Same call as the Redemption test above, except the seventh argument is eMailyCoRobit.Display
    ''' instead of 0.
    ''' </summary>
    Private Sub cmdEmailRedemptionDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmailRedemptionDisplay.Click
        MailyRedemption.Posli("jan.kovac@firma.example", "", "", "Redemption, test", "Telíčko", eMailyFormatTela.Normalny, eMailyCoRobit.Display, New IO.FileInfo() {})
    End Sub

    Private Sub cmdPripomienky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPripomienky.Click
        Dim frm As New frmPripomienky(Me.AplikaciaWinEcoSun)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for an address with a preset default, then sends only if every check passes: the input
    ''' is not empty, the format is valid, and the address belongs to the fixed domain.
    ''' </summary>
    Private Sub cmdEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
        Dim Email As String = String.Empty
        Info.ZadajText("Odoslanie emailu", "Adresa:", Email, "jan.kovac@firma.example", False)
        ' An empty result is treated as the user cancelling.
        If (String.IsNullOrEmpty(Email)) Then
            Info.Vystraha("Zrušené!")
            Exit Sub
        End If
        If (Retazce.EmailJeSpravny(Email) = False) Then
            Info.Vystraha("Zadaná adresa nie je správna!")
            Exit Sub
        End If

        ' String.Contains compares ordinally, so Option Compare Text does not apply. A domain
        ' typed in capitals fails this check.
        If (Email.Contains("@firma.example")) Then
            MailyEcoSun.Posli(Email, "", "", "EcoSun.NET CRM II", "Test", eMailyFormatTela.Normalny, eMailySposobOdoslania.Normalny, New IO.FileInfo() {})
        Else
            Info.Vystraha("Odosielanie je povolené len do domény ""@firma.example""!")
        End If
    End Sub

    Private Sub cmdMailMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMailMerge.Click
        MailMergeJeden()
    End Sub
    ''' <summary>
    ''' Loads the current user's tasks, puts only the first one into an untyped collection, merges
    ''' it into the template and sends the result as the HTML body. When the user has no tasks,
    ''' ULOHY(0) throws.
    ''' </summary>
    Private Sub MailMergeJeden()
        Dim myUnitOfWork As New UnitOfWorkEcoSun(Me.AplikaciaData)

        ' The "?" placeholder is bound to the current user's Oid, selecting tasks where that user
        ' is responsible.
        Dim ULOHY As New XPCollectionSun(Of tUloha)(myUnitOfWork, CriteriaOperator.Parse("Zodpovedny.Oid=?", Me.AplikaciaData.AktualnyUzivatel.Oid))
        Dim TXT As String
        Dim UU As New XPCollectionSun(myUnitOfWork, GetType(tUloha), False)
        UU.Add(ULOHY(0))
        TXT = MailyMerge.Jeden(Me.AplikaciaData, UU, "MailyMerge_FinalneSchvalenie.rtf", False, False)

        MailyEcoSun.Posli("jan.kovac@firma.example", "", "", "MailMergeJeden", TXT, eMailyFormatTela.HTML, eMailySposobOdoslania.Normalny, New FileInfo() {})
    End Sub
    ''' <summary>
    ''' Merges all of the current user's tasks through the given RTF template into one document and
    ''' mails its HTML text.
    ''' </summary>
    Private Sub MailMergeMulti(ByVal SuborRtf As String)
        Dim myUnitOfWork As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim ULOHY As New XPCollectionSun(Of tUloha)(myUnitOfWork, CriteriaOperator.Parse("Zodpovedny.Oid=?", Me.AplikaciaData.AktualnyUzivatel.Oid))

        Dim r As New RichEditDocumentServer()
        Dim rv As New RichEditDocumentServer()

        r.LoadDocument(SuborRtf, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        r.Options.MailMerge.DataSource = ULOHY
        ' ViewMergedData makes the template show field values from the data source instead of
        ' field codes.
        r.Options.MailMerge.ViewMergedData = True
        r.Options.Export.Html.EmbedImages = True ' By default, this option is set to false.

        ' Writes the merged result into rv's document; its HtmlText becomes the mail body.
        r.Document.MailMerge(rv.Document)
        MailyEcoSun.Posli("jan.kovac@firma.example", "", "", "Multi", rv.Document.HtmlText, eMailyFormatTela.HTML, eMailySposobOdoslania.Normalny, New FileInfo() {})
    End Sub

    Private Sub cmdMailMergeMasterDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMailMergeMasterDetail.Click
        MailMergeMasterDetail()
    End Sub
    ''' <summary>
    ''' Merges the current user's tasks through an RTF template and saves the merged document to
    ''' disk.
    ''' </summary>
    Private Sub MailMergeMasterDetail()
        Dim myUnitOfWork As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim ULOHY As New XPCollectionSun(Of tUloha)(myUnitOfWork, CriteriaOperator.Parse("Zodpovedny.Oid=?", Me.AplikaciaData.AktualnyUzivatel.Oid))


        Dim r As New RichEditDocumentServer()
        Dim rv As New RichEditDocumentServer()
        ' Each run creates a fresh result server. The Disposed handler later disposes whichever
        ' instance the field holds at that time.
        RichVysledok = New RichEditDocumentServer()
        ' Attached before MailMerge, so the handler is in place whenever the result document
        ' calculates its variables.
        AddHandler Me.RichVysledok.CalculateDocumentVariable, New CalculateDocumentVariableEventHandler(AddressOf Me.RichVysledok_CalculateDocumentVariable)

        r.LoadDocument("D:\Temp\MM\MM.rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        r.Options.MailMerge.DataSource = ULOHY
        r.MailMerge(RichVysledok.Document)
        RichVysledok.SaveDocument("D:\Temp\MM\MMV.rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)
    End Sub
    ''' <summary>
    ''' Supplies a value only for the variable named "Location", matched case-insensitively under
    ''' Option Compare Text. The value is the first argument, a space, and Now formatted with the
    ''' current culture. Handled = True makes the server use that value; any other variable name is
    ''' left to default handling.
    ''' </summary>
    Private Sub RichVysledok_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs)
        If e.VariableName = "Location" Then
            e.Value = e.Arguments(0).Value & " " & Now.ToString()
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Loads the task template, binds it to the current user's tasks with images embedded in the
    ''' HTML export, and reads the HTML text into a local.
    ''' </summary>
    Private Sub cmdMailMergeImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMailMergeImages.Click
        Dim myUnitOfWork As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim ULOHY As New XPCollectionSun(Of tUloha)(myUnitOfWork, CriteriaOperator.Parse("Zodpovedny.Oid=?", Me.AplikaciaData.AktualnyUzivatel.Oid))

        Dim rt As New RichEditDocumentServer()
        rt.LoadDocument("C:\Users\jkovac\Documents\Visual Studio 2010\Projects\VB\EcoSun\Default\Šablóny\MailyMerge_NovaUloha.rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        rt.Options.Export.Html.EmbedImages = True ' By default, this option is set to false.
        rt.Options.MailMerge.DataSource = ULOHY
        rt.Options.MailMerge.ViewMergedData = True

        Dim TEXT As String = rt.Document.HtmlText
    End Sub

    ''' <summary>
    ''' Brings the application found by the given name to the foreground.
    ''' </summary>
    Private Sub cmdFindWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindWindow.Click
        Systemove.PrepniAplikaciu("EcoSun.NET")
    End Sub
    ''' <summary>
    ''' Switches to the process found by the given name.
    ''' </summary>
    Private Sub cmdPrepniProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrepniProcess.Click
        Systemove.PrepniProcess("speedy")
    End Sub

    ''' <summary>
    ''' Opens the grid test form without a modal wait.
    ''' </summary>
    Private Sub cmdGridTestovanie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridTestovanie.Click
        Dim frm As New GridTestovanie(AplikaciaWin)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Shows the MySQL host name resolved through a new unit of work.
    ''' </summary>
    Private Sub cmdOchranaTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOchranaTest.Click
        Dim myUnitOfWork As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Info.Oznam(DataSpolFun.VratMySQLHostName(myUnitOfWork))
    End Sub

    ''' <summary>
    ''' Removes each &lt;...&gt; tag non-greedily. The (.|\n) alternation is needed because "." does
    ''' not match a newline, so tags split across lines are also removed. Example:
    ''' "&lt;b&gt;Hi&lt;/b&gt;" followed by "&lt;br" and a newline then "/&gt;" leaves just "Hi".
    ''' </summary>
    Private Function StripHTML(ByVal html As String) As String
        Return Regex.Replace(html, "<(.|\n)*?>", String.Empty)
    End Function

    Private Sub BSimpleButtonRE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonRE.Click


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click

    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the PokusWinExpl test form without a modal wait.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        Dim frm As New PokusWinExpl(AplikaciaWin)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Starts the scan watcher through the application's timer manager.
    ''' </summary>
    Private Sub cmdSablony_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSablony.Click
        Me.AplikaciaWinEcoSun.ManageTimersEcoSun.StartTBGScanWatcher1()
    End Sub

    Private Sub cmdImportKarty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportKarty.Click

    End Sub

    ''' <summary>
    ''' Opens the scanner form modally.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim frm As New FormScanner(Me.AplikaciaWin)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs the Oasis code-list import for the Rok2020 conversion.
    ''' </summary>
    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.Click
        DatoveFunkcieOasis.ImportCiselnikovOasis(Me.AplikaciaDataEcoSun, eRocneKonverzie.Rok2020)
    End Sub

    ''' <summary>
    ''' Reports the application directory and whether it is writable, shown as True or False.
    ''' </summary>
    Private Sub cmdPrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrava.Click
        Dim Adresar As String = Me.AplikaciaData.Cesty.Adresar
        Dim MozneUlozit As Boolean = Subory.AdresarMoznyZapis(Adresar)
        Info.Oznam(String.Format("Adresár: ""{0}"": {1}.", Adresar, MozneUlozit))
    End Sub
    ''' <summary>
    ''' Creates one tOrganizacia in a new unit of work and sets two fields. The object is persisted
    ''' only when CommitChanges runs.
    ''' </summary>
    Private Sub test()
        Dim myUnitOfWork As New UnitOfWorkSun(Me.AplikaciaDataEcoSun)

        Dim OBLASTI As New tOrganizacia(myUnitOfWork)
        OBLASTI.Nazov = "Moja firma"
        OBLASTI.EswID = "4545454"
        myUnitOfWork.CommitChanges()
    End Sub

    Private Sub btnXpoXml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnXpoXml.Click


    End Sub

    ''' <summary>
    ''' Prints the user's search settings to debug output under three headings: shop 1–5, Oasis
    ''' sales 1–5 and Oasis purchase 1–4.
    ''' </summary>
    Private Sub BSimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton4.Click
        SpolFun.DebugPrint("SHOP")
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5.ToString)
        SpolFun.DebugPrint("OASIS, odbyt")
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5.ToString)
        SpolFun.DebugPrint("OASIS, nákup")
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup1.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup2.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup3.ToString)
        SpolFun.DebugPrint(Me.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup4.ToString)
    End Sub

    ''' <summary>
    ''' Compares String.IsNullOrEmpty with the IsEmpty extension and feeds comma-decimal,
    ''' dot-decimal and integer strings to the conversion extensions. The results are kept in locals
    ''' only.
    ''' </summary>
    Private Sub PouzitieExtension()
        Dim s As String = String.Empty
        Dim d As String = "12,34"
        Dim do_ As String = "56.78"
        Dim ie As String = "901"
        If (String.IsNullOrEmpty(s)) Then
            Debug.Print("Je prázdny")
        End If
        If (s.IsEmpty) Then                         'ROZŠÍRENIE
            Debug.Print("Je prázdny")
        End If
        Dim kurz_D As Decimal = d.ToDecimal
        Dim kurz_Do As Double = do_.ToDouble
        Dim kurz_ie As Integer = ie.ToInteger
        kurz_D = "123,456".ToDecimal
        kurz_Do = "654.321".ToDouble
    End Sub

    Private Sub BSimpleButtonExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonExtension.Click
        PouzitieExtension()
    End Sub
    ''' <summary>
    ''' Persists between clicks and selects the icon shape; it stays within 1 to 4.
    ''' </summary>
    Dim ii As Integer = 1
    Private Sub BSimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton5.Click
        Dim max As Boolean = True
        Dim img As New Bitmap(16, 16)
        Dim points As Point()
        points = Nothing
        ' Incremented before use: starting from 1, clicks give 2, 3, 4, then 5 wraps to 1, so the
        ' cycle runs 2, 3, 4, 1.
        ii += 1
        If ii >= 5 Then ii = 1
        Select Case ii
            Case 1
                ' Each case is an L-shaped hexagon that fills three quadrants of the 16×16 bitmap.
                ' The empty quadrant is bottom-left for case 1, top-left for 2, top-right for 3
                ' and bottom-right for 4, so successive clicks move it clockwise.
                points = New Point() {New Point(0, 0), New Point(16, 0), New Point(16, 16), New Point(8, 16), New Point(8, 8), New Point(0, 8)}
            Case 2
                points = New Point() {New Point(8, 0), New Point(16, 0), New Point(16, 16), New Point(0, 16), New Point(0, 8), New Point(8, 8)}
            Case 3
                points = New Point() {New Point(16, 8), New Point(16, 16), New Point(0, 16), New Point(0, 0), New Point(8, 0), New Point(8, 8)}
            Case 4
                points = New Point() {New Point(16, 8), New Point(8, 8), New Point(8, 16), New Point(0, 16), New Point(0, 0), New Point(16, 0)}
        End Select

        ' The Using block disposes the Graphics object once the polygon is drawn into the bitmap.
        Using g As Graphics = Graphics.FromImage( _
        DirectCast(img, Image))
            g.FillPolygon(Brushes.Red, points)
        End Using
        Dim stream As New MemoryStream
        ' GetHicon creates a Windows icon handle from the bitmap, and FromHandle wraps it as the
        ' form's icon.
        Me.Icon = System.Drawing.Icon.FromHandle(img.GetHicon)



    End Sub
End Class
