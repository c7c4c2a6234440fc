' Edit form that binds the edited object's Nazov text and shows its NarokoveKarty collection as a
' many-to-many grid of tOoppKarta records, with the grid's edit button visible.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Public Class EditNarokovaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' Binding runs only at run time, and only after InitializeComponent has created the
        ' controls it uses.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        UPanelGridKarty.InitAsRelaciaMN(EditObject, "NarokoveKarty", Nothing, GetType(tOoppKarta), "OoppKarta", "NarokovaSkupina", AplikaciaWin, False, Nothing, True)
        Me.UPanelGridKarty.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

End Class
