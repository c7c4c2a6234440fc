' Declares a partial class that extends MostikWinFenrevel, adds IDisposable to its contract, and
' holds one private TlacakObjektFenrevel field alongside a parameterless constructor.
Imports System
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class MostikWinFenrevelDll
        Inherits ObneDor.EcoSun.Win.MostikWinFenrevel
        Implements IDisposable

        Private _TlacakObjektFenrevel As TlacakObjektFenrevel

        ''' <summary>
        ''' With no explicit MyBase.New call, Visual Basic implicitly runs the base class's
        ''' parameterless constructor first, so all setup done at construction comes from
        ''' MostikWinFenrevel.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class
End Namespace
