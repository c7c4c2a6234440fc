' Grid panel that adds the BarEditItemZobrazitNeplatne check item to its main toolbar and shows
' the bulk-change button. PoInit wraps that item in VyberNeplatniHelper, which turns its check
' state into a filter criterion. HromadnaZmena opens a modal form for this panel.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

  Public Class uPanelGridUcetAnalytika

    Public VyberNeplatni As VyberNeplatniHelper

    Public Class VyberNeplatniHelper
      Inherits ObneDor.Fw.Win.ToolbarCheckEditHelper

      Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
      End Sub

      Public Overrides Sub NastavCriteria(check As Boolean)
        MyBase.NastavCriteria(check)
        ' When checked, the filter is removed. When unchecked, only rows whose Neplatny is null or
        ' equal to False (the value bound to ?) are kept.
        If check = True Then
          Me.CriteriaVyber = Nothing
        Else
          Dim c As CriteriaOperator = CriteriaOperator.Parse(String.Format("isnull({0}) or {1}=?", "Neplatny", "Neplatny"), False)
          Me.CriteriaVyber = c
        End If


      End Sub

    End Class

    Public Sub New()
      InitializeComponent()

      ' This is skipped in design mode, so the toolbar is only changed at run time.
      If Systemove.IsDesignMode = False Then
        PridajPolozkuNaHlavnyBar(BarEditItemZobrazitNeplatne, 10)
      End If
    End Sub

    Public Overrides Sub PoInit()
      If Systemove.IsDesignMode = True Then Exit Sub

      ' The helper is built before MyBase.PoInit, so it already exists while the base
      ' initialisation runs.
      VyberNeplatni = New VyberNeplatniHelper(Me, BarEditItemZobrazitNeplatne)

      BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always


      MyBase.PoInit()
    End Sub


    Public Overrides Sub HromadnaZmena()
      Dim form As New HromadnaZmenaData(Me)
      ' The form is modal, so Dispose runs only after the form closes.
      form.ShowDialog()
      form.Dispose()
    End Sub

  End Class

End Namespace
