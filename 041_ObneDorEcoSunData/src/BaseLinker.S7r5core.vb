Imports System.IO
Imports System.IO.Compression
Imports System.Threading.Tasks

' Written from the main window's start (014 frmMDIEcoSunMain.4: check the Base connection, then set its values up
' and pack old logs in the background). The connection settings are non-persistent (AplikaciaDataEcoSun).
Partial Public Class BaseLinker

    ''' <summary>True when the Base connection is switched on and filled in (module flags, token, URL).</summary>
    Public Shared Function SkontrolujNapojeniaNaBase(lAplikaciaData As AplikaciaDataEcosun) As Boolean
        If lAplikaciaData Is Nothing Then Return False
        Return lAplikaciaData.Nastavenia.Global.IsBaseActive
    End Function

    ''' <summary>
    ''' Values of this run: the order synchronisation starts from today unless a date is already set
    ''' (BaseLinkerObjSyncDatum is not stored in the database).
    ''' </summary>
    Public Shared Sub InicializujBaseHodnoty(lAplikaciaData As AplikaciaDataEcosun)
        Dim lNastavenia = lAplikaciaData.Nastavenia.GlobalOasis
        If lNastavenia.BaseLinkerObjSyncDatum = Nothing Then lNastavenia.BaseLinkerObjSyncDatum = Date.Today
    End Sub

    ''' <summary>
    ''' Packs the connector's log files older than today into BaseLinkerLogy.zip in the same folder and removes
    ''' them, on a background task; a failure only goes to the trace.
    ''' </summary>
    Public Shared Sub ZazipujLogyFireAndForget(lAplikaciaData As AplikaciaDataEcosun)
        Dim lPodadresar As String = "BaseLinker"
        Dim lCesta As String = ObneDor.Fw.Data.DataSpolFun.dajCestuLogu(lAplikaciaData, lPodadresar)
        Task.Run(Sub()
                     Try
                         If Not Directory.Exists(lCesta) Then Return
                         Dim lZip As String = Path.Combine(lCesta, "BaseLinkerLogy.zip")
                         Dim lStare = New DirectoryInfo(lCesta).GetFiles().Where(Function(f) Not f.Extension.Equals(".zip", StringComparison.OrdinalIgnoreCase) AndAlso f.LastWriteTime < Date.Today).ToList()
                         If lStare.Count = 0 Then Return
                         Using lArchiv = ZipFile.Open(lZip, If(File.Exists(lZip), ZipArchiveMode.Update, ZipArchiveMode.Create))
                             For Each f In lStare
                                 lArchiv.CreateEntryFromFile(f.FullName, f.Name)
                                 f.Delete()
                             Next
                         End Using
                     Catch ex As Exception
                         Trace.WriteLine($"BaseLinker: logy sa nepodarilo zbaliť: {ex.Message}")
                     End Try
                 End Sub)
    End Sub

End Class
