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
End Enum
