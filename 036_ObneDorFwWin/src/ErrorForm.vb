' Shows a caught exception in a dialog, choosing a short warning layout or a full error layout
' with the exception type and call stack, based on what GlobalDataError.DajErrorTextPrePouzivatela
' leaves in three local variables. The exception stored by the constructor is later read again by
' the mail button. On load, the form may start a timer whose single tick sends a report through
' MonitorBackgroundWorker, built from the texts already shown in the memo and label. The buttons
' close the form, send mail with a mailto fallback, end the process or restart the application.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Formulár na zobrazenie chyby s možnosťou odoslania hlásenia o chybe
''' </summary>
Partial Public Class ErrorForm
    Inherits bXtraForm

#Region "moje Premenne"
    ''' <summary>
    ''' Set only by the constructor that takes an exception; with the other constructors it stays
    ''' Nothing, and the mail button reads it.
    ''' </summary>
    Private ex As Exception
    ''' <summary>
    ''' A new worker is created on each report send.
    ''' </summary>
    Private Moni As MonitorBackgroundWorker
#End Region

#Region "Initialize a Loading"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(
                  ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Zobrazí popis výnimky a jej zásobník volaní
    ''' </summary>
    ''' <param name="exc"></param>
    ''' <param name="funkcia"></param>
    Public Sub New(
                   ByVal exc As Exception,
                   ByVal funkcia As String,
                   ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Opacity = 1
        Me.Icon = Global.ObneDor.Fw.Win.AplikaciaWin.MainForm?.Icon

        ex = exc
        Me.AplikaciaWin = lAplikaciaWin

        Dim ConnectionString As String = My.Resources.Neexistuje
        Dim DataLayerState As String = ""
        If Me.AplikaciaWin.AplikaciaData.DefaultDataLayerSun IsNot Nothing Then
            ConnectionString = Me.AplikaciaWin.AplikaciaData.DefaultDataLayerSun.ConnectionSun.ConnectionString
            DataLayerState = Me.AplikaciaWin.AplikaciaData.DefaultDataLayerSun.ConnectionSun.State.ToString
        End If

        ' When the outer message is not empty, an inner exception's message takes precedence; an
        ' empty outer message is shown as is, even if an inner exception exists.
        If Not String.IsNullOrEmpty(ex.Message) Then
            If ex.InnerException IsNot Nothing Then
                BMemoPopis.Text = $"{ex.InnerException.Message}{vbCrLf}{funkcia}"
            Else
                BMemoPopis.Text = $"{ex.Message}{vbCrLf}{funkcia}"
            End If
        Else
            BMemoPopis.Text = $"{ex.Message}{vbCrLf}{funkcia}"
        End If

        Dim mNeOrezatString As Boolean = False
        Dim mNeZobrazovatStackTrace As Boolean = False
        Dim mNovyText As String = String.Empty
        ' This call receives the current memo text, and the three locals are read after it. A
        ' non-empty mNovyText replaces the description but is still followed by funkcia.
        GlobalDataError.DajErrorTextPrePouzivatela(mNeOrezatString, mNeZobrazovatStackTrace, mNovyText, ex, lAplikaciaWin?.AplikaciaData, BMemoPopis.Text)

        If Not String.IsNullOrEmpty(mNovyText) Then
            BMemoPopis.Text = $"{mNovyText}{vbCrLf}{funkcia}"
        End If

        ' The compact 533x250 "Pozor" layout hides the type label and five layout items. Otherwise
        ' the form is 533x513, titled "Chyba", and shows the full exception type name.
        If mNeOrezatString Then
            Me.Size = New Size(533, 250)
            Me.Text = "Pozor"
            LayoutControlGroup2.TextVisible = False
            LayoutControlItem4.TextVisible = False
            BLabelTyp.Text = " "
            SetVisibility({Me.LayoutControlItem1, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9}, False, False)
        Else
            Me.Size = New Size(533, 513)
            Me.Text = "Chyba"
            LayoutControlGroup2.TextVisible = True
            LayoutControlItem4.TextVisible = True
            BLabelTyp.Text = ex.GetType().ToString()
            SetVisibility({Me.LayoutControlItem1, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9}, True, True)
        End If

        ' The stack trace area and its splitter are shown or hidden independently of the layout
        ' chosen above.
        SetVisibility({LayoutControlItem3, SplitterItem1}, Not mNeZobrazovatStackTrace, Not mNeZobrazovatStackTrace)

        BMemoCallStack.Text = GlobalDataError.GetErrorPopis(ex, "", lAplikaciaWin?.AplikaciaData)
    End Sub
#End Region

#Region "My Functions"
    ''' <summary>
    ''' The report is built from what the form displays, so a replaced user text is sent as shown.
    ''' The bug report is the type label, a blank line, and then the call stack.
    ''' </summary>
    Private Sub WebServiceZapis()
        Moni = New ObneDor.Fw.Data.MonitorBackgroundWorker(Me.AplikaciaWin.AplikaciaData)

        Dim UserInrErrNumber As String = String.Format("{0}", BMemoPopis.Text)
        Dim BugReport As String = String.Format("{0}{1}{1}{2}", BLabelTyp.Text, vbCrLf, BMemoCallStack.Text)

        Moni.ZapisChybu(ObneDor.Fw.Data.AplikaciaData.Verzia.Projekt,
                             UserInrErrNumber,
                             BugReport,
                             Me.AplikaciaWin.AplikaciaData.SpolocneAppBase.Typ)
    End Sub

    ''' <summary>
    ''' Adds only the first level of inner exception. For example, "A" with an inner exception
    ''' becomes "A", a new line, "Inner exception of &lt;outer message&gt;", a new line, then the
    ''' inner exception's stack, source and target site.
    ''' </summary>
    Public Function GetInnerError(ByVal err As Exception, ByVal ErrorText As String) As String
        If (err.InnerException Is Nothing) Then
            Return ErrorText
        Else
            ErrorText = $"{ErrorText}{vbCrLf}Inner exception of {err.Message}{vbCrLf}{ GetErrorText(err.InnerException)}"
            Return ErrorText
        End If
    End Function

    Private Shared Function GetErrorText(ByVal ex As Exception) As String
        Return String.Format("{0}{1}{2}{3}{4}", ex.StackTrace, vbCrLf, ex.Source, vbCrLf, ex.TargetSite.ToString())
    End Function
