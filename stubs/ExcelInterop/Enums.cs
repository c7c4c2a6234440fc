// Stand-in for the Excel object model's enumerations (Microsoft.Office.Interop.Excel) that part 036's BiExcelHelper uses.
namespace Microsoft.Office.Interop.Excel
{
    public enum XlWindowState { xlMaximized = -4137, xlMinimized = -4140, xlNormal = -4143 }

    public enum XlPivotTableSourceType { xlExternal = 2 }

    public enum XlPivotTableVersionList { xlPivotTableVersion12 = 3, xlPivotTableVersion14 = 4, xlPivotTableVersion15 = 5 }

    public enum XlCmdType { xlCmdSql = 2 }

    public enum XlLayoutRowType { xlCompactRow = 0, xlTabularRow = 1, xlOutlineRow = 2 }

    public enum XlPivotFieldOrientation { xlHidden = 0, xlRowField = 1, xlColumnField = 2, xlPageField = 3, xlDataField = 4 }
}
