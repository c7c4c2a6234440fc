' Builds a Visual FoxPro DBF accounting batch. A source journal DBF, located through
' DajDefDataXml, is copied to dennik.dbf in the application directory. Each journal record is then
' inserted into that copy as one row over an OLE DB connection. PripravDavku must succeed before
' any ZapisDoDavky call, because it sets the batch path and connection string that every write
' reuses. Both methods signal failure by returning False and placing a message in the ByRef text
' argument.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

#Region "účtovná dávka"
Public Class ExportVfpUctovnaDavka
    Inherits ExportDoDBF
    Public CielDavka As FileInfo
    ''' <summary>
    ''' Stays Nothing until PripravDavku succeeds; it is then the table path that every insert is
    ''' sent to.
    ''' </summary>
    Private VFPdavkaCesta As String

    Public Sub New(ByVal AplikaciaData As AplikaciaDataEcosun)
        MyBase.New(AplikaciaData)
        ' The target name and folder are fixed at construction, so each prepared batch replaces
        ' the previous dennik.dbf in the same place.
        CielDavka = New FileInfo(IO.Path.Combine(AplikaciaData.Cesty.Adresar, "dennik.dbf"))
    End Sub

    ''' <summary>
    ''' Príprava na generovanie
    ''' </summary>
    ''' <param name="lChybaText"></param>
    ''' <returns></returns>
    Public Function PripravDavku(ByRef lChybaText As String) As Boolean
        Dim ZdrojovaDavka As New FileInfo(Me.oAplikaciaData.DajDefDataXml("Dennik", EnumDefDir.StareData, "dbf"))
        If Not ZdrojovaDavka.Exists Then
            lChybaText = "Neexistuje zdrojový DBF súbor " & ZdrojovaDavka.FullName
            Return False
        End If
        ' A failed delete is ignored on purpose, because the overwriting copy below still runs; a
        ' locked target is only reported when that copy fails.
        Try
            Me.CielDavka.Delete()
        Catch ex As Exception
        End Try

        Try
            ZdrojovaDavka.CopyTo(CielDavka.FullName, True)
        Catch ex As Exception
            lChybaText = "Nepodarilo sa vytvoriť cieľový súbor dávky " & Me.CielDavka.FullName
            Return False
        End Try
        VFPdavkaCesta = CielDavka.FullName
        ' The provider's data source is the copied file, so rows go into the batch copy and never
        ' into the source DBF.
        Me.vfpconstring = "Provider=VFPOLEDB.1;Data Source=" & Me.VFPdavkaCesta
        Return True
    End Function

    ''' <summary>
    ''' Zápis dokladu do dávky
    ''' </summary>
    ''' <param name="DenZaznam"></param>
    ''' <param name="lChybaText"></param>
    ''' <returns>true ak presun prešiel</returns>
    Public Function ZapisDoDavky(ByVal DenZaznam As tDennik, ByRef lChybaText As String) As Boolean
        ' Each record opens and disposes its own connection, and the Using block closes it even on
        ' the early Return False.
        Using vfpcon As New OleDbConnection(Me.vfpconstring)
            Dim vfpcmd As New OleDbCommand
            Dim vfpDbName As String = Nothing
            Dim vfpcmdParameters As New Dictionary(Of String, Object)
            Dim ActionTyp As FoxproAction = FoxproAction.Insert
            vfpcmd.Connection = vfpcon
            Try
                vfpcon.Open()
                ' Every inserted row gets a fresh value from Retazce.Sys3 for its uid column.
                Dim uidString As String = Retazce.Sys3()
                vfpcmdParameters.Add("uid", uidString)
                ' The null-conditional If yields an empty string when the record has no document
                ' type, account or HS, so the insert never receives Nothing for these.
                vfpcmdParameters.Add("druh", If(DenZaznam.DruhDokladu?.Druh, ""))
                vfpcmdParameters.Add("cisdok", DenZaznam.CisloDokladu)
                vfpcmdParameters.Add("poloz", DenZaznam.Polozka)
                vfpcmdParameters.Add("porc", DenZaznam.PC)
                vfpcmdParameters.Add("datum", DenZaznam.Datum)
                vfpcmdParameters.Add("ucet", If(DenZaznam.Ucet?.Ucet, ""))
                ' GetTyp reads DenZaznam.Ucet.Typ without a null check, so a record with no
                ' account throws here; the Catch below turns that into a False return.
                vfpcmdParameters.Add("typ", GetTyp(DenZaznam))
                vfpcmdParameters.Add("hs", If(DenZaznam.HS?.Cislo, ""))
                vfpcmdParameters.Add("kcs_md", DenZaznam.MaDat)
                vfpcmdParameters.Add("kcs_dl", DenZaznam.Dal)
                ' Month is zero-padded to two characters, e.g. 3 becomes "03" while 12 stays "12".
                vfpcmdParameters.Add("u_obd", DenZaznam.ObdobieMesiac.ToString.PadLeft(2, "0"c))
                vfpcmdParameters.Add("u_obdrok", Me.oAplikaciaData.Rok)
                vfpcmdParameters.Add("poznamka", DenZaznam.Poznamka)
                vfpcmdParameters.Add("zau", True)

                Me.OledbInsertUpdate(Me.VFPdavkaCesta, vfpcmdParameters, ActionTyp, ".f.")

            Catch ex As Exception
                ' The exception is logged first, and only its message is returned to the caller.
                GlobalDataError.WriteErrorLog(ex, "Generovanie DBF účtovnej dávky", Me.oAplikaciaData)
                lChybaText = ex.Message
                Return False
            End Try
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Maps the account type to a one-letter code. Nedefinovaný and Podsúvahový both give a single
    ''' space, and an enum value not listed leaves the empty string.
    ''' </summary>
    Private Function GetTyp(ByVal DenZaznam As tDennik) As String
        Dim typ As String = ""
        Select Case DenZaznam.Ucet.Typ
            Case eTypUctu.Nedefinovaný : typ = " "
            Case eTypUctu.Aktívny : typ = "A"
            Case eTypUctu.Pasívny : typ = "P"
            Case eTypUctu.Nákladový : typ = "N"
            Case eTypUctu.Výnosový : typ = "V"
            Case eTypUctu.Podsúvahový : typ = " "
            Case eTypUctu.Začiatočný : typ = "Z"
        End Select
        Return typ
    End Function

End Class
#End Region
