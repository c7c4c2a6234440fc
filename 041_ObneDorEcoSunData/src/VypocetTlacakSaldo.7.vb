' Adds three Decimal amounts, Formula, Payment and Subtraction, to the private nested
' ReportTempData class inside VypocetTlacakSaldo.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Logger
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports System.Net.Http
Imports System.Text.Json
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports linq2db
Imports DevExpress.Mvvm
Imports ObneDor.EcoSun.Dbf.Import
Imports FinstatApi
Imports Newtonsoft.Json
Imports DevExpress.XtraContainer
Imports DevExpress.Office.Utils

Partial Public Class VypocetTlacakSaldo

    Partial Private Class ReportTempData
        ''' <summary>
        ''' Decimal keeps exact base-10 values, so adding such amounts avoids binary floating-point
        ''' rounding.
        ''' </summary>
        Public Property Formula As Decimal
        Public Property Payment As Decimal
        ''' <summary>
        ''' All three are auto-properties that start at 0 on a new instance, so any amount that is
        ''' never assigned reads as zero.
        ''' </summary>
        Public Property Subtraction As Decimal
    End Class


End Class
