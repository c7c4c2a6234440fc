''' <summary>
''' Implicit values: nic 0 through BI_Excel 5. Reordering changes them.
''' </summary>
Public Enum enumTypMenuZaznam
    nic
    BI_ExcelPivot
    BI_Pivot
    BI_Dash
    BI_Report
    BI_Excel
    ' Names part 036 (ObneDor.Fw.Win) uses for the same kinds of menu records.
    Ankety = BI_ExcelPivot
    Analyza = BI_Pivot
    Dashboard = BI_Dash
    Report = BI_Report
    excel = BI_Excel
    ' Further names other files use; each has a value of its own (none of the cases above).
    ExcelPivot = 1000
    NativePivot = 1001
    Pivot = 1002
    SimpleReport = 1003
End Enum
