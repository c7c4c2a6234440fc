' Manages the list of data environments (database connection definitions) and signs a user into
' one of them. Construction picks where that list is stored: an SQLite file, a copy migrated from
' the Access .mdb, or the .mdb itself. It then opens a data layer on the store and connects UowDP.
' AutoStart either shows the login form or signs in unattended: InicializujDatoveProstredia
' resolves this computer's sign-in record and environment, KolekciaUzivatelov tests the
' connection, builds pomAplikaciaData, ensures the schema and loads users, and ZistiCiJeHesloOK
' checks the password. Success fills PrihlaseneDatoveProstredie and the PrihlasenyUzivatel fields
' and sets JeVporiadku. NastavDefaultDataLayer then points the application at that environment,
' and UkonciDPMDB or Dispose release the layers and units of work.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class SpravaDatovehoProstredia
    Implements System.IDisposable

    Public Const STR_SDP_MENO As String = ""
    Private Const STR_SDP_HESLO As String = ""

    ''' <summary>
    ''' In this class it is read only by DPLogPrihlaseniaDatProstredia, which returns True without
    ''' showing LoginFormDP when this value is null or empty.
    ''' </summary>
    Public Const STR_PrihlasenieDP_HESLO As String = "HESLO_PLACEHOLDER"

    Public Const STR_PrihlasenieDP_HESLO_kratke As String = "KRATKE_HESLO_PLACEHOLDER"

    ''' <summary>
    ''' Data layer over the environment list store, taken from oAplikaciaDataMDB.DefaultDataLayerSun
    ''' in InitNew. It is handed to TestConnection and to the user unit of work in AutoStart, and
    ''' Dispose closes its connection before disposing it.
    ''' </summary>
    Private lDataLayer As IDataLayerSun

    ''' <summary>
    ''' Unit of work on the environment list, connected in InitNew; AutoStart passes it to
    ''' InicializujDatoveProstredia, which commits new environments and sign-in records through it.
    ''' </summary>
    Public UowDP As UnitOfWorkSun
    ''' <summary>
    ''' Reset to Nothing before the environment grid opens and then set to the grid's VybranyP, so
    ''' it holds only the latest grid choice.
    ''' </summary>
    Public Vybrany As tDatoveProstredie

    ''' <summary>
    ''' Holds the signed-in user's Oid as text, not the login name.
    ''' </summary>
    Public PrihlasenyUzivatel As String

    ''' <summary>
    ''' On success this is the password text that passed the check; in the rejected unattended
    ''' branch it is the user's stored Heslo instead.
    ''' </summary>
    Public PrihlasenyUzivatelHeslo As String
    Public PrihlasenyUzivatelMeno As String


    ''' <summary>
    ''' Sign-in record for this computer and OS user chosen at sign-in; NastavDefaultDataLayer
    ''' returns False and UkonciDPMDB does nothing while it is Nothing.
    ''' </summary>
    Public PrihlaseneDatoveProstredie As tPrihlaseneDatoveProstredie
    ''' <summary>
    ''' Result of the latest sign-in attempt; AutoStart resets it to False first and returns it.
    ''' </summary>
    Public JeVporiadku As Boolean = False


    ''' <summary>
    ''' Releases resources in dependency order: the unit of work first, then the connection and data
    ''' layer it runs on, then the temporary AplikaciaData built by KolekciaUzivatelov. Each
    ''' reference is set to Nothing, so a second call skips every disposal. oAplikaciaDataMDB itself
    ''' is left undisposed.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose

        If Not UowDP Is Nothing Then
            UowDP.Dispose()
            UowDP = Nothing
        End If
        Vybrany = Nothing
        PrihlasenyUzivatel = Nothing
        PrihlasenyUzivatelMeno = Nothing
        PrihlasenyUzivatelHeslo = Nothing
        oAplikaciaWin = Nothing
        PrihlaseneDatoveProstredie = Nothing
        If Not lDataLayer Is Nothing Then
            lDataLayer.ConnectionSun.Dispose()
            lDataLayer.Dispose()
            lDataLayer = Nothing
        End If

        If Not pomAplikaciaData Is Nothing Then
            pomAplikaciaData.Dispose()
            pomAplikaciaData = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Releases pomAplikaciaData only when its connect string matches the one built for prostredie,
    ''' compared ordinally and ignoring case. A reset aimed at another environment therefore leaves
    ''' the current connection open. Returns False when nothing was released, including when
    ''' KolekciaUzivatelov has not created pomAplikaciaData yet.
    ''' </summary>
    Public Function UvolniPripojeniePreRemoteReset(prostredie As tDatoveProstredie) As Boolean

        If pomAplikaciaData Is Nothing OrElse pomAplikaciaData.SpolocneAppData Is Nothing Then
            Return False
        End If

        Dim connString As String = pomAplikaciaData.SpolocneAppData.ConnectStringSun
        Dim connStringProstredia As String = ConnectionSun.DajConnectionString(prostredie)

        If Not String.Equals(
        connString,
        connStringProstredia,
        StringComparison.OrdinalIgnoreCase) Then
            Return False
        End If

        ' Once this is Nothing, Dispose skips it and the next KolekciaUzivatelov call builds a
        ' fresh instance.
        pomAplikaciaData.Dispose()
        pomAplikaciaData = Nothing

        Return True

    End Function


    ''' <summary>
    ''' Chooses the list store. When SpolocneAppData.Access is True the Access .mdb stays in use.
    ''' Otherwise SQLite is used if a non-empty DatoveProstredia.db exists; if not, the .mdb content
    ''' is copied into SQLite, and SQLite is chosen only when that copy succeeds. Example: Access
    ''' False, no .db file and the copy throws gives lDatabazaSLite False, so the Access connection
    ''' string is built below.
    ''' </summary>
    Public Sub InitNew()

        Dim lDatabazaSLite = False

        If Not Me.oAplikaciaDataMDB.SpolocneAppData.Access Then
            If ExistujeSQLiteDP = True Then
                'Ostava SQLite
                lDatabazaSLite = True
            Else
                'Treba vyhladat Access subor a prekopirovat data
                lDatabazaSLite = SkopirujMdbDoSQLite()
            End If
        Else
            'Ostava Access
        End If

        LogPrikazovehoRiadka.Info(String.Format("Zoznam dátových prostredí používa {0}.", If(lDatabazaSLite, "SQLite", "Access")))

        ' The same string is stored on AktualneSDatoveProstredie and used for the default data
        ' layer with DatabaseAndSchema, so a missing list database and its tables are created on
        ' first use.
        Dim lConectionString As String = ConnectionStringPreDatoveProstredie(Me.oAplikaciaDataMDB, lDatabazaSLite)

        Me.oAplikaciaDataMDB.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = lConectionString

        Me.oAplikaciaDataMDB.NastavDefaultDataLayerPreDP(lConectionString, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, False)

        ' lDataLayer and UowDP both depend on the default layer just built, so these lines must
        ' follow NastavDefaultDataLayerPreDP.
        lDataLayer = Me.oAplikaciaDataMDB.DefaultDataLayerSun

        UowDP = New UnitOfWorkSun(Me.oAplikaciaDataMDB)

        ' Connecting here means the list store is reached during construction, before AutoStart
        ' reads from UowDP.
        UowDP.Connect()
    End Sub

    ''' <summary>
    ''' Copies every tDatoveProstredie and tPrihlaseneDatoveProstredie from the Access list into the
    ''' SQLite list. Each Oid is kept, so sign-in records can still find their environments by key.
    ''' Objects are committed one at a time, so rows copied before an exception stay in the SQLite
    ''' file. The exception is logged and False is returned.
    ''' </summary>
    Private Function SkopirujMdbDoSQLite() As Boolean
        Dim lxBolVporiadku As Boolean = True
        Try
            ' Konstanty.ThreadSafe is False only for the duration of the copy; Finally restores it
            ' to True on both success and failure.
            Konstanty.ThreadSafe = False
            Dim pomdata As String = ConnectionStringPreDatoveProstredie(Me.oAplikaciaDataMDB, True)
            ' Each store gets its own Konzola-type AplikaciaData with a fresh SpolocneAppData, so
            ' setting their default data layers does not replace the one on oAplikaciaDataMDB.
            Dim pomprostredie As New AplikaciaData(eAplikaciaTyp.Konzola, New SpolocneAppData())
            ' DatabaseAndSchema lets XPO create the SQLite file and its tables if they are
            ' missing.
            pomprostredie.NastavDefaultDataLayerPreDP(pomdata, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, False)
            Using lSQLite As New UnitOfWorkSun(pomprostredie)
                Dim pomdataAccess As String = ConnectionStringPreDatoveProstredie(Me.oAplikaciaDataMDB, False)
                Dim pomprostredieAccess As New AplikaciaData(eAplikaciaTyp.Konzola, New SpolocneAppData())
                ' Sets a global XPO flag before the Access layer's class metadata is built; this
                ' method never resets it.
                DevExpress.Xpo.Metadata.ReflectionClassInfo.SuppressSuspiciousMemberInheritanceCheck = True
                pomprostredieAccess.NastavDefaultDataLayerPreDP(pomdataAccess, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, False)
                Using lAccess As New UnitOfWorkSun(pomprostredieAccess)
                    For Each prostredie As tDatoveProstredie In New XPCollectionSun(Of tDatoveProstredie)(lAccess)
                        If Not prostredie Is Nothing Then
                            Dim ltempProstredie As tDatoveProstredie
                            ltempProstredie = Nothing
                            If ltempProstredie Is Nothing Then
                                ltempProstredie = New tDatoveProstredie(lSQLite)
                                ' The Oid is copied explicitly because the second loop resolves
                                ' each sign-in record's environment in SQLite by this same key.
                                ltempProstredie.Oid = prostredie.Oid
                                ltempProstredie.XpoProvider = prostredie.XpoProvider
                                ltempProstredie.Nazov = prostredie.Nazov
                                ltempProstredie.DalsieNastavenie = prostredie.DalsieNastavenie
                                ltempProstredie.Prednastaveny = prostredie.Prednastaveny
                                ltempProstredie.VerziaDat = prostredie.VerziaDat
                                ltempProstredie.Databaza = prostredie.Databaza
                                ltempProstredie.DbHeslo = prostredie.DbHeslo
                                ltempProstredie.DbUzivatel = prostredie.DbUzivatel
                                ltempProstredie.Server = prostredie.Server
                                ltempProstredie.CestaDP = prostredie.CestaDP
                                ltempProstredie.VFPPath = prostredie.VFPPath
                                ltempProstredie.RemoteProstredie = prostredie.RemoteProstredie
                                ltempProstredie.RemoteLoginMeno = prostredie.RemoteLoginMeno
                                ltempProstredie.RemoteHeslo = prostredie.RemoteHeslo
                                ' Committing per object writes each environment as soon as it is
                                ' copied.
                                lSQLite.CommitChanges()
                            End If
                        End If
                    Next

                    For Each lprihlaseneDatoveProstredie As tPrihlaseneDatoveProstredie In New XPCollectionSun(Of tPrihlaseneDatoveProstredie)(lAccess)
                        If Not lprihlaseneDatoveProstredie Is Nothing Then
                            ' A sign-in record whose Oid already exists in SQLite is skipped, so
                            ' running the copy again does not duplicate it.
                            Dim pomPrihlasene = lSQLite.GetObjectByKey(Of tPrihlaseneDatoveProstredie)(lprihlaseneDatoveProstredie.Oid)
                            If pomPrihlasene Is Nothing Then
                                pomPrihlasene = New tPrihlaseneDatoveProstredie(lSQLite)
                                pomPrihlasene.Oid = lprihlaseneDatoveProstredie.Oid
                                pomPrihlasene.ComputerName = lprihlaseneDatoveProstredie.ComputerName
                                ' The reference is re-resolved inside the SQLite unit of work by
                                ' the copied Oid. If an Access record has no environment, reading
                                ' its Oid throws, and the whole method then returns False.
                                pomPrihlasene.DatoveProstredie = lSQLite.GetObjectByKey(Of tDatoveProstredie)(lprihlaseneDatoveProstredie.DatoveProstredie.Oid)
                                pomPrihlasene.Heslo = lprihlaseneDatoveProstredie.Heslo
                                pomPrihlasene.LoginMeno = lprihlaseneDatoveProstredie.LoginMeno
                                pomPrihlasene.LoginUserName = lprihlaseneDatoveProstredie.LoginUserName
                                lSQLite.CommitChanges()
                            End If
                        End If
                    Next
                End Using


                ' The Access AplikaciaData is disposed after its unit of work's Using block ends;
                ' the SQLite one is disposed after the outer Using block ends.
                pomprostredieAccess.Dispose()
                pomprostredieAccess = Nothing

            End Using

            pomprostredie.Dispose()
            pomprostredie = Nothing
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, Me.oAplikaciaDataMDB)
            lxBolVporiadku = False
        Finally
            Konstanty.ThreadSafe = True
        End Try
        Return lxBolVporiadku
    End Function

    ''' <summary>
    ''' InitNew runs immediately, so constructing the object already opens the list store and may
    ''' run the Access-to-SQLite migration.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        Me.oAplikaciaDataMDB = lAplikaciaWin.AplikaciaData
        Me.InitNew()
    End Sub

    ''' <summary>
    ''' oAplikaciaWin stays Nothing here. UkonciDPMDB reads oAplikaciaWin.AplikaciaData once an
    ''' environment is signed in, so it needs the other constructor.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaWin = Nothing
        Me.oAplikaciaDataMDB = lAplikaciaData
        Me.InitNew()
    End Sub

    ''' <summary>
    ''' These values identify the sign-in record in InicializujDatoveProstredia; AutoStart replaces
    ''' them when idPC or idPCUser are given.
    ''' </summary>
    Private lPrihlasenePC As String = My.Computer.Name
    Private lPrihlasenyPcUser As String = Environment.UserName

    ''' <summary>
    ''' The check uses the file name relative to the current directory. A zero-length file is
    ''' deleted and reported as missing, so InitNew runs the copy again. If the delete throws, the
    ''' file is reported as present.
    ''' </summary>
    Public ReadOnly Property ExistujeSQLiteDP() As Boolean
        Get
            Dim lxExistuje As Boolean = False

            If My.Computer.FileSystem.FileExists("DatoveProstredia.db") Then
                'skontrolujem ci nie je prazdny
                Dim lfileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo("DatoveProstredia.db")
                If lfileInfo.Length = 0 Then
                    Try
                        System.IO.File.Delete(lfileInfo.FullName)
                    Catch ex As Exception
                        lxExistuje = True
                    End Try
                Else
                    lxExistuje = True
                End If

            End If
            Return lxExistuje
        End Get

    End Property

    ''' <summary>
    ''' Application data whose default layer InitNew points at the list store. KolekciaUzivatelov
    ''' later overwrites its ConnectStringSun with the chosen environment's string, and
    ''' NastavDefaultDataLayer builds the layer from that string.
    ''' </summary>
    Public oAplikaciaDataMDB As AplikaciaData
    Public oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' When True, ZistiCiJeHesloOK accepts any password for a non-null user and skips the
    ''' PovolenePC restriction.
    ''' </summary>
    Public PovolitBezHesla As Boolean
    ''' <summary>
    ''' Created anew by each successful KolekciaUzivatelov call for the selected environment.
    ''' ZapniDataAndSCHEMA needs it to be non-null; it is released by Dispose or
    ''' UvolniPripojeniePreRemoteReset.
    ''' </summary>
    Private pomAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Starts at -1. InicializujDatoveProstredia sets it to 1 when the configuration names an
    ''' environment, and to 2 once the sign-in record is on that environment.
    ''' </summary>
    Public JePrinuteny As Integer = -1
    ''' <summary>
    ''' Set by ZistiCiJeHesloOK when the accepted password came through substitution.
    ''' </summary>
    Public JeZastupovanie As Boolean = False
    ''' <summary>
    ''' Copied onto the grid before it is shown in DPGridDatProstredia.
    ''' </summary>
    Public dajLenPrazdne As Boolean

    ''' <summary>
    ''' Fallback used by AutoStart. When the form is disabled, JeVporiadku stays False and only an
    ''' info line is logged.
    ''' </summary>
    Private Sub SkusSpustitPrihlasovaciFormular(PovolitPrihlasovaciFormular As Boolean)
        If PovolitPrihlasovaciFormular Then
            LogPrikazovehoRiadka.Info("Spúšťa sa prihlasovací formulár.")
            DPPrihlasenie()
            If JeVporiadku = False Then
                LogPrikazovehoRiadka.Upozornenie("Prihlasovací formulár skončil bez úspešného prihlásenia.")
            End If
        Else
            LogPrikazovehoRiadka.Info("Prihlasovací formulár je pre tento spôsob spustenia vypnutý.")
        End If
    End Sub

    ''' <summary>
    ''' When ZobrazitPrihlOkno is False the login form opens directly. When it is True, sign-in runs
    ''' without a dialog. The user name comes from the remembered sign-in record, overridden by
    ''' AutoDatabaseStart.IdUzivatela. The password is the record's saved one without
    ''' AutoDatabaseStart; with it, IdHeslo is used, or the user's own stored Heslo. Failures fall
    ''' back to the form only where PovolitPrihlasovaciFormular allows.
    ''' </summary>
    Public Function AutoStart(Optional ZobrazitPrihlOkno As Boolean = False, Optional idPC As String = "", Optional idPCUser As String = "", Optional PovolitPrihlasovaciFormular As Boolean = True) As Boolean
        'Zapne sa automaticky aplikacia bez dialogu
        JeVporiadku = False
        ' Overrides persist on this instance, so later calls look up the record for the same
        ' computer and user.
        If Not String.IsNullOrEmpty(idPCUser) Then
            lPrihlasenyPcUser = idPCUser
        End If
        If Not String.IsNullOrEmpty(idPC) Then
            lPrihlasenePC = idPC
        End If

        If ZobrazitPrihlOkno = False Then

            Me.DPPrihlasenie()


        Else

            Dim ltUzivatel As tUzivatelBase = Nothing
            Dim ltempUzivatel As String

            Dim lPrihlaseneDatoveProstredie As tPrihlaseneDatoveProstredie = Nothing

            Dim ltUzivateliaColl As XPCollectionSun = Nothing
            ' Passed ByRef to KolekciaUzivatelov, which replaces it with a unit of work on
            ' pomAplikaciaData. The cleanup after the sign-in branches disposes whichever one it
            ' then holds.
            Dim UzivatellUow As New UnitOfWorkSun(Me.lDataLayer)

            Dim oEditXmlUowDatoveProstredia As XPCollectionSun = Nothing

            Dim oEditXmlCollectionDatoveProstredie As XPCollectionSun = Nothing
            Call InicializujDatoveProstredia(UowDP, oEditXmlCollectionDatoveProstredie, lPrihlaseneDatoveProstredie, oEditXmlUowDatoveProstredia)

            ' Index 0 exists because InicializujDatoveProstredia adds a record when none matched.
            ' It is the same object returned in lPrihlaseneDatoveProstredie, so this is the
            ' environment after any forced-name or AutoDatabaseStart override.
            Dim pomProstredie As tDatoveProstredie = DirectCast(oEditXmlCollectionDatoveProstredie(0), tPrihlaseneDatoveProstredie).DatoveProstredie


            Dim lxNajdenyAutom As Boolean = False
            Dim lxAutoUzivatel As String = lPrihlaseneDatoveProstredie.LoginMeno
            If Not oAplikaciaDataMDB.AutoDatabaseStart Is Nothing Then
                If Not String.IsNullOrEmpty(oAplikaciaDataMDB.AutoDatabaseStart.IdUzivatela) Then
                    lxAutoUzivatel = oAplikaciaDataMDB.AutoDatabaseStart.IdUzivatela
                End If
            End If

            ' Besides the collection, this returns through ByRef the matched user and whether one
            ' was found. lxNajdenyAutom is also True when DajUzivatela fell back to the
            ' administrator account.
            ltUzivateliaColl = KolekciaUzivatelov(ltUzivatel, lxAutoUzivatel, pomProstredie, UzivatellUow, lxNajdenyAutom, True)

            ' A Nothing or empty collection means the connection test failed without earlier data,
            ' or the environment has no users; both go to the form fallback.
            If ltUzivateliaColl Is Nothing = False AndAlso ltUzivateliaColl.Count > 0 Then
                If lxNajdenyAutom = False Then
                    LogPrikazovehoRiadka.Upozornenie("V dátovom prostredí sa nepodarilo vyhľadať prihlasovací účet.")
                    SkusSpustitPrihlasovaciFormular(PovolitPrihlasovaciFormular)
                Else
                    ltempUzivatel = "."

                    If oAplikaciaDataMDB.AutoDatabaseStart Is Nothing Then

                        ' Without AutoDatabaseStart, the password saved on the sign-in record is
                        ' what gets checked.
                        ltempUzivatel = lPrihlaseneDatoveProstredie.Heslo
                        If Me.ZistiCiJeHesloOK(False, ltempUzivatel, ltUzivatel) Then
                            Me.PrihlasenyUzivatel = ltUzivatel.Oid.ToString
                            Me.PrihlasenyUzivatelMeno = ltUzivatel.LoginMeno
                            Me.PrihlasenyUzivatelHeslo = ltempUzivatel
                            ' After success the record's Heslo is set in memory to the user's
                            ' stored password; it is not committed here.
                            lPrihlaseneDatoveProstredie.Heslo = ltUzivatel.Heslo
                            Me.PrihlaseneDatoveProstredie = lPrihlaseneDatoveProstredie
                            Me.JeVporiadku = True
                        Else
                            LogPrikazovehoRiadka.Upozornenie("Uložené automatické prihlásenie bolo odmietnuté.")
                            SkusSpustitPrihlasovaciFormular(PovolitPrihlasovaciFormular)
                        End If

                    Else
                        ' With no IdHeslo the user's own Heslo is compared with itself, so the
                        ' check reduces to the developer-mode, PovolitBezHesla and PovolenePC
                        ' rules.
                        If Not String.IsNullOrEmpty(oAplikaciaDataMDB.AutoDatabaseStart.IdHeslo) Then
                            ltempUzivatel = oAplikaciaDataMDB.AutoDatabaseStart.IdHeslo
                        Else
                            ltempUzivatel = ltUzivatel.Heslo
                        End If
                        ' Environment names are trimmed and compared ignoring case, and two
                        ' Nothing names count as equal. Example: " Firma " matches "firma".
                        If String.Equals(lPrihlaseneDatoveProstredie.DatoveProstredie.Nazov?.Trim(), oAplikaciaDataMDB.AutoDatabaseStart.PopisNameStart?.Trim(), StringComparison.OrdinalIgnoreCase) Then
                            If Me.ZistiCiJeHesloOK(False, ltempUzivatel, ltUzivatel) Then
                                Me.PrihlasenyUzivatel = ltUzivatel.Oid.ToString
                                Me.PrihlasenyUzivatelMeno = ltUzivatel.LoginMeno
                                Me.PrihlasenyUzivatelHeslo = ltempUzivatel
                                lPrihlaseneDatoveProstredie.Heslo = ltUzivatel.Heslo
                                Me.PrihlaseneDatoveProstredie = lPrihlaseneDatoveProstredie
                                Me.JeVporiadku = True

                                If oAplikaciaDataMDB.AutoDatabaseStart.UlozPrihlaseneDP Then
                                End If
                            Else
                                ' A rejected password still fills the user fields, but
                                ' PrihlaseneDatoveProstredie is not set, JeVporiadku stays False
                                ' and the form is not offered.
                                Me.PrihlasenyUzivatel = ltUzivatel.Oid.ToString
                                Me.PrihlasenyUzivatelMeno = ltUzivatel.LoginMeno
                                Me.PrihlasenyUzivatelHeslo = ltUzivatel.Heslo
                                Me.JeVporiadku = False
                            End If

                        Else
                            ' A name mismatch rejects the unattended start without trying the
                            ' password or the form.
                            LogPrikazovehoRiadka.Chyba("Vybrané dátové prostredie sa nezhoduje s požiadavkou z príkazového riadka.")
                            Me.JeVporiadku = False
                        End If
                    End If

                End If
                ' Runs only when users were loaded: it closes the connection, then disposes the
                ' data layer and finally the unit of work.
                If Not UzivatellUow Is Nothing Then
                    DirectCast(UzivatellUow.DataLayer, IDataLayerSun).ConnectionSun.Close()
                    UzivatellUow.DataLayer.Dispose()
                    UzivatellUow.Dispose()
                End If
            Else
                LogPrikazovehoRiadka.Upozornenie("Nenačítali sa žiadni používatelia. Pripojenie zlyhalo alebo je zoznam účtov prázdny.")
                SkusSpustitPrihlasovaciFormular(PovolitPrihlasovaciFormular)
            End If
        End If
        Return JeVporiadku

    End Function
    ''' <summary>
    ''' Copies the signed-in environment into AktualneSDatoveProstredie, then disposes the
    ''' connection and data layer under the unit of work that owns that environment object. With
    ''' nothing signed in, it only clears PrihlaseneDatoveProstredie.
    ''' </summary>
    Public Sub UkonciDPMDB()

        'Ak uz je definovane pripojenie k data-pod-nosici
        If Me.PrihlaseneDatoveProstredie Is Nothing = False Then

            ObneDor.Fw.Data.AplikaciaData.NaplnDatoveProstredie(Me.oAplikaciaWin.AplikaciaData.AktualneSDatoveProstredie, Me.PrihlaseneDatoveProstredie.DatoveProstredie, False)
            ' The environment's Session is cast to UnitOfWorkSun; clearing pomUOW below only drops
            ' this local reference.
            Dim pomUOW = DirectCast(PrihlaseneDatoveProstredie.DatoveProstredie.Session, UnitOfWorkSun)
            If Not pomUOW.DataLayer Is Nothing Then
                DirectCast(pomUOW.DataLayer, IDataLayerSun).ConnectionSun.Dispose()
                pomUOW.DataLayer.Dispose()
                pomUOW = Nothing 'na neaktivat akcie

            End If
        End If
        Me.PrihlaseneDatoveProstredie = Nothing
    End Sub
    ''' <summary>
    ''' The lspa argument is not read. The layer is rebuilt from oAplikaciaDataMDB's
    ''' ConnectStringSun, which KolekciaUzivatelov set to the selected environment.
    ''' SchemaAlreadyExists is used, so no tables are created here.
    ''' </summary>
    Public Function NastavDefaultDataLayer(ByVal lspa As SpravaDatovehoProstredia) As Boolean

        If Me.PrihlaseneDatoveProstredie Is Nothing Then
            Return False
        Else
            If Me.PrihlaseneDatoveProstredie.DatoveProstredie Is Nothing Then
                Return False
            Else

                Me.oAplikaciaDataMDB.NastavDefaultDataLayerSun(Me.oAplikaciaDataMDB.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
                Me.oAplikaciaDataMDB.AktualneDatoveProstredie = Me.PrihlaseneDatoveProstredie.DatoveProstredie

                ' A non-empty CestaDP goes under "DatoveProstredia\" after passing through
                ' Retazce.AddBs. An empty CestaDP leaves cestaDP empty rather than pointing at the
                ' bare folder.
                Dim lcestaDP As String = ""
                If Not String.IsNullOrEmpty(Me.oAplikaciaDataMDB.AktualneDatoveProstredie.CestaDP) Then
                    lcestaDP = "DatoveProstredia\" & Retazce.AddBs(Me.oAplikaciaDataMDB.AktualneDatoveProstredie.CestaDP)
                End If
                Me.oAplikaciaDataMDB.SpolocneAppBase.cestaDP = lcestaDP


                If Me.oAplikaciaDataMDB.SpolocneAppData.VyziadanaKonverzia = 1 Then
                End If

                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Looks up LoginMeno with a parameterised criterion. If that finds nothing, the login name
    ''' from the Administrátor resource is tried. Example: "novak" missing but the administrator
    ''' present returns the administrator with lxBolNajdeny True.
    ''' </summary>
    Private Function DajUzivatela(ByVal kto As String, Uzivatelia As XPCollectionSun, ByRef lxBolNajdeny As Boolean) As tUzivatel
        Dim vysledok As tUzivatel
        vysledok = Uzivatelia.Session.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("LoginMeno=?", kto))
        If vysledok Is Nothing Then
            LogPrikazovehoRiadka.Upozornenie("Požadovaný účet sa nenašiel. Skúša sa predvolený účet.")
            vysledok = Uzivatelia.Session.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("LoginMeno=?", My.Resources.Administrátor))

        End If
        lxBolNajdeny = (Not vysledok Is Nothing)
        Return vysledok
    End Function

    ''' <summary>
    ''' When TestConnection succeeds, pomAplikaciaData is replaced and both it and oAplikaciaDataMDB
    ''' point at the environment's connection string. The schema is created if probe queries fail,
    ''' Inicializacia.DataVytvor runs, and the layer is reopened with SchemaAlreadyExists. Whenever
    ''' pomAplikaciaData exists, including one left from an earlier call when this test fails, a
    ''' tUzivatel collection is returned and lLoginMeno is looked up in it.
    ''' </summary>
    Public Function KolekciaUzivatelov(ByRef lVybranyUzivatel As tUzivatelBase, ByVal lLoginMeno As String, ByVal lVybraneDatoveProstredie As tDatoveProstredie, ByRef lUzivatellUow As UnitOfWorkSun, ByRef lBolNajdeny As Boolean, ByVal Oznam As Boolean) As XPCollectionSun
        Dim ltCollUzivatelBase As XPCollectionSun = Nothing
        ' ChcemOznam is False, so a failed connect is reported by TestConnection through a
        ' MessageBox rather than Info.Zakaz.
        If TestConnection(lVybraneDatoveProstredie, False, lDataLayer, Nothing) = True Then
            If Not lUzivatellUow Is Nothing Then
                ' The caller's unit of work is disconnected before the ByRef argument is replaced.
                lUzivatellUow.Disconnect()
            End If
            ' Activator.CreateInstance uses the runtime types, so subclasses of SpolocneAppData
            ' and AplikaciaData are kept. The AplikaciaData type needs a constructor taking the
            ' Typ value and a SpolocneAppData.
            Dim pomSpolocneAppData = DirectCast(Activator.CreateInstance(oAplikaciaDataMDB.SpolocneAppData.GetType), SpolocneAppData)

            pomAplikaciaData = DirectCast(Activator.CreateInstance(Me.oAplikaciaDataMDB.GetType, lVybraneDatoveProstredie.oAplikaciaData.SpolocneAppBase.Typ, pomSpolocneAppData), AplikaciaData)

            ' This overwrites the main application's connect string; NastavDefaultDataLayer and
            ' UvolniPripojeniePreRemoteReset both rely on it.
            oAplikaciaDataMDB.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(lVybraneDatoveProstredie)

            pomAplikaciaData.SpolocneAppData.ConnectStringSun = oAplikaciaDataMDB.SpolocneAppData.ConnectStringSun

            pomAplikaciaData.NastavDefaultDataLayerSun(Me.oAplikaciaDataMDB.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)

            Using lUnitOfWork As New UnitOfWorkSun(pomAplikaciaData)
                Dim lxNedatabaza As Boolean = False
                Try
                    ' Probe query: an exception is taken to mean the database or the tUzivatel
                    ' table is missing.
                    lUnitOfWork.FindObject(Of tUzivatel)(Nothing)
                Catch ex As Exception
                    lxNedatabaza = True
                End Try
                If lxNedatabaza = True Then
                    Call ZapniDataAndSCHEMA(lVybraneDatoveProstredie, lUnitOfWork)
                End If

                Inicializacia.DataVytvor(pomAplikaciaData)
                lUzivatellUow = New UnitOfWorkSun(pomAplikaciaData)

                Dim xtNastavnie As tNastaveniaGlobal
                Try
                    ' A second probe on tOpravnenieAgenda and tNastaveniaGlobal. On failure the
                    ' schema is switched on again and the settings are read through a fresh unit
                    ' of work.
                    lUzivatellUow.FindObject(Of tOpravnenieAgenda)(Nothing)
                    xtNastavnie = lUzivatellUow.FindObject(Of tNastaveniaGlobal)(Nothing)

                Catch ex As Exception
                    lxNedatabaza = True
                    Call ZapniDataAndSCHEMA(lVybraneDatoveProstredie, lUzivatellUow)
                    lUzivatellUow = New UnitOfWorkSun(pomAplikaciaData)
                    xtNastavnie = lUzivatellUow.FindObject(Of tNastaveniaGlobal)(Nothing)

                End Try

                ' Example: stored VerziaDat 5 and PotrebnaVerziaDat 6 takes the first branch. Both
                ' branches, and the call after them, leave a layer on the environment's connection
                ' string with SchemaAlreadyExists.
                If Not xtNastavnie Is Nothing AndAlso xtNastavnie.VerziaDat < lVybraneDatoveProstredie.oAplikaciaData.SpolocneAppData.PotrebnaVerziaDat Then
                    Call NastavDatabaseAndSchema(lVybraneDatoveProstredie, pomAplikaciaData)
                Else
                    pomAplikaciaData.DefaultDataLayerSun.ConnectionSun?.Close()
                    pomAplikaciaData.NastavDefaultDataLayerSun(ConnectionSun.DajConnectionString(lVybraneDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
                End If

                Call NastavDatabaseAndSchema(lVybraneDatoveProstredie, pomAplikaciaData)
            End Using
        End If
        ' When pomAplikaciaData is still Nothing, the method returns Nothing and leaves the ByRef
        ' user and flag unchanged.
        If Not pomAplikaciaData Is Nothing Then
            lUzivatellUow = New UnitOfWorkSun(pomAplikaciaData)
            ltCollUzivatelBase = New XPCollectionSun(lUzivatellUow, GetType(tUzivatel))
            lVybranyUzivatel = DajUzivatela(lLoginMeno, ltCollUzivatelBase, lBolNajdeny)
        End If
        Return ltCollUzivatelBase
    End Function

    ''' <summary>
    ''' Disposes the given unit of work and closes pomAplikaciaData's connection. It then rebuilds
    ''' the default layer with DatabaseAndSchema so XPO creates missing database objects.
    ''' pomAplikaciaData must already exist.
    ''' </summary>
    Private Sub ZapniDataAndSCHEMA(lVybraneDatoveProstredie As tDatoveProstredie, uow As UnitOfWorkSun)
        uow.Dispose()
        If Konstanty.ThreadSafe = True Then
            pomAplikaciaData.DefaultDataLayerSun.ConnectionSun.Close()
        Else
            pomAplikaciaData.DefaultDataLayerSun.ConnectionSun.Close()
        End If

        pomAplikaciaData.NastavDefaultDataLayerSun(ConnectionSun.DajConnectionString(lVybraneDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
    End Sub

    ''' <summary>
    ''' Closes the connection if one exists, then reopens the passed AplikaciaData's layer with
    ''' SchemaAlreadyExists, so no tables are created.
    ''' </summary>
    Private Shared Sub NastavDatabaseAndSchema(lVybraneDatoveProstredie As tDatoveProstredie, pomProstredie As AplikaciaData)
        pomProstredie.DefaultDataLayerSun.ConnectionSun?.Close()
        pomProstredie.NastavDefaultDataLayerSun(ConnectionSun.DajConnectionString(lVybraneDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
    End Sub

    ''' <summary>
    ''' An empty or null name gives Nothing. An exact case-sensitive match returns at once.
    ''' Otherwise a single case-insensitive match is returned. With two or more such matches and no
    ''' exact one, a second query filtered by Upper(Nazov) returns the first it yields. Example:
    ''' "Firma" and "FIRMA" stored, "firma" requested, so the second query is used.
    ''' </summary>
    Friend Shared Function NajdiDatoveProstredie(pUow As UnitOfWorkSun, pNazov As String) As tDatoveProstredie
        If String.IsNullOrEmpty(pNazov) Then
            Return Nothing
        End If

        Using prostredia As New XPCollectionSun(Of tDatoveProstredie)(pUow, CType(Nothing, DevExpress.Data.Filtering.CriteriaOperator))
            Dim xPrvyVhodnyPresny As tDatoveProstredie = Nothing
            Dim xDuplicita As Boolean = False
            For Each temp As tDatoveProstredie In prostredia
                If String.Equals(temp.Nazov, pNazov, StringComparison.Ordinal) Then
                    ' Našli sme presnú zhodu s ohľadom na velke a male pismena
                    Return temp
                ElseIf String.Equals(temp.Nazov, pNazov, StringComparison.OrdinalIgnoreCase) Then
                    ' Našli sme zhodu bez ohľadu na prípadné vel. a mal. Písmena - uložíme si ju ako záložnú. Chceme skontrolovať, či existuje viac dátových prostredí pre názov pNazov.
                    If Not xPrvyVhodnyPresny Is Nothing Then
                        ' Set on the second case-insensitive match; the first is still held in
                        ' xPrvyVhodnyPresny.
                        xDuplicita = True
                    End If
                    xPrvyVhodnyPresny = temp
                End If
            Next

            If xDuplicita = False Then
                Return xPrvyVhodnyPresny
            End If
        End Using

        ' Nájdeme prvý záznam s rovnakým názvom. Toto už hľadáme s databázovým spojením. Neukladáme hľadané objekty v pamäti, minimalizujeme prenesené dáta.
        Using prostredia As New XPCollectionSun(Of tDatoveProstredie)(pUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Upper(Nazov) = ?", pNazov.ToUpper))
            ' The predicate re-applies the ordinal case-insensitive test to what the Upper filter
            ' returned from the database.
            Return prostredia.FirstOrDefault(Function(prostredie) String.Equals(prostredie.Nazov, pNazov, StringComparison.OrdinalIgnoreCase))
        End Using
    End Function


    ''' <summary>
    ''' Resolves this computer and OS user's sign-in record and its environment, returning them and
    ''' both collections through ByRef. With AutoDatabaseStart, PopisNameStart selects the
    ''' environment, which is created when missing unless NevytvaraDatabazuAkNieJe is set. Without
    ''' it, a configured DatoveProstrediaNazov forces the record onto that name. An empty list is
    ''' first seeded with a default SQLite environment.
    ''' </summary>
    Public Sub InicializujDatoveProstredia(ByRef uowDatoveProstredia As UnitOfWorkSun, ByRef oEditXPOCollection As XPCollectionSun, ByRef oDatoveProstredie As tPrihlaseneDatoveProstredie, ByRef oEditXPOCollectionDPZoznam As XPCollectionSun)
        Dim ltCollNastavenie As XPCollectionSun

        Dim pomDatoveProstredie As tDatoveProstredie = Nothing
        Dim filterCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim filterString As String = Nothing
        If Not Me.oAplikaciaDataMDB.AutoDatabaseStart Is Nothing Then

            pomDatoveProstredie = NajdiDatoveProstredie(uowDatoveProstredia, Me.oAplikaciaDataMDB.AutoDatabaseStart.PopisNameStart)

            If pomDatoveProstredie Is Nothing = False Then
                LogPrikazovehoRiadka.Info(String.Format("Dátové prostredie sa našlo. Poskytovateľ {0}.", pomDatoveProstredie.XpoProvider))
            Else
                ' The warning is logged only when creation is disabled, since otherwise the
                ' environment is created just below.
                If Me.oAplikaciaDataMDB.AutoDatabaseStart.NevytvaraDatabazuAkNieJe Then
                    LogPrikazovehoRiadka.Upozornenie("Požadované dátové prostredie sa v zozname nenašlo. Skontrolujte názov vrátane medzier a diakritiky.")
                End If

            End If

            If pomDatoveProstredie Is Nothing Then
                If Me.oAplikaciaDataMDB.AutoDatabaseStart.NevytvaraDatabazuAkNieJe = False Then
                    ' The new environment gets the requested name and database, an empty Server
                    ' and the Access2007 provider, and is committed at once.
                    pomDatoveProstredie = New tDatoveProstredie(uowDatoveProstredia)
                    pomDatoveProstredie.Nazov = Me.oAplikaciaDataMDB.AutoDatabaseStart.PopisNameStart
                    pomDatoveProstredie.Prednastaveny = True
                    pomDatoveProstredie.Databaza = Me.oAplikaciaDataMDB.AutoDatabaseStart.DatabaseNameStart
                    pomDatoveProstredie.Server = ""
                    pomDatoveProstredie.XpoProvider = eXPOProviders.Access2007
                    pomDatoveProstredie.Save()
                    uowDatoveProstredia.CommitChanges()
                End If
            End If
        Else
            filterString = Me.oAplikaciaDataMDB.AplikaciaCfg.DatoveProstrediaNazov
            If String.IsNullOrEmpty(filterString) = False Then
                filterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", filterString)
                ' 1 marks that a name was forced; it becomes 2 further down once the record uses
                ' that environment.
                Me.JePrinuteny = 1
            End If
        End If

        ltCollNastavenie = New XPCollectionSun(uowDatoveProstredia, GetType(tDatoveProstredie))
        ' The seed is committed before the sign-in record is looked up, so a new record can
        ' reference it as the default environment.
        If ltCollNastavenie.Count = 0 Then
            pomDatoveProstredie = New tDatoveProstredie(uowDatoveProstredia)
            pomDatoveProstredie.Nazov = "ObneDor"

            pomDatoveProstredie.Prednastaveny = True
            pomDatoveProstredie.Databaza = "EcosunDB.db"

            pomDatoveProstredie.XpoProvider = eXPOProviders.SQLite
            ltCollNastavenie.Add(pomDatoveProstredie)
            uowDatoveProstredia.CommitChanges()

        End If

        ' Inicializacia prihlasenia
        oEditXPOCollection = New XPCollectionSun(uowDatoveProstredia, GetType(tPrihlaseneDatoveProstredie), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ComputerName] = ? and [LoginUserName] = ?", lPrihlasenePC, lPrihlasenyPcUser))

        ' The first record matching ComputerName and LoginUserName is used. A new record points at
        ' the environment marked Prednastaveny, or at any environment if none is marked, and is
        ' committed right away.
        If oEditXPOCollection.Count > 0 Then
            oDatoveProstredie = DirectCast(oEditXPOCollection(0), tPrihlaseneDatoveProstredie)
        Else
            oDatoveProstredie = New tPrihlaseneDatoveProstredie(uowDatoveProstredia)
            oDatoveProstredie.ComputerName = lPrihlasenePC
            oDatoveProstredie.LoginUserName = lPrihlasenyPcUser
            oDatoveProstredie.DatoveProstredie = uowDatoveProstredia.FindObject(Of tDatoveProstredie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[Prednastaveny] = ? ", True))
            If oDatoveProstredie.DatoveProstredie Is Nothing = True Then
                oDatoveProstredie.DatoveProstredie = uowDatoveProstredia.FindObject(Of tDatoveProstredie)(Nothing)
            End If
            oDatoveProstredie.Save() ' aby sa vedelo, kolko ich user otvoril
            oEditXPOCollection.Add(oDatoveProstredie)
            uowDatoveProstredia.CommitChanges()
        End If
        If Me.JePrinuteny = 1 Then
            'teraz mi pridje ps nazov pre default
            If Not oDatoveProstredie.DatoveProstredie Is Nothing AndAlso Not oDatoveProstredie.DatoveProstredie.Nazov Is Nothing AndAlso oDatoveProstredie.DatoveProstredie.Nazov.ToUpper.Equals(filterString) = False Then
                Dim lDatoveProstredie As tDatoveProstredie
                lDatoveProstredie = uowDatoveProstredia.FindObject(Of tDatoveProstredie)(filterCriteria)
                If Not lDatoveProstredie Is Nothing Then
                    oDatoveProstredie.DatoveProstredie = lDatoveProstredie
                    If Not oDatoveProstredie.DatoveProstredie Is Nothing Then
                        Me.JePrinuteny = 2
                    End If
                End If
            Else
                Me.JePrinuteny = 2
            End If
        End If


        ' The AutoDatabaseStart environment overrides what the record held; this change is made in
        ' memory only.
        If Not Me.oAplikaciaDataMDB.AutoDatabaseStart Is Nothing Then
            If Not pomDatoveProstredie Is Nothing Then
                oDatoveProstredie.DatoveProstredie = pomDatoveProstredie
            End If
        End If


        ' The full, unfiltered list of sign-in records for every computer and user.
        oEditXPOCollectionDPZoznam = New XPCollectionSun(uowDatoveProstredia, GetType(tPrihlaseneDatoveProstredie))
    End Sub

    ''' <summary>
    ''' A Nothing user gives False. Developer mode or PovolitBezHesla gives True with no further
    ''' checks. Otherwise the text of kontrolovana must match the stored Heslo or one of the two
    ''' substitution forms. A passing result is then restricted to the computers listed in
    ''' PovolenePC.
    ''' </summary>
    Public Function ZistiCiJeHesloOK(ByVal ChcemOznam As Boolean, ByVal kontrolovana As Object, ByVal lVybranyUzivatel As tUzivatelBase) As Boolean

        Dim heslo_dobre As Boolean = False
        If Not lVybranyUzivatel Is Nothing Then
            If Systemove.VyvojarskyMod Then
                Return True
            End If
            If Me.PovolitBezHesla = True Then
                Return True
            End If


            Dim tempKont As String = ""
            If Not kontrolovana Is Nothing Then
                tempKont = kontrolovana.ToString()
            End If

            Dim tempHeslo As String = ""
            If Not lVybranyUzivatel.Heslo Is Nothing Then
                tempHeslo = lVybranyUzivatel.Heslo
            End If
            ' Ordinal, case-sensitive comparison with Nothing treated as empty. Example: Heslo
            ' Nothing and kontrolovana "" are accepted.
            If String.Equals(tempKont, tempHeslo) Then
                heslo_dobre = True
            Else

                'Zistenie ci zadal heslo ajko ho zastupuje ozaj heslo zastupujuceho
                If String.Equals(tempKont, lVybranyUzivatel.LoginMeno.ToUpper.GetHashCode.ToString()) Then
                    ' Reached when the input equals the string form of the hash code of the
                    ' upper-cased login name. JeZastupovanie becomes True only if the user, cast
                    ' to tUzivatel, has Zastupujuci set.
                    heslo_dobre = True
                    Me.JeZastupovanie = False
                    If Not CType(lVybranyUzivatel, tUzivatel).Zastupujuci Is Nothing Then
                        Me.JeZastupovanie = True
                    End If
                ElseIf Zastupovanie.JeZastupovanyInymUzivatelom(lVybranyUzivatel) Then
                    ' Used only when another user substitutes for this one; the input is compared
                    ' with the value returned by Zastupovanie.HesloZastupovanehoUzivatela.
                    If String.Equals(tempKont, Zastupovanie.HesloZastupovanehoUzivatela(lVybranyUzivatel)) Then
                        heslo_dobre = True
                        Me.JeZastupovanie = True
                    Else
                        heslo_dobre = False
                        If ChcemOznam Then
                            Info.Zakaz(String.Format(My.Resources.Zadané_heslo_nie_je_správne))
                        End If
                    End If

                Else
                    heslo_dobre = False
                    If ChcemOznam Then
                        Info.Zakaz(String.Format(My.Resources.Zadané_heslo_nie_je_správne))
                    End If
                End If
            End If

            If heslo_dobre = False Then
                LogPrikazovehoRiadka.Upozornenie("Overenie hesla alebo poverenia na zastupovanie zlyhalo.")

            End If

            ' PovolenePC is a comma-separated list whose trimmed entries must contain
            ' VratPocitacID exactly. Example: "PC1, PC2" admits PC2 but not pc2.
            If heslo_dobre = True AndAlso lVybranyUzivatel.PovolenePC.IsNotEmpty Then
                Dim lPovolenePC As String()
                lPovolenePC = lVybranyUzivatel.PovolenePC.Split(","c)
                If lPovolenePC.Select(Function(x) x.Trim()).Contains(Systemove.VratPocitacID()) = False Then
                    LogPrikazovehoRiadka.Upozornenie("Prístup účtu z tohto počítača nie je povolený.")
                    heslo_dobre = False
                    If ChcemOznam Then
                        Info.Zakaz("Tento používateľ nemá povolené prihlásenie na tomto počítači!")
                    End If
                End If
            End If


        End If

        Return heslo_dobre

    End Function


    ''' <summary>
    ''' Returns True only when Connect succeeds. Before that, the connection string must be
    ''' non-empty, TestDll must report no error, and for Access providers a non-empty Server must
    ''' pass TestDirectory. With ChcemOznam False a connect failure still shows a MessageBox, and
    ''' path or driver failures always use Info.Zakaz.
    ''' </summary>
    Public Shared Function TestConnection(ByVal lDataGetFocusedDataObject As tDatoveProstredie, ByVal ChcemOznam As Boolean, ByVal lDataLayer As IDataLayerSun, Optional ByVal lOkno As System.Windows.Forms.Form = Nothing) As Boolean

        Dim NazovKvoliPocitamKype As Func(Of String, String) = Function(text As String)
                                                                   If text.Contains("t get hostname for your address") Then
                                                                       Return text & " - ak zadávate IP adresu, skúste zadať priamo hostname"
                                                                   Else
                                                                       Return text
                                                                   End If
                                                               End Function

        Dim lxPripojene As Boolean = False
        Dim lConnectionString As String = ConnectionSun.DajConnectionString(lDataGetFocusedDataObject)
        If String.IsNullOrEmpty(lConnectionString) Then
            LogPrikazovehoRiadka.Upozornenie("Definícia pripojenia k dátovému prostrediu je prázdna alebo neplatná.")
            If ChcemOznam Then
                Info.Zakaz(String.Format(My.Resources.Pripojenie_na_dátové_prostredi, lDataGetFocusedDataObject.Nazov), My.Resources.Chybná_definícia_pripojenia)
            End If
        Else
            ' The temporary unit of work is disconnected and given the environment's connection
            ' string, so Connect below targets the tested environment.
            Dim lUow As New UnitOfWorkSun(lDataLayer)
            lUow.Disconnect()
            lUow.ConnectionString = lConnectionString
            ' The current cursor is saved so Finally can restore it whatever happens.
            Dim lKurzor As Cursor = Cursor.Current
            Dim lChyba As String = TestDllDataProviders.TestDll(lDataGetFocusedDataObject)
            If String.IsNullOrEmpty(lChyba) Then
                Dim lxCestaOK As Boolean = False
                Dim lServer As String = lDataGetFocusedDataObject.Server
                lChyba = ""
                ' For Access providers, Server is treated as a directory; Nothing or empty skips
                ' the directory test.
                If lDataGetFocusedDataObject.XpoProvider = eXPOProviders.Access2007 Or lDataGetFocusedDataObject.XpoProvider = eXPOProviders.Access Then
                    If lServer Is Nothing Then
                        lxCestaOK = True
                        lServer = ""
                    End If
                    If String.IsNullOrEmpty(lServer) Then
                        lxCestaOK = True
                    Else
                        lxCestaOK = Systemove.TestDirectory(lServer, lChyba)
                    End If
                Else
                    lxCestaOK = True
                End If
                If lxCestaOK Then
                    Try
                        If Not lOkno Is Nothing Then
                            Info.Wait(lOkno, My.Resources.Pripájanie_na_dátové_prostredi)
                        End If
                        Cursor.Current = Cursors.WaitCursor
                        LogPrikazovehoRiadka.Info("Overuje sa databázové pripojenie.")
                        lUow.Connect()
                        LogPrikazovehoRiadka.Info("Databázové pripojenie je dostupné.")
                        lxPripojene = True
                    Catch ex As Exception
                        LogPrikazovehoRiadka.Upozornenie("Test pripojenia k dátovému prostrediu zlyhal.")
                        LogPrikazovehoRiadka.Vynimka(ex, False)
                        lxPripojene = False
                        ' The inner exception's message is preferred. SchovajPassword removes
                        ' DbHeslo from it before it is shown.
                        Dim lSprava As String = ex.Message
                        If Not ex.InnerException Is Nothing Then
                            lSprava = ex.InnerException.Message
                        End If
                        If ChcemOznam Then
                            Info.Zakaz(String.Format(My.Resources.Pripojenie_na_dátové_prostredi, lDataGetFocusedDataObject.Nazov), " ", My.Resources.Chybové_hlásenie, ConnectionSun.SchovajPassword(lSprava, lDataGetFocusedDataObject.DbHeslo))
                        Else
                            MessageBox.Show(String.Format(My.Resources.Pripojenie_na_dátové_prostredi, lDataGetFocusedDataObject.Nazov) & vbCrLf & vbCrLf & My.Resources.Chybové_hlásenie & vbCrLf & ConnectionSun.SchovajPassword(lSprava, lDataGetFocusedDataObject.DbHeslo), My.Resources.Upozornenie_pri_pripojení, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        End If
                        If Not lOkno Is Nothing Then
                            Info.WaitClear()
                        End If
                    Finally
                        Cursor.Current = lKurzor
                        ' Cleanup exceptions are swallowed so they cannot replace the connection
                        ' result.
                        Try
                            lUow.DataLayer.Connection.Close()
                            lUow.DataLayer.Dispose()
                            lUow.Dispose()
                        Catch ex As Exception
                        End Try
                    End Try
                    If lxPripojene Then
                        If ChcemOznam Then
                            Info.Oznam(String.Format(My.Resources.Pripojenie_na_dátové_prostredi0, lDataGetFocusedDataObject.Nazov))
                        End If
                    End If
                Else
                    LogPrikazovehoRiadka.Upozornenie("Cesta k súborovej databáze je nedostupná.")
                    Info.Zakaz(String.Format(My.Resources.Pripojenie_na_dátové_prostredi, lDataGetFocusedDataObject.Nazov), " ", My.Resources.Nemôžem_sa_pripojiť_k_dátovej_ & lServer, lChyba)
                End If
            Else
                LogPrikazovehoRiadka.Upozornenie("Kontrola databázového ovládača zlyhala.")
                Info.Zakaz(String.Format(My.Resources.Pripojenie_na_dátové_prostredi, lDataGetFocusedDataObject.Nazov), " ", My.Resources.Chybové_hlásenie, ConnectionSun.SchovajPassword(lChyba, lDataGetFocusedDataObject.DbHeslo))
            End If
        End If

        Return lxPripojene

    End Function

    ''' <summary>
    ''' Returns True without a dialog in debug mode or when STR_PrihlasenieDP_HESLO is null or
    ''' empty; otherwise only an OK result from LoginFormDP counts.
    ''' </summary>
    Public Shared Function DPLogPrihlaseniaDatProstredia(ByVal lAplikaciaWin As AplikaciaWin) As Boolean
        If Systemove.IsDebugMode = True Then
            Return True
        End If
        If String.IsNullOrEmpty(STR_PrihlasenieDP_HESLO) = True Then
            Return True
        End If

        Dim lLoginForm As New LoginFormDP(lAplikaciaWin)
        Dim lResult As System.Windows.Forms.DialogResult
        lResult = lLoginForm.ShowDialog()
        If lResult = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Always returns True; the environment picked in the grid is left in Vybrany.
    ''' </summary>
    Public Function SpravujDatoveProstredia(ByVal ltPrihlaseneDatoveProstredie As tDatoveProstredie) As Boolean
        Dim selekt As Boolean = True

        Me.DPGridDatProstredia(
           ltPrihlaseneDatoveProstredie)
        Return True
    End Function
    Private Sub DPGridDatProstredia(ByVal ltPrihlaseneDatoveProstredie As tDatoveProstredie)

        Me.Vybrany = Nothing
        Dim ltchse As New GridDatoveProstrediaN(Me, ltPrihlaseneDatoveProstredie)
        ltchse.dajLenPrazdne = dajLenPrazdne
        ltchse.ShowDialog()
        Me.Vybrany = ltchse.VybranyP

    End Sub

    ''' <summary>
    ''' Shows PrihlasovaciForm modally. It then disposes the unit of work the form left in
    ''' UzivatellUow, with its connection and layer, reapplies the culture from SkratkaJazyka and
    ''' shows the start-up wait screen.
    ''' </summary>
    Private Sub DPPrihlasenie()
        Dim pocitacID As String = My.Computer.Name
        ' On one specific computer name this plays a sound and sets BolZvuk, which dereferences
        ' oAplikaciaWin.
        Select Case pocitacID.ToUpper
            Case "DEVPC.EXAMPLE"
                My.Computer.Audio.Play("c:\dev\Robot.wav", AudioPlayMode.Background)
                oAplikaciaWin.AplikaciaData.SpolocneAppData.BolZvuk = True

        End Select

        Dim ltLogformDP As New PrihlasovaciForm(Me)


        ltLogformDP.ShowDialog()
        Dim uow As UnitOfWorkSun
        uow = ltLogformDP.UzivatellUow
        If Not uow Is Nothing Then
            uow.DataLayer.Connection?.Close()
            uow.DataLayer.Dispose()
            uow.Dispose()
        End If
        ltLogformDP.Dispose()
        AplikaciaWin.ZapniCultureInfo(Me.oAplikaciaDataMDB.SpolocneAppBase.SkratkaJazyka)
        SpolFun.WaitForStartApp(True, My.Resources.Inicializácia_prostredia, My.Resources.Prebieha_štart_aplikácie, Nothing, New Point(), False)
    End Sub


    ''' <summary>
    ''' LoadingEnabled False keeps the collection in memory only, sorted ascending by XpoProvider.
    ''' The two Firebird entries are left out when BezFirebird is True.
    ''' </summary>
    Public Shared Function PripravXpoProvidre(ByVal BezFirebird As Boolean) As XPCollection(Of tXPOProvider)
        Dim ltempXPOProviders As New XPCollection(Of tXPOProvider)
        ltempXPOProviders.LoadingEnabled = False
        ltempXPOProviders.Sorting.Add(New DevExpress.Xpo.SortProperty("XpoProvider", DevExpress.Xpo.DB.SortingDirection.Ascending))

        VytvorXpoProvider(ltempXPOProviders, eXPOProviders.MSSqlServer, True, "Microsoft SQL")
        VytvorXpoProvider(ltempXPOProviders, eXPOProviders.MySql, True, "MySQL")
        VytvorXpoProvider(ltempXPOProviders, eXPOProviders.PostgreSQL, False, "PostgreSQL")

        If Not BezFirebird Then

            VytvorXpoProvider(ltempXPOProviders, eXPOProviders.FirebirdEmbedded, False, My.Resources.Firebird_local_DB)
            VytvorXpoProvider(ltempXPOProviders, eXPOProviders.FirebirdServer, False, "Firebird server")
        End If
        VytvorXpoProvider(ltempXPOProviders, eXPOProviders.SQLite, False, "SQLite")


        Return ltempXPOProviders


    End Function

    ''' <summary>
    ''' Fills only XpoProvider and Nazov; the lpovolene argument is not stored.
    ''' </summary>
    Private Shared Sub VytvorXpoProvider(ByRef ltempXPOProviders As XPCollection(Of tXPOProvider), lenumXPOProv As eXPOProviders, lpovolene As Boolean, TypProvidera As String)
        Dim lD As New tXPOProvider
        lD.XpoProvider = lenumXPOProv
        lD.Nazov = TypProvidera
        ltempXPOProviders.Add(lD)
    End Sub

    ''' <summary>
    ''' The SQLite path is built with Path.Combine and converted to forward slashes. The Access path
    ''' is plain concatenation, so CestaDatoveProstredia must end with a separator. Example:
    ''' "D:\Env\" gives "D:/Env/DatoveProstredia.db" and "D:\Env\DatoveProstredia.mdb".
    ''' </summary>
    Public Shared Function ConnectionStringPreDatoveProstredie(ByVal lAplikaciaData As AplikaciaData, ByVal sqlite As Boolean) As String
        If sqlite Then
            Dim lsqliteDbPath As String = System.IO.Path.Combine(lAplikaciaData.AplikaciaCfg.CestaDatoveProstredia(), "DatoveProstredia.db").Replace("\", "/")
            Return DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(lsqliteDbPath)
        Else
            Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(String.Format("{0}DatoveProstredia.mdb", lAplikaciaData.AplikaciaCfg.CestaDatoveProstredia()), "", "")
        End If
    End Function


    ''' <summary>
    ''' cesta is the full .mdb path and passes through String.Format as the format string itself, so
    ''' braces in it are read as format syntax. User name and password are empty.
    ''' </summary>
    Public Shared Function ConnectionStringPreDatoveProstredieOld(ByVal lAplikaciaData As AplikaciaData, ByVal cesta As String) As String

        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(String.Format(cesta), "", "")

    End Function


End Class
