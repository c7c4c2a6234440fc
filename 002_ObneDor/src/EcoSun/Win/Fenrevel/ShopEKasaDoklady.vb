' Shows receipts read from a fiscal device in a grid, either today's receipts or a numbered range
' of receipts for a chosen date. The constructor stores the device, the date and the range. On
' Load, NacitajDoklady picks the mode and binds the result to the grid. A range is read one
' receipt at a time, with a progress display that can be cancelled.
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopEKasaDoklady
  Inherits Fw.Win.bXtraForm

  Private ReadOnly Fiscal As FiscalEcoSun
  Private Doklady As List(Of ObneDor.EcoSun.Data.FiscalEcoSun.DokladItem)
  Private Datum As Date
  Private DokladOd As Integer
  Private DokladDo As Integer

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, pParentForm As Form, pFiscal As FiscalEcoSun, pDatum As Date, pDokladOd As Integer, pDokladDo As Integer)
    MyBase.New(lAplikaciaWin)

    ' Toto volanie je potrebné pre návrhára formulárov.
    InitializeComponent()

    ' Pridať žiadne inicializácie po volaní InitializeComponent().
    Me.Icon = pParentForm.Icon
    Fiscal = pFiscal
    Datum = pDatum
    DokladOd = pDokladOd
    DokladDo = pDokladDo
  End Sub

  Private Sub NacitajDoklady()
    ' A Datum left at Nothing, the default Date, selects today's receipts in one device call. Any
    ' other date reads the range DokladOd to DokladDo.
    If Datum = Nothing Then
      Me.Text = "Dnešné doklady"
      Fw.Win.SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
      Doklady = Fiscal.VratDnesneDoklady()
      Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    Else
      Me.Text = $"Doklady za {Datum:d}"
      Doklady = VratDokladyZaDatum()
    End If
    ' When no list comes back, the grid's data source is left unchanged.
    If Doklady Is Nothing Then Exit Sub
    BGridControlDoklady.DataSource = Doklady
  End Sub

  Private Function VratDokladyZaDatum() As List(Of ObneDor.EcoSun.Data.FiscalEcoSun.DokladItem)
    Dim lZoznam As New List(Of ObneDor.EcoSun.Data.FiscalEcoSun.DokladItem)
    Dim lDoklad As ObneDor.EcoSun.Data.FiscalEcoSun.DokladItem
    ' The range is inclusive, so DokladOd 5 and DokladDo 8 give 4. If DokladDo is below DokladOd,
    ' the loop never runs and an empty list is returned.
    Dim pocet As Integer = DokladDo - DokladOd + 1
    ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress("Doklady z CHDÚ", String.Empty, pocet.ToString, -1, True, False)
    Dim pocetAkt As Integer
    For poradie As Integer = DokladOd To DokladDo
      pocetAkt += 1
      ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress($"Doklady z CHDÚ {pocetAkt}/{pocet}", String.Empty, String.Empty, pocetAkt, True, False)
      If Fw.Data.PomocneFunkcie.ProgressCancelled Then
        ' The flag is reset before leaving, so the next progress run does not stop at once.
        ' Receipts read so far are still returned.
        Fw.Data.PomocneFunkcie.ProgressCancelled = False
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Exit For
      End If
      lDoklad = Fiscal.VratDokladInfo(Datum, poradie)
      ' Numbers for which the device returns nothing are skipped, so the list can be shorter than
      ' pocet.
      If lDoklad IsNot Nothing Then lZoznam.Add(lDoklad)
    Next
    ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    Return lZoznam
  End Function

  Private Sub ShopEKasaDoklady_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Skips device access in the designer.
    If Fw.Base.Systemove.IsDesignMode() Then Exit Sub
    NacitajDoklady()
  End Sub

  Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
    Me.Close()
  End Sub


End Class
End Namespace
