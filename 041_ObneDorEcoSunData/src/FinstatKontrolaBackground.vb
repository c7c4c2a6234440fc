' Runs one KontrolaICDPH or KontrolaICO call on a BackgroundWorker and shows the result as a
' warning on a WinForms control. Spustit stores the control, attaches a bDXValidationProvider with
' the nested rule, replaces any earlier worker and starts a new one. BGW_DoWork picks the check by
' eTypKontroly. BGW_RunWorkerCompleted writes the enum result into the control's Tag and
' revalidates. The rule reads that Tag back and maps it to a warning text, so the Tag carries the
' result from the worker to the rule.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Public Class FinstatKontrolaBackground
  Inherits FinstatKontrolaBase

  Private Prvok As Windows.Forms.Control
  Private DXProvider As bDXValidationProvider
  Private WithEvents BGW As BackgroundWorker

  Private Class SpustacieParametre
    Public Doklad As tDoklad
    Public TypKontroly As eTypKontroly
  End Class

  Private Class ValidaciaBackgroundICDPH
    Inherits ValidationRule

    Public Overrides Function Validate(ByVal control As System.Windows.Forms.Control, ByVal value As Object) As Boolean
      ErrorText = VratErrorText(control)
      ErrorType = ErrorType.Warning
      ' When no text was set, the rule returns True and shows no warning; OK and any value not
      ' listed below take this path.
      Return ErrorText.IsEmpty
    End Function

    Private Function VratErrorText(ByVal pControl As Windows.Forms.Control) As String
      Dim sRet = String.Empty

      Dim vysledok As eFinstatKontrolaVysledok
      ' A Tag that is not the enum leaves vysledok at the enum's default, which matches no case
      ' below unless the enum defines it.
      If TypeOf pControl.Tag Is eFinstatKontrolaVysledok Then vysledok = CInt(pControl.Tag)

      Select Case vysledok
        Case eFinstatKontrolaVysledok.PristupZamietnuty
          sRet = "Finstat: Prístup zamietnutý"
        Case eFinstatKontrolaVysledok.NeexistujuceICO
          sRet = "Finstat: Neexistujúce IČO"
        Case eFinstatKontrolaVysledok.ChybaICDPH
          sRet = "Finstat: Chybné IČDPH"
        Case eFinstatKontrolaVysledok.ChybaNazov
          sRet = "Finstat: Chybný názov"
      End Select

      Return sRet

    End Function

  End Class

  Private Sub BGW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork

    Dim sp = TryCast(e.Argument, SpustacieParametre)

    If sp?.Doklad Is Nothing Then
      e.Result = Nothing
      Exit Sub
    End If

    Select Case sp.TypKontroly
      Case eTypKontroly.ICDPH
        e.Result = KontrolaICDPH(sp.Doklad)
      Case eTypKontroly.ICO
        e.Result = KontrolaICO(sp.Doklad)

      Case Else
        e.Result = Nothing
    End Select

  End Sub

  Private Sub BGW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted
    ' DoWork returns Nothing when parameters are missing or the check type is not handled.
    If e.Result Is Nothing Then Exit Sub

    If TypeOf (e.Result) Is eFinstatKontrolaVysledok Then
      ' The control may have been closed while the worker was running.
      If Not (Prvok.IsDisposed) Then
        Prvok.Tag = e.Result
        DXProvider.Validate()
      End If
    End If

  End Sub

  Public Sub Init(ByVal ADE As AplikaciaDataEcosun)
    If Not (Inicializacia(ADE)) Then Exit Sub

  End Sub

  Public Sub Spustit(ByVal pAppData As AplikaciaDataEcosun, ByVal pDoklad As tDoklad, ByVal pControl As Windows.Forms.Control, ByVal pTypKontroly As eTypKontroly)
    If Not FinstatPristupPovoleny Then Exit Sub

    Prvok = pControl

    ' The provider and its rule are built once and bound to the first pControl. Later calls only
    ' replace Prvok.
    If DXProvider Is Nothing Then
      DXProvider = New bDXValidationProvider(pAppData)

      DXProvider.ValidateHiddenControls = False
      DXProvider.ValidationMode = ValidationMode.Auto
      DXProvider.SetValidationRule(pControl, New ValidaciaBackgroundICDPH)

    End If


    ' Setting the WithEvents field to Nothing unhooks the old worker, so its late completion never
    ' reaches BGW_RunWorkerCompleted and cannot overwrite the newer result.
    If Not (BGW Is Nothing) Then
      BGW.CancelAsync()
      BGW.Dispose()
      BGW = Nothing

    End If

    BGW = New BackgroundWorker

    BGW.WorkerSupportsCancellation = True

    BGW.RunWorkerAsync(New SpustacieParametre With {.Doklad = pDoklad, .TypKontroly = pTypKontroly})

  End Sub

  Public Sub New()

  End Sub
End Class
