' Declares instance fields of a class derived from ImportWinVfp: two DataTables, a
' string-to-string dictionary and a stored Windows Forms cursor.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Wizards.Templates
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class ImportWinJU
    Inherits ImportWinVfp

#Region "Premenne"

    ''' <summary>
    ''' Fields declared with Dim at class level are Private, like saveCursor below.
    ''' </summary>
    Dim _dataTable As DataTable
    Dim lAdresare As Dictionary(Of String, String)

    Dim ListRokov As DataTable

    Private saveCursor As System.Windows.Forms.Cursor
#End Region


End Class
End Namespace
