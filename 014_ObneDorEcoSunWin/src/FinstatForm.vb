' Looks up a company on Finstat by its ICO, shows its details read-only with debt and bankruptcy
' warnings, and on confirmation copies them into an organization record. Init must run before the
' form is shown. It creates the Finstat client, checks access, fetches the details and stores the
' company and organization that the button and link handlers later use.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports FinstatApi
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class FinstatForm

  ''' <summary>
  ''' Set only when the lookup returns details. Otherwise it stays Nothing, while the write button
  ''' may stay enabled after a reported error.
  ''' </summary>
  Private company As DetailResult
  Private finstat As Finstat
  Private Organizacia As tOrganizacia

  ''' <summary>
  ''' False until Init has created the Finstat client.
  ''' </summary>
  Public ReadOnly Property FinstatPristupPovoleny As Boolean
    Get
      If finstat Is Nothing Then Return False
      Return finstat.PristupPovoleny
    End Get
  End Property

  Public ReadOnly Property FinstatPristupPovolenySprava As String
    Get
      If finstat Is Nothing Then Return String.Empty
      Return finstat.PristupPovolenySprava
    End Get
  End Property

  Public Sub Init(lOrganizacia As tOrganizacia, Optional ICO As String = "")
    finstat = New Finstat(lOrganizacia?.AplikaciaDataEcoSun)
    finstat.MozemInit()
    ' When access is denied, Init returns before touching any field; callers can read the two
    ' properties above for the reason.
    If Not finstat.PristupPovoleny Then Return
    ' On initialisation failure the error text goes into the name field and writing is disabled,
    ' so an empty record can't be written.
    If Not finstat.Init() Then
      txtNazov.EditValue = My.Resources.Pro_FinstatForm_ChybaInicializacieFinstatAPI
      btnZapis.Enabled = False
      Return
    End If
    SetReadonlyColors()
    BCalcEditTrzby.SetFormat("### ### ### ##0")
    BCalcEditZisk.SetFormat("### ### ### ##0")

    Organizacia = lOrganizacia
    If ICO.IsEmpty() Then
      ICO = Organizacia.ICO
    End If
    ' Item1 holds the details or Nothing, and Item2 holds an error message.
    Dim lRes = finstat.GetCompanyDetails(ICO)
    Dim lDetailResult = lRes.Item1
    Dim lErrorMsg = lRes.Item2
    If lDetailResult IsNot Nothing Then
      company = lDetailResult
      txtICO.EditValue = company.Ico
      txtNazov.EditValue = company.Name
      txtICDPH.EditValue = company.IcDPH
      txtDIC.EditValue = company.Dic
      txtUlica.EditValue = $"{company.Street} {company.StreetNumber}"
      txtMesto.EditValue = company.City
      txtPSC.EditValue = company.ZipCode
      BDateEditVznik.EditValue = company.Created
      BDateEditZrusenie.EditValue = company.Cancelled
      BCalcEditTrzby.EditValue = company.RevenueActual
      BCalcEditZisk.EditValue = company.ProfitActual
      lblDlznik.Text = finstat.TextDlhy(company)
      ' The web link and the label icon are shown only when the matching warning flag is set.
      layDlznikWeb.ContentVisible = company.PaymentOrderWarning
      lblDlznik.Appearance.Options.UseImage = company.PaymentOrderWarning
      lblKonkurz.Text = finstat.TextKonkurz(company)
      lblKonkurz.Appearance.Options.UseImage = company.Warning
      layKonkurzWeb.ContentVisible = company.Warning

      Me.ActiveControl = btnZapis
      Return
    End If
    ' An error message means the download failed. No details and no message is treated as an
    ' unknown ICO, and focus moves to cancel.
    If lErrorMsg.IsNotEmpty() Then
      Info.Zakaz(String.Format(My.Resources.Pro_FinstatForm_ErrorPriStahovaniUdajovZFinstatu01, vbCrLf, lErrorMsg))
    Else
      txtNazov.EditValue = My.Resources.Pro_FinstatForm_NeexistujuceICO
      btnZapis.Enabled = False
      Me.ActiveControl = btnZrus
    End If
  End Sub

  Private Sub SetReadonlyColors()
    SpolFun.SetReadonlyColors(txtICO, True)
    SpolFun.SetReadonlyColors(txtNazov, True)
    SpolFun.SetReadonlyColors(txtICDPH, True)
    SpolFun.SetReadonlyColors(txtDIC, True)
    SpolFun.SetReadonlyColors(txtUlica, True)
    SpolFun.SetReadonlyColors(txtMesto, True)
    SpolFun.SetReadonlyColors(txtPSC, True)
  End Sub

  Private Sub btnZrus_Click(sender As Object, e As EventArgs) Handles btnZrus.Click
    Me.Close()

  End Sub

  Private Sub btnZapis_Click(sender As Object, e As EventArgs) Handles btnZapis.Click
    finstat.NaplnOrganizaciu(Organizacia, company)
    Me.Close()
  End Sub

  Private Sub linkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkWeb.LinkClicked
    StartWeb(finstat.Web(company))
  End Sub

  Private Sub linkDlznik_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkDlznik.LinkClicked
    StartWeb(finstat.WebDlznik(company))
  End Sub

  Private Sub linkKonkurz_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkKonkurz.LinkClicked
    StartWeb(finstat.WebKonkurz(company))
  End Sub

  Private Sub StartWeb(url As String)
    ' UseShellExecute lets the system open the URL in its default handler. Start failures are
    ' swallowed, so a link click never raises.
    Using p As New Process()
      p.StartInfo.FileName = url
      p.StartInfo.UseShellExecute = True
      Try
        p.Start()
      Catch
      End Try
    End Using
  End Sub

End Class
