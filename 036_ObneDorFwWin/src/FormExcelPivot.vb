''' <summary>
''' The window of a menu record of type Ankety (BI Excel pivot): the pivot workbook that
''' BiExcelHelper builds and refreshes is shown in the application's own spreadsheet window.
''' </summary>
Public Class FormExcelPivot
    Inherits FormExcel

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.Name = "FormExcelPivot"
        Me.Text = "Excel pivot"
    End Sub

End Class
