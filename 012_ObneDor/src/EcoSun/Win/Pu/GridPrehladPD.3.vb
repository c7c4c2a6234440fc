Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Serializing
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.Drawing.Printing
Imports System.Runtime

Namespace EcoSun.Win.Pu
Partial Public Class GridPrehladPD
    Inherits bXtraFormEcoSun


End Class
End Namespace
