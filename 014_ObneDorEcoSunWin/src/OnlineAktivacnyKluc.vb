' Runs a dialog in which the user enters service credentials, company ID and name, and a day
' count, then requests a time-limited activation key from a web service. The constructor stores
' the licence object and runs Inicializuj. Inicializuj first lets problema check that an own
' organization with an ICO exists, and only then creates the UdajeOnlinAK record and binds the
' editors to it. The bindings push values into the record on validation. A successful reply shows
' the key, enables OK and closes the dialog with DialogResult.OK.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations

Public Class OnlineAktivacnyKluc
  Inherits bXtraForm

  ''' <summary>
  ''' Set by problema. When True, Inicializuj creates no record and adds no bindings.
  ''' </summary>
  Private problem As Boolean = False
  ''' <summary>
  ''' Record bound to the editors. PocetDni starting at 14 gives the spin editor its initial value.
  ''' </summary>
  Private Class UdajeOnlinAK
    Public Property menoUzivatela As String = ""
    Public Property hesloUzivatela As String = ""

    Public Property ICOFirmy As String = ""
    Public Property NazovFirmy As String = ""
    Public Property JeUctovna As Boolean = False
    Public Property PocetDni As Integer = 14
  End Class
  Private oUdajeOnlinAK As UdajeOnlinAK
  Private oText_XML As WinLicencie


  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lText_XML As WinLicencie)
    MyBase.New(lAplikaciaWin)

    InitializeComponent()
    oText_XML = lText_XML
    Inicializuj()

    Me.BMemoEditAK.Text = String.Empty
  End Sub

  Private Sub Inicializuj()
    If Systemove.IsDesignMode Then
      Exit Sub
    End If
    problema()
    If Not problem Then
      oUdajeOnlinAK = New UdajeOnlinAK

      Me.BTextEditMenoUzi.DataBindings.Add(New Binding("EditValue", oUdajeOnlinAK, "menoUzivatela", True, DataSourceUpdateMode.OnValidation))
      Me.BTextEditHesUzi.DataBindings.Add(New Binding("EditValue", oUdajeOnlinAK, "hesloUzivatela", True, DataSourceUpdateMode.OnValidation))
      Me.BSpinEditPocetDni.DataBindings.Add(New Binding("EditValue", oUdajeOnlinAK, "PocetDni", True, DataSourceUpdateMode.OnValidation))
      ' With no owner ICO in the licence, the configured organization supplies ICO and name and
      ' JeUctovna stays False. Otherwise the owner ICO is used, the name is left for the user to
      ' enter, and JeUctovna shows the UF layout item.
      If String.IsNullOrEmpty(oText_XML.WriteLic.LicenciaVlastnikICO) Then
        oUdajeOnlinAK.ICOFirmy = oText_XML.lNastavenaOrganizacia.ICO
        oUdajeOnlinAK.NazovFirmy = oText_XML.lNastavenaOrganizacia.Nazov
        oUdajeOnlinAK.JeUctovna = False
      Else
        oUdajeOnlinAK.ICOFirmy = oText_XML.WriteLic.LicenciaVlastnikICO
        oUdajeOnlinAK.NazovFirmy = String.Empty
        oUdajeOnlinAK.JeUctovna = True
      End If
      Me.BCheckEditUF.Checked = oUdajeOnlinAK.JeUctovna
      If oUdajeOnlinAK.JeUctovna Then
        Me.LayoutControlItemUF.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      Else
        Me.LayoutControlItemUF.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If
      Me.BTextEditIcoICoFirmy.DataBindings.Add(New Binding("EditValue", oUdajeOnlinAK, "ICOFirmy", True, DataSourceUpdateMode.OnValidation))
      Me.BTextEditNazFirmy.DataBindings.Add(New Binding("EditValue", oUdajeOnlinAK, "NazovFirmy", True, DataSourceUpdateMode.OnValidation))

    End If
  End Sub
  ''' <summary>
  ''' Checks run in order, missing organization first and then missing ICO. The first failure warns
  ''' once and stops.
  ''' </summary>
  Private Sub problema()
    If oText_XML.lNastavenaOrganizacia Is Nothing Then
      problem = True
      Info.Vystraha("Nie je nastavená vlatná organizácia")
      Exit Sub
    End If
    If String.IsNullOrEmpty(oText_XML.lNastavenaOrganizacia.ICO) Then
      Info.Vystraha("Vlastná organizácia nemá IČO")
      problem = True
      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Missing user fields are gathered into one warning. For example, empty name and password give
  ''' "meno ;heslo ;". The company check runs on its own, so there can be up to two warnings, and
  ''' any failure returns False.
  ''' </summary>
  Private Function PreverUdaje() As Boolean
    Dim toReturn As Boolean = True
    'overovania
    Dim LenMam As String = String.Empty
    If String.IsNullOrEmpty(oUdajeOnlinAK.menoUzivatela) Then
      toReturn = False
      LenMam = "meno ;"
    End If
    If String.IsNullOrEmpty(oUdajeOnlinAK.hesloUzivatela) Then
      toReturn = False
      LenMam &= "heslo ;"
    End If
    If Not toReturn Then
      If Not String.IsNullOrEmpty(LenMam) Then
        Info.Vystraha("Zadajte prosím údaje" & vbCrLf & LenMam & " užívateľa")
      End If
    End If
    If String.IsNullOrEmpty(oUdajeOnlinAK.ICOFirmy) Or String.IsNullOrEmpty(oUdajeOnlinAK.NazovFirmy) Then
      Info.Vystraha("Firma pre registráciu musí mať vyplnené IČO a názov")
      toReturn = False
    End If

    Return toReturn
  End Function

  Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
    Dim lsWebUri As String = AplikaciaData.SpolocneAppData.EswWebServiceUrl
    SpolFun.NavigateWebURL(lsWebUri, "default")
  End Sub

  ''' <summary>
  ''' Clears any earlier key and disables OK before validating, so OK is enabled only after a
  ''' successful reply in this call.
  ''' </summary>
  Private Sub BSimpleButtonAktivacia14_Click(sender As Object, e As EventArgs) Handles BSButtonAktivacia.Click
    Me.BSimpleButtonOk.Enabled = False
    Me.BMemoEditAK.Text = String.Empty
    Me.BMemoEditAK.Refresh()
    If Not PreverUdaje() Then Exit Sub

    Dim lsVystraha As String = String.Empty
    Dim lsOznam As String = String.Empty
    ' The same derived licence string is sent to the service and repeated in the detailed success
    ' message.
    Dim lsPrec As String = DataLicencie.dajPrec(oText_XML.getLicString)
    Dim lsEswWebServiceUrl As String = AplikaciaData.SpolocneAppData.EswWebServiceUrl

    Dim lsklucOdpoved As EswWebService.sKlucOdpoved = Nothing
    ' zavolá sa webový servis 
    Dim pocetDni As Integer = Me.oUdajeOnlinAK.PocetDni
    Try
      Using oEsw As New EswWebService.EswMonitor
        Dim Prihlaseny As New EswWebService.sKlucX
        Prihlaseny.MenoKoho = Me.oUdajeOnlinAK.menoUzivatela
        Prihlaseny.HesloKoho = Me.oUdajeOnlinAK.hesloUzivatela
        Prihlaseny.IcoPreKoho = Me.oUdajeOnlinAK.ICOFirmy
        Prihlaseny.NazovPreKoho = Me.oUdajeOnlinAK.NazovFirmy
        Prihlaseny.LicString = lsPrec
        Prihlaseny.KolkoDni = pocetDni
        ' The request carries the local current time.
        Prihlaseny.Datum = Now
        oEsw.Url = lsEswWebServiceUrl
        lsklucOdpoved = oEsw.GetLicencnyKlucXDni(Prihlaseny)
      End Using
    Catch ex As Exception
      GlobalDataError.WriteErrorLog(ex, Me.AplikaciaData)
      lsVystraha = "Chyba online preverovania " & lsEswWebServiceUrl & ".GetLicencnyKluc" & vbCrLf & ex.Message
    End Try
    ' A missing reply or a caught exception ends in a warning. Otherwise the reply's Problem code
    ' decides the outcome.
    If lsklucOdpoved Is Nothing Or Not String.IsNullOrEmpty(lsVystraha) Then
       Info.Vystraha(lsVystraha)
    Else
      If Not lsklucOdpoved Is Nothing Then
        ' A nonzero Problem shows the service's own description, with the code labelled as the
        ' error ID.
        If lsklucOdpoved.Problem <> 0 Then
           Info.Vystraha(lsklucOdpoved.PopisProblemu, String.Empty, "ID chyby (" & lsklucOdpoved.Problem.ToString & ")")
        Else
          Me.BMemoEditAK.Text = lsklucOdpoved.IdKluca
          Me.BMemoEditAK.Refresh()
          Me.BSimpleButtonOk.Enabled = True
          ' {5} is the day count and {0} a line break. With 14 days the text starts "OK:
          ' 14-dňový". The full details are always logged but shown only in service mode.
          lsOznam = String.Format("OK: {5}-dňový aktivačný kľúč bol pridelený.{0}{0}{1}{0}{0}{2}{0}{3}{0}{4}", vbCrLf, lsPrec, lsklucOdpoved.PrihlasenyKto, lsklucOdpoved.OrganizaciaInfo, lsklucOdpoved.IdKluca, pocetDni)
          DataLicencie.WriteLog("Licencie", "KeyXDnovy", Now.ToString & vbCrLf & lsOznam, AplikaciaData)
          If Systemove.ServisnyMod Then
            Info.Oznam(lsOznam)
          Else
            Info.Oznam(String.Format("OK: {0}-dňový aktivačný kľúč bol pridelený", pocetDni))
          End If
          ' OK was enabled just above, so this click goes through: it sets DialogResult.OK and
          ' closes the form.
          Me.BSimpleButtonOk.PerformClick()
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' When JeUctovna is set, the name editor becomes editable. A name equal to the configured
  ''' organization's name is cleared so the user must enter one; under Option Compare Text that
  ''' comparison ignores case. Any other name is copied into the record.
  ''' </summary>
  Private Sub OnlineAktivacnyKluc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    If Systemove.IsDesignMode Then
      Exit Sub
    End If
    If Me.oUdajeOnlinAK.JeUctovna Then
      Me.BTextEditNazFirmy.Properties.ReadOnly = False
      If Not oText_XML.lNastavenaOrganizacia Is Nothing Then
        If Not Me.BTextEditNazFirmy.EditValue Is Nothing Then
          If oText_XML.lNastavenaOrganizacia.Nazov = Me.BTextEditNazFirmy.EditValue Then
            Me.BTextEditNazFirmy.EditValue = String.Empty
          Else
            oUdajeOnlinAK.NazovFirmy = Me.BTextEditNazFirmy.EditValue.ToString
          End If
        End If
      End If
    End If
    ' OK stays disabled until a key has been received.
    Me.BSimpleButtonOk.Enabled = False
    'krizikove tooltyipy
    Me.BTextEditMenoUzi.ToolTipController = Nothing
    Me.BTextEditHesUzi.ToolTipController = Nothing
    Me.BTextEditNazFirmy.ToolTipController = Nothing

  End Sub

  Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOk.Click
    Me.DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BSpinEditPocetDni_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocetDni.EditValueChanged
    ' Keeps the activation button caption in step with the spin value. For example, 30 gives
    ' "Jednorázova aktivácia na 30 dní".
    Me.BSButtonAktivacia.Text = String.Format("Jednorázova aktivácia na {0} dní", Me.BSpinEditPocetDni.EditValue)
  End Sub

  ''' <summary>
  ''' A saved layout whose version differs from the control's LayoutVersion is replaced by the
  ''' default layout.
  ''' </summary>
  Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
    Dim lsVersion As String = CType(sender, bLayoutControl).LayoutVersion
    If e.PreviousVersion <> lsVersion Then
      Me.BLayoutControl1.RestoreDefaultLayout()
    End If
  End Sub

End Class
