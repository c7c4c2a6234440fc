''' <summary>
''' Shows a VAT number, has it checked by an asynchronous service and lets the user copy the
''' returned company data into the bound organization. ObnovUdaje puts the number into the text box.
''' Each Timer1 tick checks its format and starts the service call. check_checkVatCompleted fills
''' the labels and, on a valid answer, sets UdajeOverene. BSimpleButton1 is enabled only then, and
''' its click parses the address label into the organization's billing address.
''' </summary>
Public Class bFlyoutPanelICDPH
    Inherits DevExpress.Utils.FlyoutPanel

    Public Sub New()
        InitializeComponent()
        BSimpleButton1.Enabled = False
        textBoxVatNumber.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        textBoxVatNumber.Properties.AutoHeight = True
        ProgressPanel1.Text = My.Resources.Pro_bFlyoutPanelICDPH_PripajamSa
    End Sub
    Public Property Organizacia As Data.tOrganizacia
    ''' <summary>
    ''' Declared WithEvents so that check_checkVatCompleted receives the service's completion event.
    ''' </summary>
    Private WithEvents OverovacICDPH As New Data.checkVatService
    ''' <summary>
    ''' Set only by a valid service answer and cleared on every tick or completion, so stale results
    ''' cannot be applied.
    ''' </summary>
    Private UdajeOverene As Boolean
    Private oAplikWin As Fw.Win.AplikaciaWin
    Public Sub ObnovUdaje(e As DevExpress.XtraEditors.TokenEditBeforeShowPopupPanelEventArgs, aplikwin As Fw.Win.AplikaciaWin)
        oAplikWin = aplikwin
        textBoxVatNumber.Text = e.Description
    End Sub
    Private Sub check_checkVatCompleted(sender As Object, e As Data.checkVatCompletedEventArgs) Handles OverovacICDPH.checkVatCompleted
        UdajeOverene = False
        Me.BSimpleButton1.Enabled = False
        Dim ok, chyba As Boolean
        Try
            ' Reading the result can throw when the call failed, and that case is shown as not
            ' found.
            ok = e.valid
        Catch ex As Exception
            chyba = True
        End Try
        If ok AndAlso Not chyba Then
            UdajeOverene = True
            ' Applying needs both a verified answer and a bound organization.
            Me.BSimpleButton1.Enabled = Me.Organizacia IsNot Nothing
            labelAddress.Visible = True
            labelCompanyName.Visible = True
            labelRequestDate.Visible = True

            labelAddress.Text = e.address
            labelCompanyName.Text = e.name
            labelRequestDate.Text = e.Result.ToShortDateString
            BLabel1.Text = String.Empty

            BSimpleButton2.Image = My.Resources.Action_Grant
        Else
            labelCompanyName.Visible = True
            BLabel1.Text = String.Empty
            labelCompanyName.Text = My.Resources.Pro_bFlyoutPanelICDPH_Nenajdene

            labelAddress.Visible = True
            labelAddress.Text = vbCrLf & String.Empty

            BSimpleButton2.Image = My.Resources.Action_Deny
        End If
        ProgressPanel1.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer switches itself off, so each enabling runs exactly one check.
        Timer1.Enabled = False
        UdajeOverene = False
        BSimpleButton1.Enabled = False
        ' A badly formed number never reaches the service, and its error text is shown instead.
        If OverovacICDPH.KontrolujVatNumber(textBoxVatNumber.Text) Then
            OverovacICDPH.ZavolajKontroluAsync()
        Else
            ProgressPanel1.Visible = False
            labelCompanyName.Visible = True
            labelAddress.Visible = True
            labelAddress.Text = OverovacICDPH.TextChyby
            labelCompanyName.Text = My.Resources.Pro_bFlyoutPanelICDPH_ChybneICDPH
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        If Organizacia Is Nothing OrElse Not UdajeOverene Then Exit Sub
        ' The address lines are used as street, then postcode with city, then an optional country
        ' code.
        Dim Riadky = labelAddress.Text.Replace(vbCr, String.Empty).Split(vbLf)
        If Riadky.Count < 2 Then Exit Sub

        Dim RiadokAdresa = Riadky(1).Trim

        ' "811 01 Bratislava" gives psc "811 01" and mesto "Bratislava", while "12345 Town" falls
        ' back to the first token as psc.
        Dim PscMesto = System.Text.RegularExpressions.Regex.Match(RiadokAdresa, "^(?<psc>\d{3}\s+\d{2}|\S+)\s+(?<mesto>.+)$")
        If PscMesto.Success = False Then Exit Sub

        ' Spaces are removed, so "811 01" becomes "81101".
        Dim psc = System.Text.RegularExpressions.Regex.Replace(PscMesto.Groups("psc").Value, "\s+", String.Empty)
        Dim mesto = PscMesto.Groups("mesto").Value.Trim
        Dim oStat As Data.tStat = Nothing
        If Riadky.Count > 2 Then oStat = Data.tStat.NajdiStatPodlaOznacenia(Organizacia.Uow, Riadky(2).Trim)

        ' A new address is added to Adresy in the same Uow before it becomes the billing address.
        If Organizacia.FakturacnaAdresa Is Nothing Then
            Dim oAdresaNova = New Data.tAdresa(Organizacia.Uow)
            Organizacia.Adresy.Add(oAdresaNova)
            Organizacia.FakturacnaAdresa = oAdresaNova
        End If

        Organizacia.Nazov = labelCompanyName.Text.Trim

        With Organizacia.FakturacnaAdresa

            .Ulica = Riadky(0).Trim
            ' The whole first line goes into Ulica, so the house numbers are cleared.
            .Supisne = String.Empty
            .Orientacne = String.Empty

            .PSC = psc
            .Mesto = mesto
            .Stat = oStat
        End With
    End Sub
End Class
