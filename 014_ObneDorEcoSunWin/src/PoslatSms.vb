Imports ObneDor.Fw.Win
Imports ObneDor.Xapi
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Posielanie SMS
''' </summary>
Public Class PoslatSms
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Instancia pre komunikaciu s IP telefonnou ustednou
    ''' </summary>
    Private ReadOnly TeleSpy As Xapi.Xapi

    ''' <summary>
    ''' Zoznam cisiel pre hromadne posielanie
    ''' </summary>
    Private ReadOnly Zoznam As List(Of String)

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Windows.Forms.Form, pCislo As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Icon = pParentForm.Icon
        ' Nothing when the main form has no alerter; Validator then refuses to send.
        TeleSpy = (CType(AplikaciaWin.MainForm, frmMDIEcoSunMain))?.oXapiAlerter?.TeleSpy
        '
        BTextEditCislo.EditValue = pCislo
    End Sub

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Windows.Forms.Form, pZoznam As List(Of String))
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Icon = pParentForm.Icon
        TeleSpy = (CType(AplikaciaWin.MainForm, frmMDIEcoSunMain))?.oXapiAlerter?.TeleSpy
        ' A list that is not Nothing switches the form to bulk mode and disables the number field.
        Zoznam = pZoznam
    End Sub

    ''' <summary>
    ''' Inicializacia design komponent
    ''' </summary>
    Private Sub InicializaciaDesign()
        If Zoznam Is Nothing Then
            BTextEditCislo.Enabled = True
        Else
            BTextEditCislo.Enabled = False
            ' The send button shows how many numbers will receive the SMS.
            BSimpleButtonOdoslat.Text = String.Format(My.Resources.Resources.Pro_PoslatSms_Odoslat0, Zoznam.Count)
        End If
        '
        If DataSpolFun.MaHodnotu(BTextEditCislo.EditValue) Then
            ' With a number already given, focus goes straight to the text.
            BMemoEditText.Select()
        End If
    End Sub

    ''' <summary>
    ''' Validator editacnych hodnot
    ''' </summary>
    ''' <returns>Vrati ci validacia prebehla bez chyb</returns>
    Private Function Validator() As Boolean
        ' Without the exchange link nothing can be sent, so stop here.
        If TeleSpy Is Nothing Then
            Info.Vystraha(My.Resources.Resources.Pro_PoslatSms_NieJeZapnuteXAPI, My.Resources.Resources.Pro_PoslatSms_NastaveniaAplikaciaUstrednaXapiZobrazitVyskakovacieOknoUdalostiUstredne)
            Return False
        End If
        '
        If Zoznam Is Nothing AndAlso DataSpolFun.MaHodnotu(BTextEditCislo.EditValue) = False Then
            Info.Vystraha(My.Resources.Resources.Pro_PoslatSms_CisloMusiBytZadane)
            BTextEditCislo.Select()
            Return False
        End If
        '
        If Zoznam IsNot Nothing AndAlso Zoznam.Count = 0 Then
            Info.Vystraha(My.Resources.Resources.Pro_PoslatSms_ZiadneCislaPreOdoslanieSMS)
            Return False
        End If
        '
        If DataSpolFun.MaHodnotu(BMemoEditText.EditValue) = False Then
            Info.Vystraha(My.Resources.Resources.Pro_PoslatSms_TextSMSMusiBytZadany)
            BMemoEditText.Select()
            Return False
        End If
        '
        Return True
    End Function

    ''' <summary>
    ''' Odoslanie sms
    ''' </summary>
    Private Sub Odoslat()
        ' Line breaks are removed, not replaced by spaces, so "Ahoj" + CRLF + "svet" is sent as
        ' "Ahojsvet" (8 characters).
        Dim lSMSText = BMemoEditText.EditValue.ToString.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Trim
        Dim lSMSPort = String.Empty
        If AplikaciaDataEcoSun.AktualnyUzivatel.SmsPort.IsNotEmpty Then
            lSMSPort = AplikaciaDataEcoSun.AktualnyUzivatel.SmsPort.Trim
        End If
        If Zoznam Is Nothing Then
            ' The typed number is trimmed; list entries below are sent exactly as given.
            TeleSpy.SMSSend(BTextEditCislo.EditValue.ToString.Trim, lSMSText, lSMSPort)
        Else
            ' If one send throws, the remaining numbers are skipped and the dialog stays open.
            For Each i As String In Zoznam
                TeleSpy.SMSSend(i, lSMSText, lSMSPort)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Load formulara
    ''' </summary>
    Private Sub PoslatSms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaDesign()
    End Sub

    ''' <summary>
    ''' Odoslat
    ''' </summary>
    Private Sub BSimpleButtonOdoslat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslat.Click
        If Validator() = False Then Exit Sub
        '
        Odoslat()
        '
        DialogResult = Windows.Forms.DialogResult.OK
        ' OK is set only after every send has returned.
        Close()
    End Sub

    ''' <summary>
    ''' Zrusit
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Zmena textu SMS
    ''' </summary>
    Private Sub BMemoEditText_EditValueChanged(sender As Object, e As EventArgs) Handles BMemoEditText.EditValueChanged
        ' Counts the raw text including CR/LF, so "Ahoj" + CRLF + "svet" shows 10 while only 8
        ' characters are sent.
        Dim lKapacita = If(DataSpolFun.MaHodnotu(BMemoEditText.EditValue), BMemoEditText.EditValue.ToString.Length, 0)
        SimpleLabelItemKapacita.Text = String.Format(My.Resources.Resources.Pro_PoslatSms_DlzkaTextu0, lKapacita)
    End Sub

End Class
