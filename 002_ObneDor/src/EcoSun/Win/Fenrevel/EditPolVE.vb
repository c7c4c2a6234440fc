' Declares the controls of a form that extends EditPol and implements iFiscalEcoSunForm, as the
' designer-generated half of a partial class. The WithEvents fields let event handlers in the
' class bind to these controls through Handles clauses.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.Extensions
Imports System.Data.SqlClient
Imports TaxisDrvAPI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditPolVE
    Inherits EditPol
    Implements iFiscalEcoSunForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to this label item's events.
    ''' </summary>
    Friend LayMarzaZNakupnejRezervacie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditIntrastatFakturovanaSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layEditIntrastatFakturovanaSuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoslPredCena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEdittypJZO As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemtypJZO As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Being a Boolean field, this starts as False until code in the class sets it.
    ''' </summary>
    Private FiscalInicializaciaOK As Boolean
End Class
End Namespace
