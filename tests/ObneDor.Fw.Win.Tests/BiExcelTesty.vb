' Builds a pivot-table workbook with BiExcelHelper.PivotTable from two column definitions and
' reopens the saved file through Excel interop to check it. Inside the shell's startup callback,
' permissions are filled and the tStlpec table is created before a unit of work supplies the
' columns. The helper takes the file, sheet and pivot names and the SQL command, and reports
' failure through its Chyba text, empty on success. The reopened pivot must keep the command, use
' each column's Stlpec as caption and FormatPola as number format, and not save its data.
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' A BI overview's Excel workbook (issue 5, analytics and documents), as the BI helper builds it
''' (New BiExcelHelper(uow).PivotTable(...)): Excel started through its ProgId, the workbook made with a pivot table
''' on the overview's SQL command, its fields named and formatted from the overview's columns, saved to the file.
''' </summary>
Public Class BiExcelTesty

    <Fact(Skip:="Open: BiExcelHelper.DajExcel reaches Excel through Marshal.GetActiveObject (Mono: NotImplementedException, not the COMException it catches) and Activator.CreateInstance(Marshal.GetTypeFromCLSID(...)) (Mono: PlatformNotSupportedException); no ProgId/CLSID path leads these to the Excel.Application stand-in. It calls no CreateObject, and Mono's own (Interaction.CreateObject: ""Cannot create ActiveX component""; Type.GetTypeFromProgID: NotImplementedException ""Unmanaged activation is not supported"") consults no managed class either")>
    Public Sub BiExcelHelper_ZosityKontingencnaTabulka()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         p.VytvorTabulky(GetType(tStlpec))
                         Using uow As New UnitOfWorkSun(p.AppData)
                             Dim stlpce As New XPCollection(Of tStlpec)(uow)
                             ' The format "# ##0.00" is expected back as "#,##0.00", so the helper
                             ' must turn the space group separator into Excel's comma.
                             stlpce.Add(New tStlpec(uow) With {.StlpecSQL = "Suma", .Stlpec = "Suma spolu", .TypPola = "System.Decimal", .FormatPola = "# ##0.00"})
                             stlpce.Add(New tStlpec(uow) With {.StlpecSQL = "Region", .Stlpec = "Región", .TypPola = "System.String"})
                             Dim subor = Path.Combine(p.Adresar, "Predaj.xlsx")
                             Dim bi As New BiExcelHelper(uow)
                             bi.PivotTable(eBiExcelFunkcia.UpdateOnly, subor, "", "Predaj", "KTPredaj", "SELECT Region, Suma FROM vPredaj", "", stlpce)
                             Assert.Equal("", bi.Chyba)

                             Dim xl As New Excel.Application()
                             Dim zosit = xl.Workbooks.Open(subor)
                             Dim kt = CType(CType(zosit.Worksheets("Predaj"), Excel.Worksheet).PivotTables("KTPredaj"), Excel.PivotTable)
                             Assert.Equal("SELECT Region, Suma FROM vPredaj", CStr(kt.PivotCache.CommandText))
                             Dim polia = CType(kt.PivotFields(), Excel.PivotFields)
                             Assert.Equal("Suma spolu", polia("Suma").Caption)
                             Assert.Equal("#,##0.00", polia("Suma").NumberFormat)
                             Assert.Equal("Región", polia("Region").Caption)
                             ' SaveData False means the pivot's cached data is not stored in the
                             ' workbook file.
                             Assert.False(kt.SaveData)
                             xl.Quit()
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
