Imports ObneDor.Fw.Data

' Written from its callers (014 BiHelperWin.SpustiExcelPivot / SpustiExcelPivotInternal: "If KontrolaSQLdrivera(True,
' False, app) Then If Not KontrolaSQLdrivera(False, False, app) Then Return False", with the note that one day it may
' only announce the refusal without a question): the check of the ODBC/OLE DB driver that Excel's pivot link to the
' database uses (chosen per computer in parBI, NastaveniaFw.Pocitac.Driver*; installed drivers from the registry as
' SqlDataHelper lists them).
Partial Public Module SpolFun

    ''' <summary>
    ''' pLenZistit = True: only finds out, silently, whether the driver is NOT in order (True = a problem).
    ''' pLenZistit = False: True when the driver is in order; otherwise tells the user what is wrong and asks whether
    ''' to go on (pBezDotazu = True: only announces it and refuses); False = do not go on.
    ''' </summary>
    Public Function KontrolaSQLdrivera(pLenZistit As Boolean, pBezDotazu As Boolean, pAplikaciaWin As AplikaciaWin) As Boolean
        Dim lAplikaciaData As AplikaciaData = pAplikaciaWin.AplikaciaData
        Dim lChyba As String = String.Empty
        Select Case SqlDataHelper.GetSQLEngineType(lAplikaciaData)
            Case eSQLEngineType.MySQL, eSQLEngineType.Firebird, eSQLEngineType.SQLite, eSQLEngineType.MSSQL
                Dim lOvladac As String = SqlDataHelper.GetOdbcDriverName(lAplikaciaData)
                If String.IsNullOrEmpty(lOvladac) Then
                    lChyba = "V nastaveniach BI nie je pre tento počítač zvolený ovládač SQL databázy."
                ElseIf SqlDataHelper.GetSQLEngineType(lAplikaciaData) <> eSQLEngineType.MSSQL AndAlso
                       Not SqlDataHelper.GetSystemDriverList().Contains(lOvladac) Then
                    ' MSSQL goes through the OLE DB provider SQLOLEDB, which is not an ODBC driver.
                    lChyba = String.Format("Ovládač SQL databázy ""{0}"" nie je na tomto počítači nainštalovaný.", lOvladac)
                End If
            Case Else
                lChyba = "Pre tento typ databázy nie je prepojenie cez ovládač SQL (ODBC) k dispozícii."
        End Select

        If pLenZistit Then Return Not String.IsNullOrEmpty(lChyba)
        If String.IsNullOrEmpty(lChyba) Then Return True
        If pBezDotazu Then
            Info.Zakaz(lChyba)
            Return False
        End If
        Return Info.Yn(lChyba, "Pokračovať?")
    End Function

End Module
