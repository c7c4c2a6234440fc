' Imports call history from a Visual FoxPro DBF table and SMS text files that sit next to it,
' turning them into tHovor and tSMS objects. Each contact is linked to the organization,
' establishment and person of a matching tKomunikacneCislo. For calls, the records after the last
' imported record number are copied through VFPOLEDB into a working table under c:\pracXapi. That
' copy is read, and each new call is committed on its own. The highest record number is then
' stored back in the global settings. The application context comes from the constructor or
' ImportHovorovOleDb, and PriraditCisla and ImportSMS depend on it.
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data

Public Class ImportXapi

  ''' <summary>
  ''' Set by the constructor and again by ImportHovorovOleDb; PriraditCisla and ImportSMS read
  ''' settings and open units of work through it.
  ''' </summary>
  Dim oAplikaciaData As AplikaciaDataEcosun ' Aplikacny kontext
  ''' <summary>
  ''' Filled by ImportHovorovOleDb with the working copy of the call records, under the table name
  ''' xxx.
  ''' </summary>
  Dim ObneDorDS As DataSet
  Dim ladapter As OleDbDataAdapter
  Dim lconnection As OleDbConnection
  Dim lCommander As OleDbCommand = Nothing
  Dim lconn As OleDbConnection

  Public Sub ImportHovorovOleDb(lAplikaciaData As AplikaciaDataEcosun, splashVisibility As Boolean)
    oAplikaciaData = lAplikaciaData
    Dim path As String = oAplikaciaData.Nastavenia.Global.CrmXapiHistoriaCesta
    ' If the configured history DBF does not exist, nothing is imported and no state changes.
    If Not My.Computer.FileSystem.FileExists(path) Then Exit Sub
    Dim pathIn As String = "c:\pracXapi\xxx.dbf"
    ' A working copy left from an earlier run is removed so that COPY TO writes only this run's
    ' records; a failed delete is ignored.
    If My.Computer.FileSystem.FileExists(pathIn) Then
      Try
        My.Computer.FileSystem.DeleteFile(pathIn)
      Catch ex As Exception
      End Try
    End If
    ' priprava adresara : ObneDorCRM
    Dim ObneDorCRM As String = String.Format("{0}ObneDorCRM\", "c:\pracXapi\")
    Dim directoryInfo As DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(ObneDorCRM)
    If Not My.Computer.FileSystem.DirectoryExists(ObneDorCRM) Then directoryInfo.Create()

    ' kopirovanie dbf historie hovorov do : c:\pracXapi\ObneDorCRM\...
    Dim lcstring As String = "Provider=VFPOLEDB.1;Data Source=" & path
    Dim Cursor As Cursor = System.Windows.Forms.Cursor.Current
    Cursor.Current = Cursors.WaitCursor
    Dim lSqlStr As String = String.Empty
    Dim c As Long
    Dim uow1 = New UnitOfWorkEcoSun(oAplikaciaData)
    ' The settings object is loaded in its own unit of work, uow1, so the final commit of the
    ' record counter does not depend on the per-call commits below.
    Dim oNastaveniaGlobal As tNastaveniaEcoSunGlobal = uow1.FindObjectByOid(Of tNastaveniaEcoSunGlobal)(oAplikaciaData.Nastavenia.Global.Oid, False)
    If oNastaveniaGlobal IsNot Nothing Then c = oNastaveniaGlobal.CrmXapiCisloPoslednehoImportu
    ' The stored counter is raised to at least 1, so an empty or zero counter starts the copy at
    ' record 2.
    If c < 1 Then c = 1
    Using spojenie As New OleDbConnection(lcstring)
      spojenie.Open()
      Try
        ' Test positioning on record c+1; if the table cannot be opened or the record does not
        ' exist, the command fails and the import ends with nothing copied.
        lSqlStr = String.Format("Execscript('USE {0} SHARED'+CHR(13)+'GO {1}')", path, c + 1)
        Dim cmd As New OleDbCommand(lSqlStr, spojenie)
        cmd.ExecuteNonQuery()
      Catch ex As Exception
        If spojenie IsNot Nothing Then spojenie.Close()
        Exit Sub
      End Try
      ' REST copies from record c+1 to the end of the table into the working DBF; for example, a
      ' counter of 100 copies records 101 onward.
      lSqlStr = String.Format("Execscript('USE {0} SHARED'+CHR(13)+'GO {1}'+CHR(13)+'COPY TO {2} REST')", path, c + 1, pathIn)
      Dim cmd1 As New OleDbCommand(lSqlStr, spojenie)
      cmd1.ExecuteNonQuery()
      ' Without the working file there is nothing to read, so the method ends here.
      If Not My.Computer.FileSystem.FileExists(pathIn) Then Exit Sub
    End Using

    ' Citanie hovorov do docasnej XAPI tabulky
    lcstring = "Provider=VFPOLEDB.1;Data Source=C:\pracXapi\"
    Dim Cursor1 As Cursor = System.Windows.Forms.Cursor.Current
    Cursor1.Current = Cursors.WaitCursor
    Dim lSqlStr1 As String = String.Empty
    Dim reupnd As Boolean = False
    Using spojenie As New OleDbConnection(lcstring)
      spojenie.Open()
      lSqlStr1 = String.Format("select * from xxx")
      ladapter = New OleDbDataAdapter(lSqlStr1, spojenie)
      ObneDorDS = New DataSet
      ladapter.Fill(ObneDorDS, "xxx")
      Dim xxxDt As DataTable = ObneDorDS.Tables("xxx")
      Dim lAll As Integer = xxxDt.Rows.Count
      Dim lCount As Integer = 0
      If reupnd Then
        spojenie.Close()
        Exit Sub
      End If

      If splashVisibility Then
        oAplikaciaData.odkazAplikaciaWin.SplashInit(lAll, "Import histórie hovorov z ústredne Xapi", "Import hovorov", String.Empty)
      End If

      Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim o_hovor As tHovor = Nothing
        Dim dat As Date
        ' rn starts at the counter and grows by one per copied row, so it tracks the source record
        ' number; with c = 100 the first row gets 101.
        Dim rn As Long = c
        For Each myrow As DataRow In xxxDt.Rows
          lCount += 1
          rn += 1
          ' Rows without a time are skipped, but rn has already advanced, which keeps later rows
          ' aligned with their source numbers.
          If myrow.Item("Time").ToString().IsEmpty() Then Continue For
          ' A call with the same record number already stored is skipped, so running the import
          ' again creates no duplicates.
          o_hovor = uow.FindObject(Of tHovor)(CriteriaOperator.Parse("RecordNumber = ?", rn))
          If o_hovor IsNot Nothing Then Continue For
          o_hovor = New tHovor(uow)
          o_hovor.RecordNumber = rn
          If splashVisibility Then
            ' dat is assigned further down, so the message shows the date of the previous row, or
            ' the default date for the first row.
            oAplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format("Hovor zo dňa {0} ({1} z {2})", dat.ToString, lCount, lAll), String.Empty, lCount)
          End If
          o_hovor.WriteLog = False
          o_hovor.Line = myrow.Item("line").ToString().Trim()
          o_hovor.Way = myrow.Item("Way").ToString().Trim()
          o_hovor.Id = myrow.Item("Id")
          o_hovor.SooPort = myrow.Item("Soo_Port").ToString().Trim()
          o_hovor.SooLine = myrow.Item("Soo_Line").ToString().Trim()
          o_hovor.Park = myrow.Item("Park").ToString().Trim()
          ' The call moment is the date column plus the time column parsed as a TimeSpan.
          Dim tii As TimeSpan = TimeSpan.Parse(myrow.Item("Time"))
          dat = CDate(myrow.Item("Datum")).Add(tii)
          o_hovor.Datum = dat
          o_hovor.RingTime = TimeSpan.Parse(myrow.Item("RingTime"))
          Dim tStr As String = myrow.Item("CallTime").trim()
          Dim t As TimeSpan
          ' An empty CallTime leaves t at zero duration.
          If Not String.IsNullOrEmpty(tStr) Then t = TimeSpan.Parse(tStr)
          o_hovor.CallTime = t
          ' The direction code is compared in upper case; INN and INX both count as missed calls,
          ' and unknown codes become Iné.
          Select Case o_hovor.Way.ToUpper
            Case "OUT"
              o_hovor.Typ = eTypHovoru.Volané
            Case "IN"
              o_hovor.Typ = eTypHovoru.Prijaté
            Case "INN", "INX"
              o_hovor.Typ = eTypHovoru.Zmeškané
            Case Else
              o_hovor.Typ = eTypHovoru.Iné
          End Select

          ' The SooLine number decides which contact the call is linked to before it is saved.
          PriradCislo(uow, o_hovor.SooLine, o_hovor)
          o_hovor.SaveAndCommit()
          o_hovor = Nothing
        Next
        ' The counter only moves forward; rn ends at c plus the number of copied rows, including
        ' skipped ones.
        If oNastaveniaGlobal.CrmXapiCisloPoslednehoImportu < rn Then
          oNastaveniaGlobal.CrmXapiCisloPoslednehoImportu = rn
          oNastaveniaGlobal.WriteLog = False
          ' Logging is switched off only for this commit and then restored.
          uow1.CommitChanges()
          oNastaveniaGlobal.WriteLog = True
        End If
        If splashVisibility Then
          oAplikaciaData.odkazAplikaciaWin.SplashClose()
        End If
      End Using
    End Using
  End Sub

  ''' <summary>
  ''' hovor is late bound, so the same lookup serves tHovor and tSMS; numbers of four characters or
  ''' fewer are not looked up.
  ''' </summary>
  Private Sub PriradCislo(uow As UnitOfWorkSun, SooLine As String, hovor As Object)
    If SooLine.Length <= 4 Then Exit Sub
    Dim oCislo As tKomunikacneCislo = uow.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse("CisloNormal=?", SooLine))
    If oCislo Is Nothing Then
      'NIESOM ISTY CI TO JE TAK OK ALE POLE LOKALNA PREDVOLBA V TKOMUNIKACNECISLOVY NEVYPLNAM
      Dim scislo As String = SooLine.Replace("00421", "0")
      scislo = scislo.Replace("+421", "0")
      oCislo = uow.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse("CisloNormal=?", scislo))
    End If
    ' When neither lookup matches, the object's existing links are left as they are.
    If oCislo IsNot Nothing Then
      hovor.Kontakt = oCislo.Organizacia
      hovor.APrevadzka = oCislo.Prevadzka
      hovor.Osoba = oCislo.Osoba
    End If
  End Sub

  ''' <summary>
  ''' Opens a VFP connection on Path and turns exclusive mode off so tables open shared. It then
  ''' fills a table named OASIS from lQuery and returns it after closing the connection.
  ''' </summary>
  Private Function CreateDT(lQuery As String, Path As String) As DataTable
    Dim conString As String = "Provider=VFPOLEDB.1;Data Source=" & Path
    Dim abc As New OleDbConnection(conString)
    abc.Open()
    Dim ohd As New OleDbCommand("Set Exclusive off", abc)
    ohd.ExecuteNonQuery()
    Dim myDA As OleDbDataAdapter = New OleDbDataAdapter(lQuery, abc)
    Dim ObneDorDS As DataSet = New DataSet
    myDA.Fill(ObneDorDS, "OASIS")
    Dim LadeptDt As DataTable = ObneDorDS.Tables("OASIS")
    abc.Close()
    Return LadeptDt
  End Function

  ''' <summary>
  ''' Links calls that still have no organization, establishment or person to a communication number
  ''' whose CisloNormal equals their SooLine exactly, without the prefix rewriting PriradCislo does.
  ''' </summary>
  Public Sub PriraditCisla()
    Using uow As New ObneDor.Fw.Data.UnitOfWorkSun(oAplikaciaData)
      Dim hq As XPView = New XPView(uow, GetType(tHovor))
      ' The bracketed subquery keeps only calls for which some KomunikacneCislo has CisloNormal
      ' equal to the outer call's SooLine.
      hq.Criteria = CriteriaOperator.Parse("[<KomunikacneCislo>][[^.SooLine] = CisloNormal] and isnull(Kontakt) and isnull(APrevadzka) and isnull(Osoba) and Len(SooLine)>4")
      ' Only Oid and SooLine are fetched; the full call object is loaded later and only when a
      ' link will be written.
      hq.Properties.AddRange(New ViewProperty() {New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True), New ViewProperty("SooLine", DevExpress.Xpo.SortDirection.None, "[SooLine]", False, True)})
      Dim i As Integer = 0
      Dim oHovor As tHovor
      For Each rec As ViewRecord In hq
        ' The number must have an organization, so calls matched only to an establishment or
        ' person stay unlinked here.
        Dim oCislo As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("CisloNormal=? and not isnull(Organizacia)", rec("SooLine")))
        If oCislo Is Nothing Then
        Else
          If oCislo.Organizacia Is Nothing And oCislo.Prevadzka Is Nothing And oCislo.Osoba Is Nothing Then
          Else
            i += 1
            oHovor = uow.GetObjectByKey(Of tHovor)(rec("Oid"))
            oHovor.Kontakt = oCislo.Organizacia
            oHovor.APrevadzka = oCislo.Prevadzka
            oHovor.Osoba = oCislo.Osoba
            oHovor.WriteLog = False
            oHovor.Save()
            ' Changes are committed after each call, so earlier links survive if a later record
            ' fails.
            uow.CommitChanges()
          End If
        End If
      Next
    End Using
  End Sub

  ''' <summary>
  ''' Sent messages are imported before received ones, each file with its own type.
  ''' </summary>
  Public Sub ImportSMS()
    ImportSMS("TempSMS.snt", tSMS.eTyp.Odoslané)
    ImportSMS("TempSMS.in", tSMS.eTyp.Prijaté)
  End Sub
  ''' <summary>
  ''' The SMS file is looked up in the folder of the call history DBF and read with code page 1250.
  ''' </summary>
  Public Sub ImportSMS(SmsSubor As String, typ As tSMS.eTyp)
    Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
    'nacitame subor kde mame naimportovane SMSky
    Dim lFileInfo As FileInfo = New FileInfo(oAplikaciaData.Nastavenia.Global.CrmXapiHistoriaCesta)
    If Not lFileInfo.Exists Then Exit Sub
    Dim smsFileInfo As FileInfo = New FileInfo(Path.Combine(lFileInfo.DirectoryName, SmsSubor))
    If Not smsFileInfo.Exists Then Exit Sub
    Dim ObsahSmsFileu As String = My.Computer.FileSystem.ReadAllText(smsFileInfo.FullName, System.Text.Encoding.GetEncoding(1250))
    ' rozparsujeme obsah textu podla CR
    Dim aSms() As String = ObsahSmsFileu.Split(vbCr)
    Dim lenarr = aSms.Length - 1
    'skontrolujeme kousok po kousku ci obsahuju vsetko potrebne
    For i As Integer = lenarr To 0 Step -1
      If Not IsNumeric(aSms(i).Split(";")(0)) Then
        If i > 0 Then aSms(i - 1) = aSms(i - 1) & vbCrLf & aSms(i)
        aSms(i) = String.Empty
      Else
        Dim jedna() As String = aSms(i).Split(";")
        ' Lines with fewer than six fields are ignored.
        If jedna.Length < 6 Then Continue For
        ' Semicolons inside the message split it into extra fields, so fields six onward are
        ' joined back into field five.
        If jedna.Length > 6 Then
          For j As Integer = 6 To jedna.Length - 1
            jedna(5) = jedna(5) & ";" & jedna(j)
          Next
        End If

        ' Backslashes in the date are turned into slashes so that the yy/MM/dd HH:mm:ss format
        ' parses.
        Dim dtDatum As Date = Date.ParseExact(jedna(1).Replace("\", "/"), "yy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        Dim li_id As Integer = jedna(0)
        Dim ls_num As String = jedna(4)
        ' A message counts as already imported when its date, id and number all match.
        Dim oSMS As tSMS = uow.FindObject(Of tSMS)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Datum=? and Id=? and Cislo=?", dtDatum, li_id, ls_num))
        If oSMS Is Nothing Then
          oSMS = New tSMS(uow)
          oSMS.Id = jedna(0)
          oSMS.Typ = typ
          oSMS.Datum = dtDatum
          oSMS.Port = jedna(2)
          oSMS.OperatorM = jedna(3)
          oSMS.Cislo = jedna(4)
          oSMS.Sprava = UpravitTextSpravy(jedna(5))
          oSMS.WriteLog = False
          PriradCislo(uow, oSMS.Cislo, oSMS)
          oSMS.Save()
        Else
          ' Because the scan runs from the end of the file, finding an existing message stops
          ' processing of every earlier line.
          Exit For
        End If
      End If
    Next
    ' All new messages from one file are committed together at the end.
    uow.CommitChanges()
  End Sub

  ''' <summary>
  ''' Trims CR and LF characters from both ends, then replaces each escape sequence (character 27
  ''' followed by four hex digits) with the Slovak or Czech letter it is mapped to here.
  ''' </summary>
  Private Function UpravitTextSpravy(pText As String) As String
    Dim lResult As String
    Dim pText1 As String = pText.Trim(vbCrLf.ToCharArray)
    lResult = pText1.Replace(Chr(27) & "013A", "ĺ")
    lResult = lResult.Replace(Chr(27) & "017E", "ž")
    lResult = lResult.Replace(Chr(27) & "0161", "š")
    lResult = lResult.Replace(Chr(27) & "0148", "ň")
    lResult = lResult.Replace(Chr(27) & "010D", "č")
    lResult = lResult.Replace(Chr(27) & "013E", "ľ")
    lResult = lResult.Replace(Chr(27) & "010F", "ď")
    lResult = lResult.Replace(Chr(27) & "0165", "ť")
    lResult = lResult.Replace(Chr(27) & "0155", "ŕ")
    lResult = lResult.Replace(Chr(27) & "011B", "ě")
    lResult = lResult.Replace(Chr(27) & "0159", "ř")
    lResult = lResult.Replace(Chr(27) & "016F", "ů")
    lResult = lResult.Replace(Chr(27) & "0114", "Ě")
    lResult = lResult.Replace(Chr(27) & "0154", "Ŕ")
    lResult = lResult.Replace(Chr(27) & "0158", "Ř")
    lResult = lResult.Replace(Chr(27) & "0164", "Ť")
    lResult = lResult.Replace(Chr(27) & "0160", "Š")
    lResult = lResult.Replace(Chr(27) & "010E", "Ď")
    lResult = lResult.Replace(Chr(27) & "0139", "Ĺ")
    lResult = lResult.Replace(Chr(27) & "013D", "Ľ")
    lResult = lResult.Replace(Chr(27) & "017D", "Ž")
    lResult = lResult.Replace(Chr(27) & "010C", "Č")
    Return lResult
  End Function

  ''' <summary>
  ''' Stores the application context that PriraditCisla and ImportSMS need.
  ''' </summary>
  Sub New(AplikaciaData As AplikaciaDataEcosun)
    oAplikaciaData = AplikaciaData
  End Sub

End Class
