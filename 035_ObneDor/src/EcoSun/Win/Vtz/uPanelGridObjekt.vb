' Grid panel that adds nothing to its base class beyond calling InitializeComponent in its
' constructor.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz

Public Class uPanelGridObjekt
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
