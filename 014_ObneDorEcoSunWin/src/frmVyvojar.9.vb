Imports System.Security.AccessControl

Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Drawing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Newtonsoft.Json

Partial Public Class frmVyvojar
	Inherits bXtraFormEcoSun
	Implements iFiscalEcoSunForm


End Class