#End Region

#Region "Nahravane"

    ''' <summary>
    ''' Zatvorenie formulára
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Odoslanie mailu o chybe
    ''' </summary>
    Private Sub BSimpleButtonMail_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonMail.Click
        Dim Popis As String = GlobalDataError.GetErrorPopis(ex, "", Me.AplikaciaWin?.AplikaciaData)
        ' New lines become %0A so the description fits in the mailto link built on the next lines.
        Dim popisHref As String = Popis.Replace(vbCrLf, "%0A")
        Dim TypAplikacie As String = Me.AplikaciaWin.AplikaciaData.SpolocneAppBase.Typ.ToString
        Dim AplikaciaMod As String = Reflection.Assembly.GetEntryAssembly.ManifestModule.Name
        Dim Href As String = String.Format(My.Resources.mailto_0_obnedor_sk_subject_Oz, TypAplikacie, AplikaciaMod, popisHref)
        Dim tt As Boolean = False
        If Me.AplikaciaWin?.AplikaciaData IsNot Nothing Then
            tt = Me.AplikaciaWin.AplikaciaData.PosliMail($"{TypAplikacie}@podpora.example", $"Chyba v {AplikaciaMod}", Popis)
        End If

        ' The mailto link is opened only when PosliMail returned False or there is no application
        ' data.
        If Not tt Then
            Process.Start(Href)
        End If

    End Sub

    Private Sub ErrorForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.Default
        ' During a conversion, automatic sending is turned off and the checkbox is locked.
        ' Otherwise the report is sent automatically only when a default data layer exists and the
        ' stored setting is on.
        If Not Me.AplikaciaWin.AplikaciaData.PrebiehaKonverzia Then

            If Me.AplikaciaWin.AplikaciaData.DefaultDataLayerSun IsNot Nothing Then
                If Me.AplikaciaWin.AplikaciaData.AutomatickyOdosielatError Then
                    timAutoErrorSend.Start()
                    chkAutomatickyOdosielatError.Checked = True
                Else
                    chkAutomatickyOdosielatError.Checked = False
                End If
            End If
        Else
            chkAutomatickyOdosielatError.Checked = False
            chkAutomatickyOdosielatError.Enabled = False
        End If
    End Sub

    Private Sub chkAutomatickyOdosielatError_Validated(sender As Object, e As EventArgs) Handles chkAutomatickyOdosielatError.Validated
        ' Writes the checkbox state back to the shared setting, which later error forms read on
        ' load.
        Me.AplikaciaWin.AplikaciaData.AutomatickyOdosielatError = chkAutomatickyOdosielatError.Checked
    End Sub

    Private Sub timAutoErrorSend_Tick(sender As Object, e As EventArgs) Handles timAutoErrorSend.Tick
        ' The timer is stopped before sending, so each form sends its report at most once.
        timAutoErrorSend.Stop()
        WebServiceZapis()
    End Sub

    Private Sub cmdKoniec_Click(sender As Object, e As EventArgs) Handles cmdKoniec.Click
        ' Ends the process at once with exit code 0, without closing other forms in the usual way.
        Environment.Exit(0)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Application.Restart()
    End Sub

#End Region

End Class
