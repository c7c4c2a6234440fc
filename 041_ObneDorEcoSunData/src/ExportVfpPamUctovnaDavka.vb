' Writes a payroll accounting batch into a DBF file through OLE DB. The calls must run in order:
' ExistujeCielDavka resolves the target path from the work parameters into CielDavka, and
' PripravDavku replaces the target with a copy of a template DBF and sets the path and connection
' string. ZapisDoDavky then inserts one journal row per call. Failures come back as a False result
' with the reason in the ByRef text, not as exceptions.
Imports System.Data.OleDb
Imports ObneDor.Fw.Base
Imports IO = System.IO
Imports ObneDor.Fw.Data


Public Class ExportVfpPamUctovnaDavka

  Inherits ExportDoDBF

  ''' <summary>
  ''' Target DBF. It is set only when a settings record is found; otherwise the value from an
  ''' earlier call stays.
  ''' </summary>
  Public CielDavka As IO.FileInfo
  ''' <summary>
  ''' Full target path, set by PripravDavku and passed to every insert.
  ''' </summary>
  Private WinPAMdavkaCesta As String

  Public Sub New(AplikaciaData As AplikaciaDataEcosun)
    MyBase.New(AplikaciaData)
  End Sub

  Public Function ExistujeCielDavka() As Boolean
    Using UnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)

      Dim Nastavenia As tPamPracovneParametre = UnitOfWork.FindObject(Of tPamPracovneParametre)(Nothing)
      If Nastavenia IsNot Nothing Then
        CielDavka = New IO.FileInfo(IO.Path.Combine(Nastavenia.CestaVFPPam, "pamw\subor\pamdav.dbf"))
      End If

    End Using

    ' Returns False when no target has been set; otherwise it returns whether the file exists now.
    Return If(CielDavka?.Exists, False)
  End Function

  Public Function PripravDavku(ByRef lChybaText As String) As Boolean

    Dim ZdrojovyDbf As IO.FileInfo = New IO.FileInfo(oAplikaciaData.DajDefDataXml("Pamdavw", EnumDefDir.ToFox, "dbf"))
    If ZdrojovyDbf.Exists = False Then
      lChybaText = "Neexistuje zdrojový DBF súbor " & ZdrojovyDbf.FullName
      Return False
    End If

    ' The old target is deleted first, so the batch starts from the template's contents. CielDavka
    ' must already have been set by ExistujeCielDavka.
    Try
      CielDavka.Delete()
    Catch ex As Exception
      lChybaText = "Neexistuje zdrojový DBF súbor " & ZdrojovyDbf.FullName
      Return False
    End Try

    Try
      ZdrojovyDbf.CopyTo(CielDavka.FullName, True)
    Catch ex As Exception
      lChybaText = "Nepodarilo sa vytvoriť cieľový súbor dávky " & CielDavka.FullName
      Return False
    End Try


    ' Stores the path and the inherited connection string that ZapisDoDavky relies on.
    WinPAMdavkaCesta = CielDavka.FullName
    vfpconstring = "Provider=VFPOLEDB.1;Data Source=" & WinPAMdavkaCesta
    Return True

  End Function


  Public Function ZapisDoDavky(DenZaznam As tDennik, ByRef lChybaText As String) As Boolean

    Using VfpConnection As New OleDbConnection(vfpconstring)

      Dim VfpCommand As New OleDbCommand
      Dim InsertUpdateSQL As String = Nothing
      Dim VstupneParametre As New Dictionary(Of String, Object)
      Dim AkciaSQL As FoxproAction = FoxproAction.Insert


      VfpCommand.Connection = VfpConnection

      Try
        VfpConnection.Open()

        ' Each row gets a new uid from Retazce.Sys3.
        Dim PolozkaUid As String = Retazce.Sys3()

        ' Dictionary keys are the DBF column names. The debit account, centre and amount go to the
        ' md columns, and Dal goes to kcs_dl.
        VstupneParametre.Add("uid", PolozkaUid)
        VstupneParametre.Add("druh", DenZaznam?.DruhDokladu?.Druh)
        VstupneParametre.Add("cisdok", DenZaznam.CisloDokladu)
        VstupneParametre.Add("poloz", DenZaznam.Polozka)
        VstupneParametre.Add("datum", DenZaznam.Datum)

        VstupneParametre.Add("md", DenZaznam.Ucet?.Ucet)
        VstupneParametre.Add("hs_md", DenZaznam.HS?.Cislo)
        VstupneParametre.Add("kcs_md", DenZaznam.MaDat)

        VstupneParametre.Add("kcs_dl", DenZaznam.Dal)
        VstupneParametre.Add("poznamka", DenZaznam.Poznamka)

        OledbInsertUpdate(WinPAMdavkaCesta, VstupneParametre, AkciaSQL, "")


      Catch ex As Exception

        ' The error is logged, its message is handed back, and the method returns False.
        GlobalDataError.WriteErrorLog(ex, "Generovanie DBF účtovnej dávky pre WinPAM", oAplikaciaData)
        lChybaText = ex.Message
        Return False

      End Try

      Return True

    End Using

  End Function


End Class
