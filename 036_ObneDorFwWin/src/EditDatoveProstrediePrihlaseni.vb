Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Public Class EditDatoveProstrediePrihlaseni
  Inherits _frmEditDetail

  Sub New()
    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)
    ' This call is required by the designer.
    InitializeComponent()
    ' Must follow InitializeComponent, which creates the editors being bound.
    InitProperties()
  End Sub

  Private Sub InitProperties()

    ' Only these two editors are bound; the data environment and provider boxes stay unbound here.
    BindXpoTextEdit(BTextNazovComputerName, "ComputerName")
    BindXpoTextEdit(BTextLoginUserName, "LoginUserName")

    Me.InitPanels()
  End Sub

  Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

  End Sub
End Class
