Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo

''' <summary>
''' Base of all reports here; A4 page, margins and bands come from the designer.
''' </summary>
Public Class XtraReportObneDor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
