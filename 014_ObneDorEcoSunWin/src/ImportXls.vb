' Reads rows of an Excel workbook according to an XML definition that maps fields to sheet
' columns, in two variants: ImportXlsDX uses the DevExpress spreadsheet control and ImportXlsMain
' drives Excel itself through COM interop. The expected order is SetOpenFileDialog, then LoadXls
' to fill xDoc, then SetSheet to open the file and pick the sheet named in the List element, then
' per-row GetCellValue calls converted with the GetC helpers, and finally CleanUp. SetSheet
' switches the thread culture to en-US and saves the previous one in oldCI, and CleanUp restores
' it, so the two calls must be paired. Option Compare Text makes = and <> string comparisons in
' this file case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports System.Text.RegularExpressions
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Excel = Microsoft.Office.Interop.Excel


''' <summary>
''' The spreadsheet control, workbook, chosen sheet and saved culture live in public fields, so
''' callers can read cells from sheet directly between SetSheet and CleanUp.
''' </summary>
Public Class ImportXlsDX
    Implements IDisposable
    Public OpenFileDialog As OpenFileDialog

    Public cOpenFileName As String
    Public oldCI As Globalization.CultureInfo
    ''' <summary>
    ''' Holds the import definition. LoadXls fills it and SetSheet and the GetNode helpers query it,
    ''' so LoadXls has to run before them.
    ''' </summary>
    Public xDoc As New Xml.XmlDocument
    Public wb As IWorkbook
    Public objExcel As SpreadsheetControl
    Public sheet As Worksheet
    ''' <summary>
    ''' Sheet name taken from the definition, kept so it can be shown in the message when the lookup
    ''' fails.
    ''' </summary>
    Public list As String
    Public AkyImport As TypExcelImportu
    Public oAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Path of the definition file, loaded by LoadXls when XmlText is empty and quoted in error
    ''' messages.
    ''' </summary>
    Public ImportXlsXmlFile As String

    Public XmlText As String
    ''' <summary>
    ''' Together with XmlText this picks the definition source in LoadXls. A non-empty XmlText is
    ''' parsed directly; otherwise this flag decides between loading ImportXlsXmlFile and reporting
    ''' a missing definition.
    ''' </summary>
    Public ImportFromXmlText As Boolean = False


    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' <param name="blokujVyskakovacieOkno">ak je true tak nezobrazi oznam ak list nebol najdeny</param>
    ''' </summary>
    ''' <returns></returns>
    Public Function SetSheet(openFileDialog As OpenFileDialog, xPath As String, Optional blokujVyskakovacieOkno As Boolean = False) As Boolean
        ' Returns False when the sheet named in the definition cannot be taken from the workbook;
        ' blokujVyskakovacieOkno suppresses only the message, not the False result.
        cOpenFileName = openFileDialog.FileName

        objExcel = New SpreadsheetControl
        ' CleanUp restores this saved culture, so each SetSheet should be followed by one CleanUp
        ' before the next SetSheet.
        oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
        ' The culture switch comes before LoadDocument, so the file is opened under en-US rather
        ' than under the user's culture.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        objExcel.LoadDocument(cOpenFileName)
        wb = objExcel.Document

        ' The List element under xPath names the sheet; when the element is absent the name is an
        ' empty string.
        list = GetNodeValue(xDoc, xPath, "List")
        Try
            ' Any exception from the name lookup is turned into a False result.
            sheet = wb.Worksheets(list)
        Catch ex As Exception
            If blokujVyskakovacieOkno = False Then
                Call Info.Zakaz(MLString.ml_string(2317, "Definičný súbor " & Me.ImportXlsXmlFile & " obsahuje neplatný názov listu v sekcii <List>:"), list)
            End If
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Works like SetSheet, except that xPath is used as the sheet name itself with no definition
    ''' lookup, and the failure message is always shown.
    ''' </summary>
    Public Function SetSheetPocitadla(openFileDialog As OpenFileDialog, xPath As String) As Boolean
        cOpenFileName = openFileDialog.FileName

        objExcel = New SpreadsheetControl
        oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        objExcel.LoadDocument(cOpenFileName)
        wb = objExcel.Document

        list = xPath
        Try
            sheet = wb.Worksheets(list)
        Catch ex As Exception
            Call Info.Zakaz(MLString.ml_string(2317, "Definičný súbor " & Me.ImportXlsXmlFile & " obsahuje neplatný názov listu v sekcii <List>:"), list)
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Row count of the used range, which starts at the first used row, so it equals the last row
    ''' number only when the data begins at row 1.
    ''' </summary>
    Public Function SheetPocetRiadkov() As Integer
        Return sheet.GetUsedRange.RowCount
    End Function

    ''' <summary>
    ''' Poznamky z Excelu nahrava do Rich Edit boxu do formate .rtf.
    ''' A potom nahra do poznamky
    ''' </summary>
    Private _rtfbox As RichTextBox
    ''' <summary>
    ''' Created on first use and disposed by CleanUp; after that, a new one is created if needed.
    ''' </summary>
    Public ReadOnly Property RtfBox As RichTextBox
        Get
            If _rtfbox Is Nothing Then _rtfbox = New RichTextBox
            Return _rtfbox
        End Get
    End Property

    ''' <summary>
    ''' Nastavi poznamku v lxpobject v poli lfieldName pomocou RtfEditu.
    ''' </summary>
    ''' <param name="lfieldName"></param>
    ''' <param name="lxpobject"></param>
    ''' <param name="lPoznamka"></param>
    Public Sub ZapisPoznamku(lfieldName As String, lxpobject As XPObjectObneDor, lPoznamka As String)
        ' Converts the plain note into RTF by assigning Text and reading Rtf back, then stores
        ' that RTF in the named member. An empty field name or a missing object skips the whole
        ' step.
        If lfieldName.IsEmpty Then Exit Sub
        If lxpobject Is Nothing Then Exit Sub
        RtfBox.Text = lPoznamka
        lxpobject.SetMemberValue(lfieldName, RtfBox.Rtf)
        ' Both Text and Rtf are cleared so the next note does not inherit content or formatting.
        RtfBox.Text = Nothing
        RtfBox.Rtf = Nothing
    End Sub

    ''' <summary>
    ''' Depends on oldCI having been set by SetSheet, since the thread culture is restored from it.
    ''' The control and the RTF box are disposed and set to Nothing, so a later SetSheet or RtfBox
    ''' call creates fresh ones.
    ''' </summary>
    Public Sub CleanUp()
        Call AplikaciaWin.SplashClose(False)
        System.Threading.Thread.CurrentThread.CurrentCulture = oldCI
        If objExcel IsNot Nothing Then
            objExcel.Dispose()
            objExcel = Nothing
        End If
        If _rtfbox IsNot Nothing Then
            _rtfbox.Dispose()
            _rtfbox = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Parses with sk-SK conventions. Empty input and unparseable text both return the default Date
    ''' value, so the result alone cannot tell them apart.
    ''' </summary>
    Public Function GetCDate(strDatum As String) As Date
        Dim lDate As Date
        If Not String.IsNullOrEmpty(strDatum) Then
            If Not Date.TryParse(strDatum, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"), Globalization.DateTimeStyles.None, lDate) Then
                Return Nothing
            End If
        End If
        Return lDate
    End Function

    ''' <summary>
    ''' Na Miesto bodiek robi ciarku kvoli xls
    ''' </summary>
    ''' <param name="StrCislo"></param>
    ''' <returns></returns>
    Public Function GetCDec(StrCislo As String) As Decimal
        ' Strips ordinary and non-breaking spaces, so "1 234,5" parses as 1234.5 with the sk-SK
        ' comma separator. As an example, "12.5" fails the first parse, becomes "12,5" and yields
        ' 12.5. Empty or unparseable input gives 0.
        Dim lCislo As Decimal = 0
        If Not String.IsNullOrEmpty(StrCislo) Then
            StrCislo = StrCislo.Replace("   ", "").Replace(" ", "").Replace(ChrW(160), "")
            If Not Decimal.TryParse(StrCislo, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"), lCislo) Then
                If StrCislo.Contains(".") Then
                    StrCislo = StrCislo.Replace(".", ",")
                    If Not Decimal.TryParse(StrCislo, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"), lCislo) Then
                        Return Nothing
                    End If
                ElseIf StrCislo.Contains(",") Then
                    StrCislo = StrCislo.Replace(",", ".")
                    If Not Decimal.TryParse(StrCislo, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"), lCislo) Then
                        Return Nothing
                    End If
                End If
            End If
        End If
        Return lCislo
    End Function

    ''' <summary>
    ''' Lower-cases and trims the text, then matches the yes/no words and 1/0 exactly, since array
    ''' Contains compares ordinally. Anything else goes through Boolean.TryParse, which leaves False
    ''' on failure, so "x" gives False.
    ''' </summary>
    Public Function GetCBool(hodnota As String) As Boolean
        Dim lBool As Boolean = False
        If Not String.IsNullOrEmpty(hodnota) Then
            hodnota = hodnota.ToLower.Trim

            Dim lTrue() As String = {"true", "1", "ano", "áno"}
            Dim lFalse() As String = {"false", "0", "nie", ""}
            If lTrue.Contains(hodnota) Then
                lBool = True
            ElseIf lFalse.Contains(hodnota) Then
                lBool = False
            Else
                Boolean.TryParse(hodnota, lBool)
            End If
        End If
        Return lBool
    End Function

    ''' <summary>
    ''' Returns 0 for empty or non-integer text, including values with a decimal part such as "3.0".
    ''' </summary>
    Public Function GetCLong(hodnota As String) As Long
        Dim lLong As Long = 0
        If Not String.IsNullOrEmpty(hodnota) Then
            Long.TryParse(hodnota, lLong)
        End If
        Return lLong
    End Function

    ''' <summary>
    ''' Same rules as GetCLong but with the Integer range, so values outside it also give 0.
    ''' </summary>
    Public Function GetCInt(hodnota As String) As Integer
        Dim lint As Integer = 0
        If Not String.IsNullOrEmpty(hodnota) Then
            Integer.TryParse(hodnota, lint)
        End If
        Return lint
    End Function

    ''' <summary>
    ''' Empty input becomes String.Empty; otherwise the surrounding whitespace is removed.
    ''' </summary>
    Public Function GetCString(hodnota As String) As String
        If hodnota.IsEmpty Then
            Return String.Empty
        Else
            Return hodnota.Trim
        End If
    End Function

    ''' <summary>
    ''' The column spec has three forms. Quoted text is returned as a literal without its quotes. A
    ''' template with {X} parts replaces each part with the cell in column X of row i. Anything else
    ''' is read as a column letter at row i. For example, "{A}/{B}" on row 7 with A7 = 10 and B7 = 5
    ''' gives "10/5". Dates become dd.MM.yyyy, and the result is trimmed.
    ''' </summary>
    Public Function GetCellValue(sheet As Worksheet, i As Integer, column As String) As String
        Dim value As CellValue = Nothing
        If String.IsNullOrEmpty(column) = False Then
            If column.Contains(ControlChars.Quote) Then
                Return column.Replace(ControlChars.Quote, String.Empty)
            End If

            ' The lazy match takes each brace pair separately, rather than one match running from
            ' the first { to the last }.
            Dim regexhodnoty1 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(column, "{.*?}")
            If regexhodnoty1.Count > 0 Then

                For j As Integer = 0 To regexhodnoty1.Count - 1
                    ' Drops the surrounding braces to leave the column letter.
                    Dim hodnota As String = regexhodnoty1(j).Value.Substring(1, regexhodnoty1(j).Value.Length - 2)
                    Dim hodnota1 As CellValue = sheet.Range(hodnota & i.ToString).Value
                    If hodnota1.IsDateTime Then
                        hodnota1 = hodnota1.DateTimeValue.ToString("dd.MM.yyyy")
                    End If
                    If hodnota1 Is Nothing Then
                        hodnota1 = String.Empty
                    End If
                    ' Replace swaps every occurrence at once, so a repeated placeholder is filled
                    ' at its first match and later matches find nothing left to replace.
                    column = column.Replace(regexhodnoty1(j).Value, hodnota1.ToString)
                Next
                value = column
            Else
                value = sheet.Range(column & i.ToString).Value
                If value.IsDateTime Then
                    value = value.DateTimeValue.ToString("dd.MM.yyyy")
                End If
            End If

        End If

        ' An empty column spec leaves value as Nothing, so the method returns Nothing rather than
        ' an empty string.
        If value Is Nothing Then
            Return Nothing
        Else
            Return value.ToString.Trim
        End If
    End Function

    ''' <summary>
    ''' Reads one field as configured by an XmlParam. Default is used when no column is given or the
    ''' cell is empty, dates become dd.MM.yyyy, a Decimal with Format "," has its commas turned into
    ''' dots, and Funkcia cuts the text at a marker. Unlike the string overload, this one recognises
    ''' no {X} templates or quoted literals and does not trim the result.
    ''' </summary>
    Public Function GetCellValue(sheet As Worksheet, i As Integer, lXmlParam As XmlParam) As String
        Dim value As CellValue = Nothing

        If String.IsNullOrEmpty(lXmlParam.Stlpec) AndAlso Not String.IsNullOrEmpty(lXmlParam.DefaultValue) Then
            Return lXmlParam.DefaultValue
        End If

        If String.IsNullOrEmpty(lXmlParam.Stlpec) = False Then
            value = sheet.Range(lXmlParam.Stlpec & i.ToString).Value
            If value.IsEmpty AndAlso Not String.IsNullOrEmpty(lXmlParam.DefaultValue) Then
                Return lXmlParam.DefaultValue
            End If
            If value.IsDateTime Then
                value = value.DateTimeValue.ToString("dd.MM.yyyy")
            End If

            Dim lDatum As Date
            ' Under Option Compare Text these type names match regardless of case.
            If lXmlParam.Typ = "DateTime" Then
                If Not String.IsNullOrEmpty(lXmlParam.Format) Then
                    Date.TryParseExact(value.ToString, lXmlParam.Format, Nothing, Globalization.DateTimeStyles.None, lDatum)
                    lDatum.ToString("dd.MM.yyyy")
                End If
            ElseIf lXmlParam.Typ = "Decimal" Then
                If Not String.IsNullOrEmpty(lXmlParam.Format) Then
                    If lXmlParam.Format.Equals(",") Then
                        value = value.TextValue.Replace(",", ".")
                    End If
                End If
            End If

            Dim lPos As String
            If Not String.IsNullOrEmpty(lXmlParam.Funkcia) Then
                ' Funkcia ends with the marker character. PredX keeps the text before the first X,
                ' and PoX or ZaX keeps the text after it, so "Pred-" on "AB-12" gives "AB" and
                ' "Po-" gives "12". These StartsWith checks are case-sensitive. Pred needs the
                ' marker to be present; for Po/Za a missing marker returns the whole text, because
                ' IndexOf gives -1.
                If lXmlParam.Funkcia.StartsWith("Pred") Then
                    lPos = Right(lXmlParam.Funkcia, 1)
                    value = value.TextValue.Substring(0, value.TextValue.IndexOf(CChar(lPos)))
                ElseIf lXmlParam.Funkcia.StartsWith("Po") Or lXmlParam.Funkcia.StartsWith("Za") Then
                    lPos = Right(lXmlParam.Funkcia, 1)
                    value = value.TextValue.Substring(value.TextValue.IndexOf(CChar(lPos)) + 1)
                ElseIf lXmlParam.Funkcia.Contains("EAN") Then
                End If
            End If

        End If

        If value Is Nothing Then
            Return Nothing
        Else
            Return value.ToString
        End If
    End Function

    ''' <summary>
    ''' Takes the first element with this tag anywhere in the document. The element must exist,
    ''' since Item(0) is Nothing when there is none.
    ''' </summary>
    Public Function GetNodeValue(xDoc As Xml.XmlDocument, lPole As String) As String
        Return xDoc.GetElementsByTagName(lPole).Item(0).InnerText.Trim
    End Function

    ''' <summary>
    ''' xPath and lPole are joined with no separator, so xPath must end where a child step can
    ''' follow, such as with a slash. No match gives an empty string.
    ''' </summary>
    Public Function GetNodeValue(xDoc As Xml.XmlDocument, xPath As String, lPole As String) As String
        Dim lNodelist As XmlNodeList
        lNodelist = xDoc.SelectNodes(xPath & lPole)
        Dim hodnota As String = String.Empty
        If lNodelist.Count > 0 Then
            hodnota = lNodelist(0).InnerText.Trim
        End If
        Return hodnota
    End Function

    ''' <summary>
    ''' Builds an XmlParam from the first matching node: its text becomes the column, and the
    ''' optional Format, Typ, Funkcia, Default and Popis attributes fill the rest. With no match,
    ''' every field stays Nothing.
    ''' </summary>
    Public Function GetNodeXmlParam(xDoc As Xml.XmlDocument, xPath As String, lPole As String) As XmlParam
        Dim lNodelist As XmlNodeList
        lNodelist = xDoc.SelectNodes(xPath & lPole)
        Dim lXmlParam As New XmlParam
        If lNodelist.Count > 0 Then
            lXmlParam.Stlpec = lNodelist(0).InnerText.Trim
            Dim lNodAtr As Xml.XmlAttribute = lNodelist(0).Attributes("Format")
            If lNodAtr IsNot Nothing Then
                lXmlParam.Format = lNodAtr.Value
            End If
            lNodAtr = lNodelist(0).Attributes("Typ")
            If lNodAtr IsNot Nothing Then
                lXmlParam.Typ = lNodAtr.Value
            End If
            lNodAtr = lNodelist(0).Attributes("Funkcia")
            If lNodAtr IsNot Nothing Then
                lXmlParam.Funkcia = lNodAtr.Value
            End If
            lNodAtr = lNodelist(0).Attributes("Default")
            If lNodAtr IsNot Nothing Then
                lXmlParam.DefaultValue = lNodAtr.Value
            End If
            lNodAtr = lNodelist(0).Attributes("Popis")
            If lNodAtr IsNot Nothing Then
                lXmlParam.Popis = lNodAtr.Value
            End If
        End If
        Return lXmlParam
    End Function

    ''' <summary>
    ''' Only a missing definition file sets the result to False. Other load errors, such as
    ''' malformed XML, reach the caller.
    ''' </summary>
    Public Function LoadXls() As Boolean
        Dim lret As Boolean = True

        ' A non-empty XmlText takes precedence over both the file and the ImportFromXmlText flag.
        If String.IsNullOrEmpty(XmlText) Then
            If Not ImportFromXmlText Then

                Try
                    Try
                        xDoc.Load(ImportXlsXmlFile)
                    Catch lex As FileNotFoundException
                        Call Info.Zakaz(MLString.ml_string(2318, "Neexistuje konfiguračný súbor!"), ImportXlsXmlFile)
                        lret = False
                    End Try
                Finally

                End Try
            Else
                Call Info.Zakaz("Neexistuje konfiguračný xml predpis!")
            End If

        Else
            Try
                Try
                    xDoc.LoadXml(XmlText)
                Catch lex As FileNotFoundException
                    Call Info.Zakaz("Neexistuje konfiguračný xml predpis!")
                    lret = False
                End Try
            Finally

            End Try
        End If

        Return lret
    End Function

    ''' <summary>
    ''' Opens in the user's Documents folder with the .xls filter selected first. RestoreDirectory
    ''' puts the process's current directory back after the dialog closes.
    ''' </summary>
    Public Sub SetOpenFileDialog()
        OpenFileDialog = New OpenFileDialog
        OpenFileDialog.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        OpenFileDialog.Filter = "Excelové súbory 97-2003 (*.xls)|*.xls|Excelové súbory (*.xlsx)|*.xlsx"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
    End Sub

    ''' <summary>
    ''' Parses a spec of the form column,word plus marker: the last character is the marker, and the
    ''' part before the first comma is the column passed to GetCellValue. For example, "C,Pred-"
    ''' with C4 = "AB-12" on row 4 gives "AB", while "C,Po-" gives "12". An empty cell is returned
    ''' unchanged.
    ''' </summary>
    Public Function VratHodnotuZVyrazu(sheetVyrazu As Worksheet, riadok As Integer, vstupHodnota As String) As String
        If vstupHodnota.Contains(ControlChars.Quote) Then
            vstupHodnota = vstupHodnota.Replace(ControlChars.Quote, String.Empty)
        End If
        Dim cast As String = ""
        cast = vstupHodnota.Substring(vstupHodnota.Length - 1, 1)
        Dim stlpec As String = ""
        ' The spec must contain a comma; the column is everything before the first one.
        stlpec = vstupHodnota.Substring(0, vstupHodnota.IndexOf(","c))
        Dim vyraz As String = ""
        vyraz = vstupHodnota.Substring(vstupHodnota.IndexOf(","c) + 1)
        Dim hodnota As String = ""
        hodnota = GetCellValue(sheetVyrazu, riadok, stlpec)
        If String.IsNullOrEmpty(hodnota) Then
            Return hodnota
        End If
        ' This is an ordinal, case-sensitive comparison, so any word other than exactly "Pred"
        ' takes the text after the marker.
        If vyraz.Equals("Pred" & cast) Then
            hodnota = hodnota.Substring(0, hodnota.IndexOf(CChar(cast)))
        Else
            hodnota = hodnota.Substring(hodnota.IndexOf(CChar(cast)) + 1)
        End If
        Return hodnota
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Deteguje nadbytečná volání

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the open-file dialog is disposed here, so SetOpenFileDialog must have run first;
        ' the spreadsheet control and RTF box are released by CleanUp.
        If Not Me.disposedValue Then
            If disposing Then
                OpenFileDialog.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód přidal Visual Basic. Umožňuje správně implementovat objekt jednorázového použití.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemění tento kód. Do vyčišťovacího kódu vložte kód v metodě Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

''' <summary>
''' One field definition as read by GetNodeXmlParam: Stlpec is the column letter, and the other
''' fields come from node attributes of the same names, with DefaultValue taken from Default.
''' </summary>
Public Structure XmlParam
    Dim Stlpec As String
    Dim Funkcia As String
    Dim Typ As String
    Dim DefaultValue As String
    Dim Format As String
    Dim Popis As String

    ''' <summary>
    ''' True when the field has neither a column nor a default, in which case GetCellValue can only
    ''' return Nothing for it.
    ''' </summary>
    Function IsEmpty() As Boolean
        Return Stlpec.IsEmpty And DefaultValue.IsEmpty
    End Function
End Structure

''' <summary>
''' Counterpart of ImportXlsDX that automates an installed Excel through COM interop. The same call
''' order applies, and CleanUp also quits Excel and releases the COM object.
''' </summary>
Public Class ImportXlsMain
    Implements IDisposable
    Public OpenFileDialog As OpenFileDialog

    Public cOpenFileName As String
    Public oldCI As Globalization.CultureInfo
    Public xDoc As New Xml.XmlDocument
    Public wb As Excel.Workbook
    Public objExcel As Excel.Application
    Public sheet As Excel.Worksheet
    Public list As String
    Public AkyImport As TypExcelImportu
    Public oAplikaciaData As AplikaciaDataEcosun
    Public ImportXlsXmlFile As String

    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' ExcelValidate runs before the culture is saved and switched, so a False result from it
    ''' leaves the thread culture unchanged and oldCI unset.
    ''' </summary>
    Public Function SetSheet(openFileDialog As OpenFileDialog, xPath As String) As Boolean
        cOpenFileName = openFileDialog.FileName

        objExcel = New Excel.Application
        If Not ExcelValidate() Then
            Return False
        End If
        oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        wb = objExcel.Workbooks.Open(cOpenFileName)

        ' The sheet name comes from the List element, as in ImportXlsDX; any exception from the
        ' lookup or the cast gives False with a message.
        list = GetNodeValue(xDoc, xPath, "List")
        Try
            sheet = CType(wb.Sheets(list), Excel.Worksheet)
        Catch ex As Exception
            Call Info.Zakaz(MLString.ml_string(2317, "Definičný súbor " & Me.ImportXlsXmlFile & " obsahuje neplatný názov listu v sekcii <List>:"), list)
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Reports Excel's version and operating system through Info.Oznam. It then accepts the
    ''' instance only if its decimal separator is a comma and no Protected View windows are open.
    ''' </summary>
    Public Function ExcelValidate() As Boolean
        Dim xversion As String = objExcel.Version
        Dim xSys As String = objExcel.OperatingSystem
        Call Info.Oznam("Verzia Microsoft Excel je " & xversion & " pre operačný systém " & xSys)

        If Not objExcel.DecimalSeparator = "," Then
            Call Info.Zakaz("Oddeľovčom desatinných miest je '" & objExcel.DecimalSeparator & "'.Nastavte oddeľovač ',' !")
            Return False
        End If
        If objExcel.ProtectedViewWindows.Count > 0 Then
            Call Info.Zakaz("Microsoft Excel je otvorený v chránenom režime. Nastavte centrum dôveryhodnosti alebo otvorte Excel z bezpečného miesta na disku !")
            Return False
        End If
        Return True
    End Function

    Public Function SheetPocetRiadkov() As Integer
        Return sheet.UsedRange.Rows.Count
    End Function

    ''' <summary>
    ''' Quits Excel and releases its COM reference, and, like ImportXlsDX.CleanUp, restores the
    ''' culture saved by SetSheet.
    ''' </summary>
    Public Sub CleanUp()
        Call AplikaciaWin.SplashClose(False)
        System.Threading.Thread.CurrentThread.CurrentCulture = oldCI
        objExcel.Quit()
        Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
        objExcel = Nothing
    End Sub

    ''' <summary>
    ''' Uses the same column-spec forms as ImportXlsDX.GetCellValue but reads through interop. Dates
    ''' are detected as Date values, and the result is not trimmed.
    ''' </summary>
    Public Function GetCellValue(sheet As Excel.Worksheet, i As Integer, column As String) As String
        Dim value As Object = Nothing
        If String.IsNullOrEmpty(column) = False Then
            If column.Contains(ControlChars.Quote) Then
                Return column.Replace(ControlChars.Quote, String.Empty)
            End If

            Dim regexhodnoty1 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(column, "{.*?}")
            If regexhodnoty1.Count > 0 Then

                For j As Integer = 0 To regexhodnoty1.Count - 1
                    Dim hodnota As String = regexhodnoty1(j).Value.Substring(1, regexhodnoty1(j).Value.Length - 2)
                    Dim hodnota1 = sheet(hodnota & i.ToString).Value
                    If TypeOf hodnota1 Is Date Then
                        hodnota1 = CDate(hodnota1).ToString("dd.MM.yyyy")
                    End If
                    If hodnota1 Is Nothing Then
                        hodnota1 = String.Empty
                    End If
                    column = column.Replace(regexhodnoty1(j).Value, hodnota1.ToString)
                Next
                value = column
            Else
                value = sheet(column & i.ToString).Value
                If TypeOf value Is Date Then
                    value = CDate(value).ToString("dd.MM.yyyy")
                End If
            End If

        End If

        ' An empty cell read in the plain column form also ends up here as Nothing.
        If value Is Nothing Then
            Return Nothing
        Else
            Return value.ToString
        End If
    End Function

    Public Function GetNodeValue(xDoc As Xml.XmlDocument, lPole As String) As String
        Return xDoc.GetElementsByTagName(lPole).Item(0).InnerText.Trim
    End Function

    Public Function GetNodeValue(xDoc As Xml.XmlDocument, xPath As String, lPole As String) As String
        Dim lNodelist As XmlNodeList
        lNodelist = xDoc.SelectNodes(xPath & lPole)
        Dim hodnota As String = String.Empty
        If lNodelist.Count > 0 Then
            hodnota = lNodelist(0).InnerText.Trim
        End If
        Return hodnota
    End Function

    ''' <summary>
    ''' Always loads from ImportXlsXmlFile; this variant has no XmlText route.
    ''' </summary>
    Public Function LoadXls() As Boolean
        Dim lret As Boolean = True
        Try
            Try
                xDoc.Load(ImportXlsXmlFile)
            Catch lex As FileNotFoundException
                Call Info.Zakaz(MLString.ml_string(2318, "Neexistuje konfiguračný súbor!"), ImportXlsXmlFile)
                lret = False
            End Try
        Finally

        End Try
        Return lret
    End Function

    Public Sub SetOpenFileDialog()
        OpenFileDialog = New OpenFileDialog
        OpenFileDialog.InitialDirectory = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        OpenFileDialog.Filter = "Excelové súbory 97-2003 (*.xls)|*.xls|Excelové súbory (*.xlsx)|*.xlsx"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Deteguje nadbytečná volání

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' As in ImportXlsDX, only the dialog created by SetOpenFileDialog is disposed here.
        If Not Me.disposedValue Then
            If disposing Then
                OpenFileDialog.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód přidal Visual Basic. Umožňuje správně implementovat objekt jednorázového použití.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemění tento kód. Do vyčišťovacího kódu vložte kód v metodě Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
