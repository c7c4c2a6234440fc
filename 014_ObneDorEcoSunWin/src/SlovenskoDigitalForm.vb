' Shows a register company, found by IČO, in read-only fields and, on confirmation, writes the
' checked data into an organization record. Init builds the SlovenskoDigital service, fetches the
' details, and either fills the fields or shows the returned message and disables writing. The
' write button uses the sd, Organizacia and company fields set by Init, so Init must run first.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' FORM pre načítanie nového kontaktu z registra SLovenskoDigital
''' </summary>
Public Class SlovenskoDigitalForm
  Inherits bXtraForm

  Public Sub New()
    InitializeComponent()
  End Sub

#Region "Premenne formu"
  ''' <summary>
  ''' Načítavaná firma
  ''' </summary>
  Dim company As EcoSun.Data.CorporateBody

  Dim sd As EcoSun.Data.SlovenskoDigital

  Dim Organizacia As EcoSun.Data.tOrganizacia
#End Region

  ''' <summary>
  ''' An empty ICO falls back to the organization's own ICO. GetCompanyDetails returns a pair: the
  ''' company or Nothing, and a message that is put into the name field when no company is found.
  ''' </summary>
  Public Overloads Sub Init(lOrganizacia As tOrganizacia, Optional ICO As String = "")
    sd = New EcoSun.Data.SlovenskoDigital(lOrganizacia?.AplikaciaDataEcoSun)
    SetReadonlyColors()
    Organizacia = lOrganizacia
    If ICO.IsEmpty Then ICO = Organizacia.ICO
    Dim vysledok = sd.GetCompanyDetails(ICO)
    company = vysledok.Item1
    If company IsNot Nothing Then
      txtICO.EditValue = company.Cin
      txtNazov.EditValue = company.Name
      txtICDPH.EditValue = company.Vatin
      txtDIC.EditValue = company.Tin
      txtUlica.EditValue = company.Formatted_Street
      txtMesto.EditValue = company.Municipality
      txtPSC.EditValue = company.Postal_Code
      BDateEditVznik.EditValue = company.Established_On
      BDateEditZrusenie.EditValue = company.Terminated_On
      ActiveControl = btnZapis
    Else
      txtNazov.EditValue = vysledok.Item2
      btnZapis.Enabled = False
      ActiveControl = btnZrus
      If vysledok.Item2.IsNotEmpty Then Info.Vystraha(vysledok.Item2)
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
    Close()
  End Sub

  ''' <summary>
  ''' The form closes only when the write succeeds, so a blocked or declined write leaves it open.
  ''' </summary>
  Private Sub btnZapis_Click(sender As Object, e As EventArgs) Handles btnZapis.Click
    If ZapisOvereneUdaje(sd, Organizacia, company) Then Close()
  End Sub

  ''' <summary>
  ''' Shared so the write can run without this form. If the check returns no message, data is
  ''' written at once. A message with False blocks the write. A message with True asks the user to
  ''' compare the card line with the register line, and a yes passes True to SkusNaplnitOrganizaciu.
  ''' </summary>
  Friend Shared Function ZapisOvereneUdaje(sd As EcoSun.Data.SlovenskoDigital, organizacia As EcoSun.Data.tOrganizacia, company As EcoSun.Data.CorporateBody) As Boolean
    Dim kontrola = sd.OverOrganizaciuPreZapis(organizacia, company)
    Dim naozajTo As Boolean = False
    If kontrola.Item1 IsNot Nothing Then
      If Not kontrola.Item2 Then
        Info.Vystraha(kontrola.Item1)
        Return False
      End If
      Dim karta = $"Karta – {organizacia.Nazov}, IČO {organizacia.ICO}, DIČ {organizacia.DIC}, {organizacia.FakturacnaAdresa?.CelaAdresa}"
      Dim register = $"Register – {company.Name}, IČO {company.Cin}, DIČ {company.Tin}, {company.Formatted_Address}, {company.Country}"
      naozajTo = Info.Yn(True, kontrola.Item1, karta, register, "Overili ste, že ide o tú istú organizáciu so slovenskou registráciou?")
      If Not naozajTo Then Return False
    End If

    Dim sprava = sd.SkusNaplnitOrganizaciu(organizacia, company, naozajTo)
    If sprava IsNot Nothing Then
      Info.Vystraha(sprava)
      Return False
    End If
    Return True
  End Function

  Private Sub linkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkWeb.LinkClicked
    ' Without a found company there is no register address to open.
    If company Is Nothing Then
      Info.Zakaz(My.Resources.Pro_SlovenskoDigitalForm_FirmaNieJeNajdenaNieJeMozneOtvoritLinkBez)
      Return
    End If
    StartWeb(sd.Web(company))
  End Sub
  ''' <summary>
  ''' UseShellExecute lets the system open the URL in the default handler, and a start failure is
  ''' ignored.
  ''' </summary>
  Private Sub StartWeb(url As String)
    Using p As New Process
      p.StartInfo.FileName = url
      p.StartInfo.UseShellExecute = True
      Try
        p.Start()
      Catch ex As Exception
        ' dáme bez info
      End Try
    End Using
  End Sub
End Class
