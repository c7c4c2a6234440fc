Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel

Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win.Pu
Imports System.Windows.Forms
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazyZP : Inherits TlacakEcoSun

#Region "Windows Form Designer generated code"

#End Region

    ''' <summary>
    ''' The application data comes from oAplikaciaWin here. It is assigned before
    ''' InitializeComponent, so any code that runs during control setup can already read
    ''' AplikaciaData.
    ''' </summary>
    Public Sub New()
        AplikaciaData = oAplikaciaWin.AplikaciaData
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This overload lets the caller supply the application data instead of using oAplikaciaWin.
    ''' The parameter is only read, so passing it ByRef never changes the caller's variable. As in
    ''' the other constructor, the assignment must stay ahead of InitializeComponent.
    ''' </summary>
    Public Sub New(ByRef lAplikaciaData As AplikaciaData)
        AplikaciaData = lAplikaciaData
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Neither constructor sets these auto-properties, so callers must assign them after
    ''' construction. Until then they hold the defaults shown here: Nothing, False or 0.
    ''' </summary>



    ''' <summary>
    ''' A value of 0 means the caller has not set RokMesiac.
    ''' </summary>

    ''' <summary>
    ''' Nothing here means no TZostavyZP has been assigned to the screen yet.
    ''' </summary>

End Class
End Namespace
