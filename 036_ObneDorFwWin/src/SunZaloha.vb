' Backs up the current database into a dated output folder and packs it into ZIP archives, along
' with optional settings, attachments or an info file, showing progress on an optional progress
' bar. The constructor opens a unit of work and loads or creates the backup settings record. A run
' goes through SpustiZalohuAsync. It calls DajVyslCestuZalohy to choose and test the folder and
' file name, then DajTypDatabazy to choose the engine-specific method. It then copies the file,
' issues a server backup, or writes and starts a batch file. ZozipujZalohu then compresses the
' result and removes the raw copy and the batch file. Paths, flags and error texts live in shared
' fields, so these calls must run in this order.
Imports ObneDor.Fw.Base.FastDirectoryEnumerator

Public Class SunZaloha
    ''' <summary>
    ''' Set by PreverAdresar when the output folder cannot be created or written, and cleared at the
    ''' start of DajVyslCestuZalohy; the SQLite path throws it as the exception message.
    ''' </summary>
    Public dovodChyby As String
    Public dovodChybyDatabaze As String
    Public VyslednyZalohovanySubor As String
    Public VyslednyZalohovanyZipSubor As String
    Private oAplikaciaWin As AplikaciaWin
    Public dtZalohovanie As Data.tZalohovanie
    Public luow As Data.UnitOfWorkSun
    ''' <summary>
    ''' Base name of the backup file; DajVyslCestuZalohy works on a local copy of it, so this field
    ''' is never changed.
    ''' </summary>
    Private VyslSubor As String = "EcoSun_zaloha_databaza"
    ''' <summary>
    ''' Always ends with a backslash because it is built through AddBs, so file names are appended
    ''' to it directly.
    ''' </summary>
    Public VyslednyDirectory As String = ""
    ''' <summary>
    ''' Full path of the raw backup file, chosen by DajVyslCestuZalohy; DajTypDatabazy copies it
    ''' into VyslednyZalohovanySubor, so the path must be chosen first.
    ''' </summary>
    Private VyslednyFile As String = ""
    Public OkDirectory As Boolean = False
    Public PodporujeZalohu As Boolean = False
    ''' <summary>
    ''' Extension without the dot; DajTypDatabazy sets it for MSSQL, MySql and Firebird,
    ''' DajVyslCestuZalohy sets it for SQLite, and the value stays in place between calls.
    ''' </summary>
    Private KoncovkaVyslSubor As String
    Private zalohovaciExe As String = ""
    Private zalohovaciParam As String = ""
    Public KdeJeProgres As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' Table names to leave out of a MySql dump, filled by NechceneTabulky; Nothing means no tables
    ''' are skipped.
    ''' </summary>
    Private Ignoretable() As String

    ''' <summary>
    ''' Last percentage drawn on the progress bar; predosle holds the previous one, and -1 forces
    ''' the next event to redraw.
    ''' </summary>
    Dim POmPosition As Integer
    Dim predosle As Integer
    Public BLabelCas As bLabel
    ''' <summary>
    ''' Start time of the current compression, used for the elapsed-time label.
    ''' </summary>
    Dim CasTimers As DateTime

    ''' <summary>
    ''' Marker file; DajVyslCestuZalohy treats a numbered folder that contains it as already used.
    ''' </summary>
    Public ZalohaInfoSubor As String = "Zaloha.txt"
    ''' <summary>
    ''' HELP.txt path; the file is written before the batch starts and the batch's last line deletes
    ''' it, so its disappearance marks the end of the batch.
    ''' </summary>
    Public cakaciSubor As String
    ''' <summary>
    ''' Batch file left on disk by Spust_Z; the parameterless ZozipujZalohu deletes it after
    ''' compressing.
    ''' </summary>
    Private ZalohaBAT As String = ""

    Public VyslednyFname As String
    Public lxpcollzaloha As Data.XPCollectionSun

    Public crmdata As Data.SqlDataHelper
    Public CelkomVyslednaCesta As String

    Public Sub NechceneTabulky(lZoznamTabuliek As String)
        'bookingx3;bookingx3_osoba;bookingx3_rezervacia;emaillog;
        If Not String.IsNullOrEmpty(lZoznamTabuliek) Then
            ' Example: "a;b" gives the entries a and b, each later turned into one --ignore-table
            ' switch.
            Ignoretable = lZoznamTabuliek.Split(";"c)
        Else
            Ignoretable = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds mysqldump exclusion switches, qualified with the current database name. Example:
    ''' entry emaillog with database crm gives " --ignore-table=crm.emaillog ". For engines other
    ''' than MySql, or with no list, the result is an empty string.
    ''' </summary>
    Private Function dajParamPreIgnoreTable() As String
        Dim sRetazec As String = ""
        If Ignoretable IsNot Nothing AndAlso Ignoretable.Length > 0 Then
            Select Case crmdata.SQLType
                Case Data.eSQLEngineType.MySql
                    For Each sign As String In Ignoretable
                        sRetazec &= " --ignore-table=" & oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Databaza & "." & sign & " "
                    Next
                Case Else

            End Select
        End If
        Return sRetazec
    End Function
    ''' <summary>
    ''' Configures the backup for the current engine and returns a description string. It fills
    ''' PodporujeZalohu, dovodChybyDatabaze, zalohovaciExe, zalohovaciParam, KoncovkaVyslSubor and
    ''' VyslednyZalohovanySubor from VyslednyFile, which DajVyslCestuZalohy must already have set.
    ''' </summary>
    Public Function DajTypDatabazy() As String
        Dim xSession As Data.IDataLayerSun = luow.DataLayer
        Dim Subor As String = ""
        Dim odkaz As Object = Nothing
        Dim Result As String = NazovHodnoty(crmdata.SQLType)
        Dim strresult As String = vbCrLf & My.Resources._Nepodporovaný_typ_databázy_pr
        Dim zalParametre As String = ""
        ' Defaults first: any engine branch that does not set support leaves the flag False and
        ' the "unsupported" text as the reason.
        PodporujeZalohu = False
        dovodChybyDatabaze = strresult
        zalohovaciExe = ""
        VyslednyZalohovanySubor = ""

        zalParametre = dajParamPreIgnoreTable()

        Dim databaza As String = oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Databaza
        Dim server As String = oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Server
        Dim heslo As String = oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.DbHeslo
        Dim uzivatel As String = oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.DbUzivatel

        Select Case crmdata.SQLType
            Case Data.eSQLEngineType.MSSQL
                ' MSSQL keeps the flag False because SpustiZalohuAsync runs a BACKUP statement
                ' itself and needs neither an external program nor a batch file.
                odkaz = CType(xSession.ConnectionSun, SqlClient.SqlConnection)
                PodporujeZalohu = False
                VyslednyZalohovanySubor = VyslednyFile
                KoncovkaVyslSubor = "bak"
            Case Data.eSQLEngineType.Access
                odkaz = xSession.ConnectionSun
            Case Data.eSQLEngineType.MySql
                odkaz = xSession.ConnectionSun
                PodporujeZalohu = True
                dovodChybyDatabaze = ""
                KoncovkaVyslSubor = "sql"
                zalohovaciExe = momentalnacesta() & "mysqldump" & ".exe"
                VyslednyZalohovanySubor = VyslednyFile

                ' Skúsime zistiť port, pokiaľ nie je vo formáte servera
                Dim portString As String = ""
                Try
                    ' Example: the server answers 3307 and portString becomes " -P 3307". If the
                    ' query fails or returns nothing, no -P switch is added and the client uses
                    ' its default port.
                    Dim portResult = luow.ExecuteScalar("SELECT @@port;")
                    Dim portInt As Integer
                    If portResult IsNot Nothing AndAlso Integer.TryParse(portResult.ToString(), portInt) Then
                        portString = $" -P {portInt}"
                    End If
                Catch ex As Exception
                    ' Ak zlyhá dotaz – nepridáme nič (predpokladáme default 3306)
                End Try

                ' Placeholder {6} places the port right after the host, and the password follows
                ' -p with no space. The output goes to the target file through the ">"
                ' redirection, which works because Spust_Z runs this line inside a batch file.
                zalohovaciParam = String.Format(" -h {0}{6} -u {1} -p{2} -v --extended-insert=FALSE {3} --complete-insert=TRUE --max_allowed_packet=512M {4} >""{5}""", server, uzivatel, heslo, zalParametre, databaza, VyslednyZalohovanySubor, portString)
            Case Data.eSQLEngineType.Oracle
                odkaz = xSession.ConnectionSun
            Case Data.eSQLEngineType.Firebird
                PodporujeZalohu = True
                dovodChybyDatabaze = ""
                KoncovkaVyslSubor = "fdb"
                VyslednyZalohovanySubor = VyslednyFile

                ' Embedded Firebird runs no program: the parameter is a shell copy command, and
                ' Spust_Z writes it alone into the batch file.
                If oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.XpoProvider = Data.eXPOProviders.FirebirdEmbed Then
                    zalohovaciExe = ""

                    Dim servercopy As String = server
                    Dim databazacopy As String = ""

                    databazacopy = databaza

                    ' For a local server name, a database path with no directory part is prefixed
                    ' with the program folder, and any other path is copied as given. For other
                    ' servers, the server text plus a backslash is prefixed to the database name.
                    If servercopy.ToUpper() = "LOCALHOST" Or servercopy.ToUpper() = "192.168.0.0" Or servercopy.ToUpper() = "127.0.0.1" Then
                        Dim info As New System.IO.FileInfo(databaza)
                        If String.IsNullOrEmpty(info.DirectoryName) Then
                            servercopy = momentalnacesta()
                            databazacopy = info.Name
                        Else
                            servercopy = ""
                        End If
                    End If
                    zalohovaciParam = String.Format("copy ""{0}{1}"" ""{2}""", Base.Retazce.AddBs(servercopy), databazacopy, VyslednyZalohovanySubor)

                ElseIf oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.XpoProvider = Data.eXPOProviders.Firebird Then

                    If Not (server.ToUpper() = "LOCALHOST" Or server = "127.0.0.1") Then PodporujeZalohu = False

                    zalohovaciExe = momentalnacesta() & "fbsvcmgr.exe"
                    zalohovaciParam = String.Format(" {0}:service_mgr -user {1} -password {2} -action_nbak -nbk_level 0 -dbname ""{3}"" -nbk_file {4}", server, uzivatel, heslo, databaza, VyslednyZalohovanySubor)

                End If
                odkaz = xSession.ConnectionSun
            ' SQLite needs no program and sets no extension here; SpustiZalohuAsync copies the
            ' file directly.
            Case Data.eSQLEngineType.SQLite
                PodporujeZalohu = True
                dovodChybyDatabaze = ""
                VyslednyZalohovanySubor = VyslednyFile
                odkaz = xSession.ConnectionSun
            Case Else
                odkaz = xSession.ConnectionSun
        End Select

        ' A program that is configured but missing from the program folder turns support off and
        ' appends its path to the reason.
        If PodporujeZalohu Then
            If Not String.IsNullOrEmpty(zalohovaciExe) Then
                If Not IO.File.Exists(zalohovaciExe) Then
                    PodporujeZalohu = False
                    dovodChybyDatabaze &= vbCrLf & My.Resources.Neexistuje_zálohovací_EXE_súbo & vbCrLf & zalohovaciExe
                End If
            End If
        End If

        ' odkaz is typed Object, so DataSource and ServerVersion are resolved by late binding at
        ' run time; every branch assigns it, so it is never Nothing here.
        Subor = $"{CType(odkaz.DataSource, String)} (Iné {CType(odkaz.ServerVersion, String)})".ToString
        DajTypDatabazy = $"{xSession.ConnectionSun.Database} ({Result}/{oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Nazov}, V{oAplikaciaWin.AplikaciaData.AktualnaVerziaDat})"

        DajTypDatabazy &= $" - {Subor}"

        odkaz = Nothing
    End Function

    ''' <summary>
    ''' Compresses the raw backup into VyslSubor.zip in the result folder. If the raw file is
    ''' missing, SQLite throws and the other engines return silently. Afterwards the raw file and
    ''' any leftover batch file are deleted.
    ''' </summary>
    Public Sub ZozipujZalohu()
        Dim sqlite As Boolean = crmdata.SQLType = Data.eSQLEngineType.SQLite
        If Not IO.File.Exists(VyslednyZalohovanySubor) Then
            If sqlite Then
                Throw New IO.FileNotFoundException("Chýba kópia databázy SQLite na komprimovanie.")
            End If
            Return
        End If
        Try
            Using zipArchive As New DevExpress.Compression.ZipArchive
                DajHesloZipu(zipArchive, False)
                CasTimers = Now
                AddHandler zipArchive.Progress, AddressOf ArchiveProgress
                ProgressRefresh(1)
                Dim sravnec As String = VyslednyDirectory & VyslSubor & ".zip"
                Dim idx As Integer = 1
                ' Example: if the .zip exists, it tries _01.zip, then _02.zip, until it finds a
                ' free name; VyslednyFname changes only when there is a collision.
                Do While IO.File.Exists(sravnec)
                    VyslednyFname = VyslSubor & "_" & idx.ToString.PadLeft(2, "0"c) & ".zip"
                    sravnec = VyslednyDirectory & VyslednyFname
                    idx += 1
                Loop
                ' The "/" target places the file at the archive root, with no folder structure.
                zipArchive.AddFile(VyslednyZalohovanySubor, "/")
                If sqlite Then
                    UlozSQLiteZip(zipArchive, sravnec)
                Else
                    zipArchive.Save(sravnec)
                End If

                VyslednyZalohovanyZipSubor = sravnec

                RemoveHandler zipArchive.Progress, AddressOf ArchiveProgress
            End Using
        Finally
            ' For SQLite the raw copy is removed even when compression fails, because the deletion
            ' sits in Finally.
            If sqlite Then
                IO.File.Delete(VyslednyZalohovanySubor)
            End If
        End Try
        If Not sqlite AndAlso IO.File.Exists(VyslednyZalohovanySubor) Then
            IO.File.Delete(VyslednyZalohovanySubor)
        End If
        ProgressRefresh(2)

        If Not String.IsNullOrEmpty(ZalohaBAT) Then
            If IO.File.Exists(ZalohaBAT) Then
                IO.File.Delete(ZalohaBAT)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the archive under a random .tmp name in the same folder and then moves it into place,
    ''' so the final ZIP appears only once fully written. Move throws if the target already exists.
    ''' The Finally delete removes the temp file after a failure; after a successful move the file
    ''' is gone and deleting a missing file does nothing.
    ''' </summary>
    Private Sub UlozSQLiteZip(archive As DevExpress.Compression.ZipArchive, cestaZipu As String)
        Dim docasnySubor = IO.Path.Combine(VyslednyDirectory, Guid.NewGuid().ToString("N") & ".tmp")
        Try
            archive.Save(docasnySubor)
            IO.File.Move(docasnySubor, cestaZipu)
        Finally
            IO.File.Delete(docasnySubor)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the 0–1 fraction into a whole percentage and redraws only when it changes. Example:
    ''' 0.374 gives 37, and later events that also give 37 are skipped. The time label is updated
    ''' with the bar, so BLabelCas must be set whenever KdeJeProgres is.
    ''' </summary>
    Private Sub ArchiveProgress(sender As Object, args As DevExpress.Compression.ProgressEventArgs)
        If KdeJeProgres IsNot Nothing Then
            POmPosition = CInt(args.Progress * 100)
            If predosle <> POmPosition Then
                KdeJeProgres.Position = POmPosition
                KdeJeProgres.Refresh()
                predosle = POmPosition
                BLabelCas.Text = FormZalohovanie.dajRozdiel(CasTimers)
                BLabelCas.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 1 resets the bar to zero and 2 fills it to its maximum; both set predosle to -1 so that the
    ''' first event of the next archive always redraws.
    ''' </summary>
    Private Sub ProgressRefresh(co As Integer)
        If KdeJeProgres IsNot Nothing Then
            If co = 1 Then
                predosle = -1
                KdeJeProgres.Position = 0
                KdeJeProgres.Refresh()
            ElseIf co = 2 Then
                predosle = -1
                KdeJeProgres.Position = KdeJeProgres.Properties.Maximum
                KdeJeProgres.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets a password only when the settings ask for one and a non-empty password is stored.
    ''' sunheslo picks a fixed service password instead of the user's.
    ''' </summary>
    Private Sub DajHesloZipu(lZipArchive As DevExpress.Compression.ZipArchive, sunheslo As Boolean)
        If dtZalohovanie IsNot Nothing Then
            If dtZalohovanie.PouzitHeslo Then
                If Not String.IsNullOrEmpty(dtZalohovanie.Heslo) Then
                    If sunheslo Then
                        lZipArchive.Password = "<SERVICE_ZIP_PASSWORD>"
                    Else
                        lZipArchive.Password = dtZalohovanie.Heslo
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Separate archives by mode: 1 holds the data-environment database copy, top-level .dat files,
    ''' the configuration file and the settings folders; 2 holds the attachment storage folder; 3
    ''' holds an info file with the password. Mode 3 returns without creating anything unless a
    ''' password is in use.
    ''' </summary>
    Public Sub ZozipujZalohu(lVyslednyDirectory As String, lVyslSubor As String, cozalohuj As Integer, sunheslo As Boolean)
        If Not dtZalohovanie.PouzitHeslo Or String.IsNullOrEmpty(dtZalohovanie.Heslo) Then
            If cozalohuj = 3 Then Return
        End If
        Dim zipArchive As New DevExpress.Compression.ZipArchive

        DajHesloZipu(zipArchive, sunheslo)
        CasTimers = Now
        AddHandler zipArchive.Progress, AddressOf ArchiveProgress
        ProgressRefresh(1)
        Dim INFO As String = ""
        If cozalohuj = 3 Then
            INFO = "_INFO"
        End If
        ' Example: name x in mode 3 gives x_INFO.zip; on a collision it tries x_01_INFO.zip,
        ' x_02_INFO.zip and so on.
        Dim sravnec As String = lVyslednyDirectory & lVyslSubor & INFO & ".zip"
        Dim idx As Integer = 1
        If IO.File.Exists(sravnec) Then
            Do While True
                VyslednyFname = lVyslSubor & "_" & idx.ToString.PadLeft(2, "0"c) & INFO & ".zip"
                sravnec = lVyslednyDirectory & VyslednyFname
                If IO.File.Exists(sravnec) Then
                    idx += 1
                Else
                    Exit Do
                End If
            Loop
        End If

        Dim infosuFile As String = ""
        Dim cesta As String
        If cozalohuj = 1 Then
            Dim cestaZalzavisle As String = ""

            ' The data-environment database is archived from a fresh copy in ZalDatoveProstredia;
            ' any earlier copy there is deleted first, because CopyFile does not overwrite.
            cestaZalzavisle = Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia) & "ZalDatoveProstredia\"
            If Not My.Computer.FileSystem.DirectoryExists(cestaZalzavisle) Then
                My.Computer.FileSystem.CreateDirectory(cestaZalzavisle)
            End If

            If My.Computer.FileSystem.DirectoryExists(cestaZalzavisle) Then
                Dim povodnaDBDatumove As String = Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia) & "DatoveProstredia.mdb"
                Dim zaloz As String = Base.Retazce.AddBs(cestaZalzavisle) & "DatoveProstredia.mdb"

                If My.Computer.FileSystem.FileExists(povodnaDBDatumove) Then
                    If My.Computer.FileSystem.FileExists(zaloz) Then
                        My.Computer.FileSystem.DeleteFile(zaloz)
                    End If
                    My.Computer.FileSystem.CopyFile(povodnaDBDatumove, zaloz)
                End If
                If My.Computer.FileSystem.FileExists(zaloz) Then
                    zipArchive.AddFile(zaloz)
                End If
            End If

            Dim cestaOSom As String = Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.Adresar)
            ' Only .dat files directly in the application folder are taken, not those in
            ' subfolders.
            Dim subory() As String = GetFilesArray(cestaOSom, "*.dat", IO.SearchOption.TopDirectoryOnly)
            For Each sig As String In subory
                zipArchive.AddFile(sig)
            Next

            zipArchive.AddFile(oAplikaciaWin.AplikaciaData.AplikaciaCfg.Subor)

            cesta = String.Format("{0}Zaloha_Settings", Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia))
            ' Zaloha_Settings is added only if it exists, while Settings and User are added
            ' without an existence check.
            If My.Computer.FileSystem.DirectoryExists(cesta) Then
                zipArchive.AddDirectory(cesta)
            End If
            cesta = String.Format("{0}Settings", Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia))
            zipArchive.AddDirectory(cesta)
            cesta = String.Format("{0}User", Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia))
            zipArchive.AddDirectory(cesta)

        ElseIf cozalohuj = 2 Then
            'cesty
            cesta = oAplikaciaWin.AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoAdresar
            If My.Computer.FileSystem.DirectoryExists(cesta) Then
                zipArchive.AddDirectory(cesta)
            End If
        ElseIf cozalohuj = 3 Then
            Dim cestaZalzavisle As String = ""
            cestaZalzavisle = Base.Retazce.AddBs(oAplikaciaWin.AplikaciaData.Cesty.DatoveProstredia) & "ZalDatoveProstredia\"
            If Not My.Computer.FileSystem.DirectoryExists(cestaZalzavisle) Then
                My.Computer.FileSystem.CreateDirectory(cestaZalzavisle)
            End If

            If My.Computer.FileSystem.DirectoryExists(cestaZalzavisle) Then
                'Vložíme súbor s heslom
                infosuFile = cestaZalzavisle & "INFO.DAT"
                ' The writer appends a timestamp and the stored password; the file is deleted
                ' again after the archive is saved.
                Dim Writer As New System.IO.StreamWriter(infosuFile, True)
                Writer.WriteLine(Now.ToString() & vbCrLf & dtZalohovanie.Heslo)
                Writer.Close()
                zipArchive.AddFile(infosuFile)
            End If
        End If
        zipArchive.Save(sravnec)

        ProgressRefresh(2)
        If cozalohuj = 3 Then
            If Not String.IsNullOrEmpty(infosuFile) Then
                If My.Computer.FileSystem.FileExists(infosuFile) Then
                    My.Computer.FileSystem.DeleteFile(infosuFile)
                End If
            End If
        End If
        RemoveHandler zipArchive.Progress, AddressOf ArchiveProgress


        zipArchive.Dispose()
    End Sub

    ''' <summary>
    ''' Synchronous wrapper that blocks until the task from SpustiZalohuAsync finishes.
    ''' </summary>
    Public Sub SpustiZalohu(ukazaciRetazec As Boolean)
        SpustiZalohuAsync(ukazaciRetazec).GetAwaiter().GetResult()
    End Sub

    ''' <summary>
    ''' Runs the backup step for the current engine after choosing the path and the method. Only the
    ''' SQLite copy runs on a worker task and returns True. MSSQL finishes synchronously and returns
    ''' False. The batch path also returns False, and it waits for the batch no more than one
    ''' second, so the dump may still be running; HELP.txt shows when it ends.
    ''' </summary>
    Friend Function SpustiZalohuAsync(ukazaciRetazec As Boolean) As Task(Of Boolean)
        DajVyslCestuZalohy()
        DajTypDatabazy()
        If crmdata.SQLType = Fw.Data.eSQLEngineType.SQLite Then
            VyslednyZalohovanyZipSubor = ""

            ' SQLite needs a writable folder, confirmed by PreverAdresar through
            ' DajVyslCestuZalohy; otherwise the folder error is thrown.
            If Not OkDirectory Then Throw New IO.IOException(dovodChyby)
            Dim sourcePath = Fw.Data.SQLiteConnectionProviderSun.CestaDatabazovehoSuboru(luow.DataLayerSun.ConnectionSun)
            If String.IsNullOrEmpty(sourcePath) Then Throw New IO.IOException("Otvorená databáza SQLite nemá zdrojový súbor.")
            Dim targetPath = VyslednyZalohovanySubor
            ' Preview mode only reports the source and target paths and copies nothing.
            If ukazaciRetazec Then
                Info.Oznam("Zdroj zálohy " & sourcePath, "Cieľ zálohy " & targetPath)
                Return Task.FromResult(False)
            End If
            Return Task.Run(Function()
                                Fw.Data.SQLiteConnectionProviderSun.KopirujDatabazu(sourcePath, targetPath)
                                Return True
                            End Function)
        ElseIf crmdata.SQLType = Data.eSQLEngineType.MSSQL Then
            ' The BACKUP statement writes VyslednyFile on the database server's side, so the path
            ' is resolved on the server machine.
            Dim sqlc As New System.Data.SqlClient.SqlConnection(luow.DataLayerSun.ConnectionSun.ConnectionString)
            sqlc.Open()
            Dim sqlz As String = "backup database @databaza to disk=@subor"
            Dim SqlCommand As New System.Data.SqlClient.SqlCommand(sqlz, sqlc)
            SqlCommand.Parameters.AddWithValue("@databaza", luow.DataLayerSun.ConnectionSun.Database)
            SqlCommand.Parameters.AddWithValue("@subor", VyslednyFile)
            SqlCommand.ExecuteNonQuery()
            Return Task.FromResult(False)
        Else
            ' The batch runs only when the folder passed the write test and DajTypDatabazy found a
            ' usable method.
            If OkDirectory And PodporujeZalohu Then
                Spust_Z(zalohovaciExe, ProcessWindowStyle.Minimized, True, zalohovaciParam, ukazaciRetazec)
            End If
            Return Task.FromResult(False)
        End If
    End Function

    Private WithEvents procesBat As Process
    ''' <summary>
    ''' Writes a batch file and starts it. The file switches the console to code page 1250, runs the
    ''' program with its parameters (or the bare command when Subor is empty), and then deletes
    ''' HELP.txt. It is saved in windows-1250 to match that code page. In preview mode it is named
    ''' Zaloha.bat.txt and opened as text instead of being run. It returns False if the given
    ''' program does not exist.
    ''' </summary>
    Private Function Spust_Z(ByVal Subor As String, ByVal Okno As ProcessWindowStyle, ByVal CakatNaUkoncenie As Boolean, ByVal cParametre As String, ukazaciRetazec As Boolean) As Boolean
        procesBat = New Process

        If Not String.IsNullOrEmpty(Subor) Then
            If Not My.Computer.FileSystem.FileExists(Subor) Then
                Return False
            End If
        End If

        procesBat.StartInfo.WindowStyle = Okno


        Dim obsah As String = "chcp 1250" & vbCrLf
        If String.IsNullOrEmpty(Subor) Then
            obsah &= cParametre.Trim()
        Else
            obsah &= """" & Subor & """ " & cParametre.Trim()
        End If

        Dim aktcesta As String
        If Not ukazaciRetazec Then
            aktcesta = IO.Path.Combine(VyslednyDirectory, "Zaloha.bat")
        Else
            aktcesta = IO.Path.Combine(VyslednyDirectory, "Zaloha.bat.txt")
        End If
        cakaciSubor = IO.Path.Combine(VyslednyDirectory, "HELP.txt")

        ' HELP.txt is recreated fresh before the batch starts, so its deletion by the batch always
        ' belongs to this run.
        If IO.File.Exists(cakaciSubor) Then
            IO.File.Delete(cakaciSubor)
        End If
        If Not IO.File.Exists(cakaciSubor) Then
            Dim Writer As New System.IO.StreamWriter(cakaciSubor, True)
            Writer.WriteLine(Now.ToString())
            Writer.Close()
        End If

        If IO.File.Exists(aktcesta) Then
            IO.File.Delete(aktcesta)
        End If
        obsah &= vbCrLf & $"del ""{cakaciSubor}"""

        If Not IO.File.Exists(aktcesta) Then
            Dim Writer As New System.IO.StreamWriter(aktcesta, True, System.Text.Encoding.GetEncoding("windows-1250"))
            Writer.WriteLine(obsah)
            Writer.Close()
        End If

        procesBat.StartInfo.FileName = aktcesta
        procesBat.Start()
        ' Waits at most one second; the batch can keep running after this method returns.
        procesBat.WaitForExit(1000)
        ' The batch path is remembered so that the parameterless ZozipujZalohu can delete it.
        If IO.File.Exists(aktcesta) Then
            ZalohaBAT = aktcesta
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the marker file into the result folder only if it is not there yet; the next
    ''' DajVyslCestuZalohy on the same day then moves on to the next numbered folder.
    ''' </summary>
    Public Sub VyrobInfoSubor()
        Dim cestainfo As String = IO.Path.Combine(VyslednyDirectory, ZalohaInfoSubor)
        If Not IO.File.Exists(cestainfo) Then
            Dim Writer As New System.IO.StreamWriter(cestainfo, True)
            Writer.WriteLine(Now.ToString())
            Writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds the result folder as base\environment name\yyyyMMdd\NNN\. The base is the configured
    ''' DirZalohy, or the program folder if none is set. It then picks a free file name in that
    ''' folder, and finally checks that the folder can be written.
    ''' </summary>
    Public Sub DajVyslCestuZalohy()
        dovodChyby = ""
        Dim VyslednaCesta As String = ""
        Dim Adresar As String = dtZalohovanie.DirZalohy
        If Adresar IsNot Nothing AndAlso Not String.IsNullOrEmpty(Adresar) Then
            VyslednaCesta = Base.Retazce.AddBs(Adresar) & ""
        Else
            VyslednaCesta = momentalnacesta() & ""
        End If
        Dim nazov As String = Base.Retazce.KorektnyNazovSuboru(oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Nazov)
        VyslednaCesta = Base.Retazce.AddBs(VyslednaCesta & nazov & "\" & Now.Year.ToString() & Now.Month.ToString.PadLeft(2, "0"c) & Now.Day.ToString.PadLeft(2, "0"c))

        Dim VyslednyAdresar As String
        VyslednyAdresar = VyslednaCesta & "000\"
        Dim testIO As String = IO.Path.Combine(VyslednyAdresar, ZalohaInfoSubor)
        ' Example: if 000\ contains the marker, 001\ is checked, then 002\, and the first folder
        ' without the marker is used.
        If IO.File.Exists(testIO) Then
            Dim i As Integer = 0
            Do While True
                If Not IO.File.Exists(testIO) Then
                    VyslednaCesta = VyslednyAdresar
                    Exit Do
                Else
                    i += 1
                    VyslednyAdresar = VyslednaCesta & i.ToString.PadLeft(3, "0"c) & "\"
                    testIO = IO.Path.Combine(VyslednyAdresar, ZalohaInfoSubor)
                End If
            Loop
        Else
            VyslednaCesta = VyslednyAdresar
        End If


        VyslednyDirectory = VyslednaCesta

        Dim VyslSubor As String = ""
        VyslSubor = Me.VyslSubor

        Select Case crmdata.SQLType
            Case Fw.Data.eSQLEngineType.MSSQL

            Case Fw.Data.eSQLEngineType.SQLite
                KoncovkaVyslSubor = "db"
            Case Fw.Data.eSQLEngineType.Firebird
                ' Firebird names the backup after the database file, taking the name part without
                ' its directory.
                Dim dbnazov As String = oAplikaciaWin.AplikaciaData.AktualneDatoveProstredie.Databaza
                Dim fi As New IO.FileInfo(dbnazov)
                VyslSubor = fi.Name
        End Select

        If Not String.IsNullOrEmpty(KoncovkaVyslSubor) Then
            VyslednyFname = VyslSubor & "." & KoncovkaVyslSubor
        Else
            VyslednyFname = VyslSubor
        End If
        If Not String.IsNullOrEmpty(KoncovkaVyslSubor) Then
            VyslednaCesta &= VyslSubor & "." & KoncovkaVyslSubor
        Else
            VyslednaCesta &= VyslSubor
        End If


        Dim idx As Integer = 1
        ' If the file already exists, a two-digit counter is added before the extension, for
        ' example _01.
        If IO.File.Exists(VyslednaCesta) Then
            Do While True
                VyslednyFname = VyslSubor & "_" & idx.ToString.PadLeft(2, "0"c) & "." & KoncovkaVyslSubor
                VyslednaCesta = VyslednyDirectory & VyslednyFname
                If IO.File.Exists(VyslednaCesta) Then
                    idx += 1
                Else
                    Exit Do
                End If
            Loop
        End If

        VyslednyFile = VyslednaCesta

        ' PreverAdresar records its result in OkDirectory and dovodChyby; its return value is not
        ' used here.
        PreverAdresar()
        CelkomVyslednaCesta = VyslednaCesta
    End Sub

    ''' <summary>
    ''' Creates the folder if needed, then writes and deletes a probe file to prove that writing
    ''' works. SQLite uses a random probe name, and other engines use text.txt, first deleting any
    ''' stale one. Each failure stores its own message in dovodChyby.
    ''' </summary>
    Private Function PreverAdresar() As Boolean
        Dim pOk As Boolean = False
        If My.Computer.FileSystem.DirectoryExists(VyslednyDirectory) Then
            pOk = True
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(VyslednyDirectory)
                pOk = True
            Catch ex As Exception
                pOk = False
                dovodChyby = My.Resources.Nedá_sa_vytvoriť_adresár
            End Try
        End If

        If pOk Then
            Dim suborem As String = IO.Path.Combine(VyslednyDirectory, If(crmdata.SQLType = Data.eSQLEngineType.SQLite, Guid.NewGuid().ToString("N") & ".tmp", "text.txt"))
            If IO.File.Exists(suborem) Then
                Try
                    IO.File.Delete(suborem)
                Catch ex As Exception
                    pOk = False
                    dovodChyby = My.Resources.V_adresári_sa_nedá_vykonať_vým
                End Try
            End If

            If pOk Then
                Dim obsah As String = "test"
                Try
                    Dim Writer As New System.IO.StreamWriter(suborem)
                    Writer.Write(obsah)
                    Writer.Close()
                    IO.File.Delete(suborem)
                Catch ex As Exception
                    pOk = False
                    dovodChyby = My.Resources.V_adresári_sa_nedá_vykonať_záp
                End Try
            End If
        End If
        OkDirectory = pOk
        If pOk Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Folder of the running assembly with a trailing backslash; the backup tools are looked up
    ''' there.
    ''' </summary>
    Public Function momentalnacesta() As String
        Return Base.Retazce.AddBs(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location))
    End Function
    '########################################################################################
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' Each instance has its own unit of work and SQL helper, and the backup settings are
        ' loaded at once.
        oAplikaciaWin = lAplikaciaWin
        luow = New Data.UnitOfWorkSun(oAplikaciaWin.AplikaciaData)
        crmdata = New Data.SqlDataHelper(luow.AplikaciaData)
        NacitajParametre()
    End Sub

    ''' <summary>
    ''' Commits the unit of work, which saves edits to dtZalohovanie, including a record newly
    ''' created by NacitajParametre.
    ''' </summary>
    Public Sub UlozParametre()
        luow.CommitChanges()
    End Sub

    Private Sub NacitajParametre()
        ' Uses the first stored settings record; if none exists, it creates one and adds it to the
        ' collection, and the record is saved only when UlozParametre commits.
        lxpcollzaloha = New Data.XPCollectionSun(luow, GetType(Data.tZalohovanie))

        If lxpcollzaloha.Count > 0 Then
            dtZalohovanie = CType(lxpcollzaloha.Item(0), Data.tZalohovanie)
        End If
        If dtZalohovanie Is Nothing Then
            dtZalohovanie = New Data.tZalohovanie(luow)
            lxpcollzaloha.Add(dtZalohovanie)
        End If

    End Sub


End Class
