' Dialog that applies a GTIN change in bulk to rows of a grid panel supplied by the caller. The
' user picks which catalog value feeds the change and which kind of row selection to use.
' Confirming copies the value choice into a nested row walker, runs the walker over the panel,
' refreshes the grid and closes the form. Cancel closes the form without touching any rows.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class FormZmenaGTIN
  Inherits bXtraForm
  Private WithEvents uPrehladavacKarta As PrehladavaniePanelGridu_GTIN

  Dim uPanel As uPanelGrid


  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUPanelGrid As uPanelGrid)
    MyBase.New(lAplikaciaWin)

    InitializeComponent()

    Call InitValues()

    Me.uPanel = lUPanelGrid


  End Sub

  Private Sub InitValues()

    uPrehladavacKarta = New PrehladavaniePanelGridu_GTIN

    ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEdit1, GetType(eVyberGTIN), String.Empty, Nothing, False)
    Me.BImageComboBoxEdit1.EditValue = eVyberGTIN.Cislo


    ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
    Me.BLookUpEditTypVyberu.EditValue = eTypVyberu.Selected
    ' Marked and FiltDataSource are removed from the selection choices so the user cannot pick
    ' them; Selected stays preset.
    Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Marked)
    Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.FiltDataSource)

    Me.btnVykonajZmenu.Enabled = True


  End Sub

  Private Sub btnZrus_Click(sender As Object, e As EventArgs) Handles btnZrus.Click

    Call Me.Close()

  End Sub

  Private Sub btnVykonajZmenu_Click(sender As Object, e As EventArgs) Handles btnVykonajZmenu.Click
    Call ZmenGTINKatalog()
    Call Me.Close()

  End Sub


  Private Sub ZmenGTINKatalog()


    Me.Cursor = Cursors.WaitCursor


    ' The value choice is copied only when the combo holds a value; otherwise vyber keeps its
    ' current value.
    If DataSpolFun.MaHodnotu(Me.BImageComboBoxEdit1?.EditValue) Then
      If Not uPrehladavacKarta Is Nothing Then
        uPrehladavacKarta.vyber = CInt(Me.BImageComboBoxEdit1.EditValue)
      End If
    End If

    uPrehladavacKarta.PrehladajRiadky(AplikaciaData, uPanel, Me.BLookUpEditTypVyberu.EditValue, True)

    Me.Cursor = Cursors.Default


    ' The grid is refreshed after the walk and after the cursor has been restored.
    uPanel.RefreshGrid()
  End Sub

  Private Class PrehladavaniePanelGridu_GTIN
    Inherits PrehladavaniePanelGridu

    Public vyber As eVyberGTIN

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Rows that are not tKatalog are skipped. ZHromadnejFunkcie is set only around VratGTIN, while
    ''' WriteLog stays True afterwards.
    ''' </summary>
    Protected Overrides Sub NastavRiadok(ByRef lRow As Object)


      Dim ltkatalog As tKatalog = Nothing

      If TypeOf (lRow) Is tKatalog Then
        ltkatalog = CType(lRow, tKatalog)
      Else
        Return
      End If

      ltkatalog.ZHromadnejFunkcie = True
      ltkatalog.WriteLog = True
      ' With vyber = Cislo, the row's Cislo text is the argument; any other choice uses EAN.
      If vyber = eVyberGTIN.Cislo Then
        ltkatalog.VratGTIN(ltkatalog.Cislo.ToString)
      Else
        ltkatalog.VratGTIN(ltkatalog.EAN.ToString)
      End If

      ltkatalog.ZHromadnejFunkcie = False


    End Sub

  End Class

End Class
End Namespace
