' Prepares a WinPAM accounting batch as a Visual FoxPro DBF file and fills it. ExistujeCielDavka
' finds the target pamdav.dbf from the stored work parameters and keeps it in CielDavka.
' PripravDavku then replaces that file with a fresh copy of the Pamdavw template and sets
' WinPAMdavkaCesta and vfpconstring. ZapisDoDavky writes one journal entry per call. The calls
' must run in this order, because each step uses state that the step before it sets.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports System.IO
Imports System.Data.OleDb

Namespace EcoSun.Data.Pam

    ''' <summary>
    ''' Export účtovnej dávky do WINPAM
    ''' </summary>
    Public Class ExportVfpPamUctovnaDavka
        Inherits ExportDoDBF

        ''' <summary>
        ''' Set by ExistujeCielDavka, and stays Nothing when no work parameters record is found.
        ''' </summary>
        Public CielDavka As FileInfo
        ''' <summary>
        ''' Set only after PripravDavku succeeds; ZapisDoDavky writes into this table.
        ''' </summary>
        Private WinPAMdavkaCesta As String

        Public Sub New(ByVal AplikaciaData As AplikaciaDataEcosun)
            MyBase.New(AplikaciaData)
        End Sub

        ''' <summary>
        ''' Načítá z PP adresár CielDavka, Vráti true, ak súbor existuje
        ''' </summary>
        Public Function ExistujeCielDavka() As Boolean
            Using UnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lPrac As tPamPracovneParametre
                ' With Nothing as criteria, this takes the first tPamPracovneParametre record
                ' found, without any filter.
                lPrac = UnitOfWork.FindObject(Of tPamPracovneParametre)(Nothing)
                If lPrac IsNot Nothing Then
                    CielDavka = New FileInfo(System.IO.Path.Combine(lPrac.CestaVFPPam, "pamw\subor\pamdav.dbf"))
                End If
            End Using
            ' If CielDavka was never set, CielDavka?.Exists is Nothing and If falls back to False.
            Return If(CielDavka?.Exists, False)
        End Function

        ''' <summary>
        ''' Vykopíruje vzornú dávku dbf z adresára DefData a pripraví ju
        ''' pre zápis.</summary>
        ''' <param name="lChybaText">Chybové hlásenie, ak sa nepodarilo vytvoriť dávku</param>
        Public Function PripravDavku(ByRef lChybaText As String) As Boolean
            Dim ZdrojovyDbf As New FileInfo(oAplikaciaData.DajDefDataXml("Pamdavw", EnumDefDir.App, "dbf"))
            If Not ZdrojovyDbf.Exists Then
                lChybaText = "Neexistuje zdrojový DBF súbor " & ZdrojovyDbf.FullName
                Return False
            End If
            Try
                ' FileInfo.Delete does not fail when the file is already missing, so a first run
                ' goes on to the copy.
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
            WinPAMdavkaCesta = CielDavka.FullName
            ' vfpconstring is inherited from ExportDoDBF, and its Data Source points at the DBF
            ' file itself.
            vfpconstring = "Provider=VFPOLEDB.1;Data Source=" & WinPAMdavkaCesta
            Return True
        End Function

        Public Function ZapisDoDavky(ByVal DenZaznam As tDennik, ByRef lChybaText As String) As Boolean
            Using vfpconnection As OleDbConnection = New OleDbConnection(vfpconstring), cmd As OleDbCommand = New OleDbCommand
                Dim oError As String = Nothing
                ' Keys are DBF column names; a missing Ucet or HS puts Nothing in its column
                ' instead of failing.
                Dim colValues As New Dictionary(Of String, Object)
                Dim act As FoxproAction = Nothing
                cmd.Connection = vfpconnection
                Try
                    vfpconnection.Open()
                    Dim uid = ObneDor.Fw.Base.Retazce.Sys3()
                    colValues.Add("uid", uid)
                    colValues.Add("druh", DenZaznam?.DruhDokladu?.Druh)
                    colValues.Add("cisdok", DenZaznam.CisloDokladu)
                    colValues.Add("poloz", DenZaznam.Polozka)
                    colValues.Add("datum", DenZaznam.Datum)
                    colValues.Add("md", DenZaznam.Ucet?.Ucet)
                    colValues.Add("hs_md", DenZaznam.HS?.Cislo)
                    colValues.Add("kcs_md", DenZaznam.MaDat)
                    colValues.Add("kcs_dl", DenZaznam.Dal)
                    colValues.Add("poznamka", DenZaznam.Poznamka)
                    ' Any exception raised while writing the collected columns into
                    ' WinPAMdavkaCesta is handled by the Catch below.
                    OledbInsertUpdate(WinPAMdavkaCesta, colValues, act, "")
                Catch ex As Exception
                    ' The error is logged and its message returned through lChybaText, so callers
                    ' can stop the export when this returns False.
                    GlobalDataError.WriteErrorLog(ex, "Generovanie DBF účtovnej dávky pre WinPAM", oAplikaciaData)
                    lChybaText = ex.Message
                    Return False
                End Try
                Return True
            End Using
        End Function

    End Class


End Namespace
