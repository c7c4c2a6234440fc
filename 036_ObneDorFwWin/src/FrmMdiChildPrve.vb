Public Class frmMdiChildPrve
    Inherits ObneDor.Fw.Win._frmMdiChild
    Public HlavnyPanel As DevExpress.XtraEditors.XtraUserControl = Nothing

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.AplikaciaWin = lAplikaciaWin
        ' lAplikaciaWin must not be Nothing, or this line throws NullReferenceException.
        Me.AplikaciaData = Me.AplikaciaWin.AplikaciaData


    End Sub
End Class
