Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.ReverznaRocnaParams

Public Class FormReverznaRocna
  Inherits ObneDor.Fw.Win.bXtraForm
  Public ReadOnly Property AplikaciaTyp As eAplikaciaTyp
    Get
      Return _aplikaciaTyp
    End Get
  End Property
  Private _aplikaciaTyp As eAplikaciaTyp


  Public Sub New(ByVal aplikaciaWin As Fw.Win.AplikaciaWin)
    MyBase.New(aplikaciaWin)
    _aplikaciaTyp = aplikaciaWin.ROT.Aplikacia

    'This call is required by the designer.
    InitializeComponent()

    ' Must follow InitializeComponent, since Init reads the layout groups it creates.
    Init()
  End Sub

  Private Sub Init()
    ' Both groups are hidden first, so an edition other than EcoFenrevel or EcoPu shows no choices.
    ExtensionsControl.SetVisibility(New BaseLayoutItem() {layGroupFenrevel, layGroupPU}, False, False)
    Select Case Me.AplikaciaTyp
      Case eAplikaciaTyp.EcoFenrevel
        layGroupFenrevel.SetVisibility(True, True)
      Case eAplikaciaTyp.EcoPu
        layGroupPU.SetVisibility(True, True)
      Case Else
    End Select
  End Sub

  ''' <summary>
  ''' Both FENREVEL and PU parts are always filled, including the ones from the hidden group.
  ''' </summary>
  Public Function DajZvoleneParametre() As ReverznaRocnaParams
    Dim aRR As ReverznaRocnaParams = New ReverznaRocnaParams
    aRR.FENREVEL = New ReverznaRocnaParams.ReverznaRocnaParams_FENREVEL
    aRR.FENREVEL.TypyDokladov = BCheckEditFenrevelTypyDokladov.Checked
    aRR.FENREVEL.Karty = BCheckEditFenrevelKarty.Checked
    aRR.FENREVEL.Vsetko = BCheckEditFenrevelVsetko.Checked
    aRR.PU = New ReverznaRocnaParams.ReverznaRocnaParams_PU
    aRR.PU.Vsetko = BCheckEditPuVsetko.Checked
    Return aRR
  End Function

  Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  ''' <summary>
  ''' The designer sets this button's DialogResult to Cancel.
  ''' </summary>
  Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
    Me.Close()
  End Sub
End Class
