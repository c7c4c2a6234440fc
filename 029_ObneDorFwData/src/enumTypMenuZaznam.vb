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
    ' Further names other files use for the same menu records (aliases, so no further record is made).
    ExcelPivot = BI_ExcelPivot
    NativePivot = BI_Pivot
    Pivot = BI_Pivot
    SimpleReport = BI_Report
End Enum
