' Lists the documents the fiscal printer still has to send to eKasa and lets the user send them.
' NacitajDoklady fills the shared Doklady list and binds it to the grid. OdosliDoklady walks that
' list for progress while sending, and the button then reloads.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopEKasaNeodoslaneDoklady
    Private ReadOnly Fiscal As FiscalEcoSun
    Private Doklady As List(Of FiscalEcoSun.NeodoslanyDokladItem)

    ''' <summary>
    ''' Fiscal stays Nothing here, so loading documents needs the three-argument constructor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pFiscal As FiscalEcoSun)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Icon = pParentForm.Icon
        Fiscal = pFiscal
    End Sub

    Private Sub NacitajDoklady()
        Call SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, New Point(), False)

        Doklady = Fiscal.VratNeodoslaneDoklady()
        BGridControlDoklady.DataSource = Doklady
        ' Sending is offered only while a document is pending; an empty list disables the button.
        BSimpleButtonOdoslat.Enabled = (Doklady.Count > 0)

        Call SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
    End Sub

    Private Sub OdosliDoklady()
        Dim lChyba = String.Empty
        Dim i As Integer
        AplikaciaWin.SplashInit(Doklady.Count, "Odosielanie dokladov do systému eKasa...", String.Empty, String.Empty, True, True)
        ' Each pass calls OdosliPosledny; the list item only names the progress caption, e.g. the
        ' third pass shows Doklady(2).Cislo.
        For index = 1 To Doklady.Count
            i += 1
            If (PomocneFunkcie.ProgressCancelled) Then
                ' Resetting the flag keeps the next run from stopping at once.
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            Else
                Call AplikaciaWin.SplashUpdate($"Doklad číslo: {Doklady(index - 1).Cislo}", String.Empty, i, False)
            End If
            Call Fiscal.OdosliPosledny(lChyba)
        Next
        Call AplikaciaWin.SplashClose(False)
    End Sub

    Private Sub ShopEKasaNeodoslaneDoklady_Load(sender As Object, e As EventArgs) Handles Me.Load
        If (Systemove.IsDesignMode) Then Return

        Call NacitajDoklady()
    End Sub

    Private Sub BSimpleButtonOdoslat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslat.Click
        Call OdosliDoklady()
        ' Reloading shows whatever stayed unsent.
        Call NacitajDoklady()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Close()
    End Sub
End Class
End Namespace
