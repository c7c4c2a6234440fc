' Copies all persistent XPO data from one application data set into another data store in two
' passes, logging progress to a text file and reporting it through events. VytvorZoznamTabuliek is
' reached through Exportuj when the list is empty. It picks the tables, either every exportable
' persistent class or the yearly tables, and unless NerobKonverziu is set it first brings the
' target schema up to date. Exportuj then calls NaplnTarget twice: pass 1 creates an empty target
' object for each source row with the same Oid, and pass 2 copies property values, so references
' can be resolved to target objects that already exist. Units of work for both sides are created
' by VytvorUowST and disposed by ZahodUow, while swImp, tblcount, iTabulky and CancelNow are
' shared across these calls.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Public Class Export

    ''' <summary>
    ''' 1-based position of the table being exported in NaplnTarget; it is reset to 0 at the start
    ''' of each pass and passed to the Pocitadlo event.
    ''' </summary>
    Private iTabulky As Integer
    ''' <summary>
    ''' Target data store; VytvorUow wraps it in the data layer of the target application data.
    ''' </summary>
    Private Databaza As IDataStore = Nothing

    ''' <summary>
    ''' Source application data from the caller; TargetAplikaciaData is built lazily from it by
    ''' VytvorUow and then reused by every unit of work on the target side.
    ''' </summary>
    Private SourceAplikaciaData As AplikaciaData = Nothing
    Private TargetAplikaciaData As AplikaciaData = Nothing

    ''' <summary>
    ''' Persistent class types to export, in export order; VytvorZoznamTabuliek fills it once, and
    ''' it is Nothing after Exportuj finishes.
    ''' </summary>
    Private TableObjectList As List(Of Type) = Nothing

    ''' <summary>
    ''' Path of the text log; WriteLog appends to it and creates it when absent.
    ''' </summary>
    Private FilePath As String

    Private fileStream As IO.FileStream
    Private streamWriter As IO.StreamWriter
    ''' <summary>
    ''' Row count of the current pass; NaplnTarget resets it, so after Exportuj it holds the count
    ''' from pass 2.
    ''' </summary>
    Private PocetViet As Integer
    ''' <summary>
    ''' Unit-of-work type created through Activator with a single AplikaciaData argument, for both
    ''' the source and the target side.
    ''' </summary>
    Private UowTyp As Type

    ''' <summary>
    ''' NerobKonverziu skips the schema or yearly-table conversion in VytvorZoznamTabuliek.
    ''' OdstranDeleteZaznamy leaves soft-deleted rows (GCRecord set) out of the export instead of
    ''' copying them and deleting them again in the target.
    ''' </summary>
    Public NerobKonverziu As Boolean = False
    Public OdstranDeleteZaznamy As Boolean = False
    Public DuplicitneCisloFA As Boolean = False
    ''' <summary>
    ''' Data environment of the target; it is assigned to the target application data and named in
    ''' the log header, so it must be set before the table list is built.
    ''' </summary>
    Public VybraneDatoveProstredie As tDatoveProstredie


    ''' <summary>
    ''' Checked between tables, between rows and by Informuj; Cancel sets it.
    ''' </summary>
    Public CancelNow As Boolean

    ''' <summary>
    ''' AuditLogExport and TStlpecExport are set to True by the constructor; when either is False,
    ''' MozeExportovat drops tAuditLog or tStlpec from the list.
    ''' </summary>
    Public AuditLogExport As Boolean

    Public TStlpecExport As Boolean


    ''' <summary>
    ''' Progress report: table index and count, record index and count (-1 for conversion steps),
    ''' the table or step text, and an elapsed-time text.
    ''' </summary>
    Public Event Pocitadlo(ByVal Aktualny As Integer, ByVal Pocet As Integer, AktualnyZaznam As Integer, PocetZaznamov As Integer, textInfo As String, ByVal text2 As String)
    Public Event IncializujPocitadlo(ByVal Pocet As Integer, ByVal text As String)
    ''' <summary>
    ''' Raised with False before and with True after each long phase (the conversion and each export
    ''' pass).
    ''' </summary>
    Public Event Hlavninfo(ByVal coo As Boolean)

    ''' <summary>
    ''' Raised in pass 2 after a target object has received its copied values and before it is
    ''' committed, so a handler can still change it.
    ''' </summary>
    Public Event AfterImportProperty(ByRef TargetObjekt As XPBaseObject)

    ''' <summary>
    ''' lrocne selects yearly-table mode. The source is flagged with NedavajHlaskuNeeedSchem before
    ''' any unit of work is created on it.
    ''' </summary>
    Public Sub New(ByVal luow As Type, ByVal lDatabaza As IDataStore, ByVal lSourceAplikaciaDataIn As AplikaciaData, ByVal lFilepath As String, ByVal lrocne As Boolean)
        MyBase.New()
        Databaza = lDatabaza
        rocne = lrocne
        SourceAplikaciaData = lSourceAplikaciaDataIn
        SourceAplikaciaData.NedavajHlaskuNeeedSchem = True
        TableObjectList = New List(Of Type)
        FilePath = lFilepath
        PocetViet = 0
        CancelNow = False
        AuditLogExport = True
        TStlpecExport = True

        UowTyp = luow
    End Sub
    Public Shared PrebiehaExportDatabazy As Boolean

    ''' <summary>
    ''' On the first call, builds the target application data from new instances of the same runtime
    ''' types as the source's SpolocneAppData and AplikaciaData. It shares ROT and ROTDict with the
    ''' source, points at VybraneDatoveProstredie and gets a data layer over Databaza. Every call
    ''' returns a new unit of work of UowTyp over that one shared target.
    ''' </summary>
    Public Overridable Function VytvorUow(ByVal luowSource As UnitOfWorkSun) As UnitOfWorkSun
        If TargetAplikaciaData Is Nothing Then
            Dim taapp As SpolocneAppData = Activator.CreateInstance(SourceAplikaciaData.SpolocneAppData.GetType)
            TargetAplikaciaData = Activator.CreateInstance(SourceAplikaciaData.GetType, New Object() {eAplikaciaTyp.desktop, taapp, True})
            TargetAplikaciaData.ROTDict = SourceAplikaciaData.ROTDict
            TargetAplikaciaData.ROT = SourceAplikaciaData.ROT
            TargetAplikaciaData.AktualneDatoveProstredie = VybraneDatoveProstredie
            TargetAplikaciaData.SpolocneAppData.CelkovaKonverzia = 1
            Dim za As IDataLayerSun
            Dim Dict As XPDictionary = New ReflectionDictionary()
            Dict = TargetAplikaciaData.DictionarySun
            ' The data layer pairs the target's class dictionary with the target store, so objects
            ' created in these units of work are written to Databaza.
            za = New SimpleDataLayerSun(Dict, Databaza)
            TargetAplikaciaData.NastavDefaultDataLayerSun(za)
        End If
        Return Activator.CreateInstance(UowTyp, New Object() {TargetAplikaciaData})
    End Function
    ''' <summary>
    ''' True in yearly-data mode: the table list comes from RocneTabulky, and the conversion uses
    ''' KonverziaRocnychTabuliek.
    ''' </summary>
    Private rocne As Boolean

    ''' <summary>
    ''' Writes the log header, fills TableObjectList and then runs the target conversion. The target
    ''' unit of work is created before the header because dajtypdat reads the target's ROT, which
    ''' exists only after VytvorUow.
    ''' </summary>
    Public Sub VytvorZoznamTabuliek()
        Dim uowSource As UnitOfWorkSun = Nothing
        Dim uowTarget As UnitOfWorkSun = Nothing
        uowSource = Activator.CreateInstance(UowTyp, New Object() {SourceAplikaciaData})
        Dim Txt As String
        Txt = String.Format("{0}********************************************************************* ", vbNewLine)
        uowTarget = VytvorUow(uowSource)
        uowTarget.PrebiehaExport = True
        ' The main-data header names both databases; the yearly header only adds the year text
        ' from akyRokRocnych.
        If Not rocne Then
            String.Format(My.Resources._Štartuje_export_do_databazy_0, FilePath)
            Txt &= String.Format("{0}{1} Štart exportu {2} ", vbNewLine, dajTeraz(), dajtypdat())
            Txt &= String.Format("{0}", vbNewLine)
            Txt &= String.Format("{0}Z databázy {1}, {2}/{3} ({4})", vbNewLine, SourceAplikaciaData.AktualneSDatoveProstredie.Nazov, SourceAplikaciaData.AktualneSDatoveProstredie.Server, SourceAplikaciaData.AktualneSDatoveProstredie.Databaza, SourceAplikaciaData.AktualneSDatoveProstredie.XpoProvider.ToString)
            Txt &= String.Format("{0}", vbNewLine)
            Txt &= String.Format("{0}Do databázy {1}, {2}/{3} ({4})", vbNewLine, VybraneDatoveProstredie.Nazov, VybraneDatoveProstredie.Server, VybraneDatoveProstredie.Databaza, VybraneDatoveProstredie.XpoProvider.ToString)
            Txt &= String.Format("{0}", vbNewLine)
            Txt &= String.Format("{0}{1} Export {2}", vbNewLine, dajTeraz(), akyRokRocnych)
            Txt &= String.Format("{0}", vbNewLine)
            WriteLog(Txt)
        Else
            Txt = String.Format("{0}********************************************************************* ", vbNewLine)
            Txt &= String.Format("{0}{1} Štart exportu {2} ", vbNewLine, dajTeraz(), dajtypdat())
            Txt &= String.Format("{0}{1} Export ročných údajov {2}", vbNewLine, dajTeraz(), akyRokRocnych)
            Txt &= String.Format("{0}", vbNewLine)
            WriteLog(Txt)

        End If

        If CancelNow Then Return


        If Not rocne Then
            Dim pomoc As List(Of XPClassInfo) = uowSource.Dictionary.Classes


            ' Classes that have descendants are queued before leaf classes, and each group keeps
            ' the dictionary order.
            Dim classesXp As List(Of XPClassInfo) = pomoc.Where(Function(x) x.HasDescendants = True).ToList

            UrobZoznam(uowSource, classesXp)

            classesXp = pomoc.Where(Function(x) x.HasDescendants = False).ToList

            UrobZoznam(uowSource, classesXp)
        Else
            ' In yearly mode the list is just the types registered in RocneTabulky, without the
            ' MozeExportovat filter.
            For Each tab As KeyValuePair(Of String, Type) In uowSource.AplikaciaData.RocneTabulky
                TableObjectList.Add(tab.Value)
            Next

        End If
        ' tblcount is the denominator of every later progress report.
        tblcount = TableObjectList.Count
        Dim swKonv As New Stopwatch
        ' For main data, DatabaseSchemaFunctions updates the whole target schema; for yearly data,
        ' the target's KonverziaRocnychTabuliek converts the yearly tables. In both cases Informuj
        ' is attached only for the run, and pcislotab starts from 0.
        If Not NerobKonverziu Then
            If Not rocne Then
                swKonv.Start()
                WriteLog(String.Format("{0} Štart konverzie {1} ", dajTeraz(), dajtypdat()))
                Dim vs As New DatabaseSchemaFunctions(uowTarget.AplikaciaData, EcoSpustit.Vsetko)
                AddHandler vs.Informuj, AddressOf Informuj
                akedatKonerzia = "Prebieha konverzia hlavných údajov "
                pcislotab = 0
                RaiseEvent Hlavninfo(False)

                vs.UpdateDatabaseSchema2(uowTarget.AplikaciaData)
                RaiseEvent Hlavninfo(True)
                RemoveHandler vs.Informuj, AddressOf Informuj
                swKonv.Stop()

                WriteLog(String.Format("{0} Koniec konverzie {1} {2}", dajTeraz(), dajtypdat(), dajTrvanie(swKonv.Elapsed, False)))
            Else
                swKonv.Start()
                WriteLog(String.Format("{0} Štart konverzie {1} ", dajTeraz(), dajtypdat()))
                AddHandler uowTarget.AplikaciaData.SpolocneAppData.InformujEvent, AddressOf Informuj
                akedatKonerzia = String.Format("Konverzia údajov roku {0}", TargetAplikaciaData.ROT.AppRok.Rok)
                pcislotab = 0
                RaiseEvent Hlavninfo(False)
                Dim Uspech As Boolean = uowTarget.AplikaciaData.KonverziaRocnychTabuliek(True)
                RaiseEvent Hlavninfo(True)

                RemoveHandler uowTarget.AplikaciaData.SpolocneAppData.InformujEvent, AddressOf Informuj
                swKonv.Stop()
                WriteLog(String.Format("{0} Koniec konverzie {1} {2}", dajTeraz(), dajtypdat(), dajTrvanie(swKonv.Elapsed, False)))

            End If
        End If

        ' The conversion prefix is cleared, and both units of work are disposed because the export
        ' passes create their own.
        akedatKonerzia = ""
        uowTarget.Dispose()
        uowTarget = Nothing

        uowSource.Dispose()
        uowSource = Nothing
    End Sub

    ''' <summary>
    ''' Adds the class types that pass MozeExportovat and are persistent; other classes are skipped
    ''' without a log entry.
    ''' </summary>
    Private Sub UrobZoznam(ByVal uowSource As UnitOfWorkSun, ByVal lXPClassInfo As List(Of XPClassInfo))
        For Each classInfo As XPClassInfo In lXPClassInfo

            If Not MozeExportovat(classInfo) Then Continue For

            If classInfo.IsPersistent Then
                TableObjectList.Add(classInfo.ClassType)
            End If
        Next

    End Sub

    Private Function dajTeraz() As String
        Return String.Format("{0}", Now.ToLongTimeString)
    End Function
    ''' <summary>
    ''' Main or yearly data label followed by the year from the target's ROT, so TargetAplikaciaData
    ''' must already exist.
    ''' </summary>
    Private Function dajtypdat() As String
        Return String.Format("{0} {1}", If(rocne, "ročné údaje", "hlavné údaje"), TargetAplikaciaData.ROT.AppRok.Rok)

    End Function

    ''' <summary>
    ''' Year text shown in the log header; the caller sets it.
    ''' </summary>
    Public akyRokRocnych As String = ""

    ''' <summary>
    ''' Formats a duration by its largest non-zero unit: 1 h 2 min 5 s gives "1:02:05 hod.", 3 min 7
    ''' s gives "3:07 min." and 45 s gives "45 s". When ako is True, "celkom " is put in front.
    ''' </summary>
    Private Function dajTrvanie(ByVal ts As TimeSpan, ByVal ako As Boolean) As String
        Dim celkom As String = ""
        If ako Then celkom = "celkom "
        If ts.Hours > 0 Then
            Return String.Format("{3}{0}:{1:00}:{2:00} hod.", ts.Hours, ts.Minutes, ts.Seconds, celkom)
        ElseIf ts.Minutes > 0 Then
            Return String.Format("{2}{0}:{1:00} min.", ts.Minutes, ts.Seconds, celkom)
        Else
            Return String.Format("{1}{0} s", ts.Seconds, celkom)
        End If
    End Function
    ''' <summary>
    ''' Overall stopwatch. It is not created in this class, so a caller must assign it before
    ''' Exportuj starts it, and it is stopped and restarted around progress events.
    ''' </summary>
    Public swImp As Stopwatch

    ''' <summary>
    ''' Formatted total duration of the export, set near the end of Exportuj.
    ''' </summary>
    Public celkovetrvanie As String

    ''' <summary>
    ''' Runs the whole export: it builds the table list if needed, then runs pass 1 and pass 2 of
    ''' NaplnTarget. Pass 2 depends on pass 1 having created every target object, because references
    ''' are resolved by Oid in the target. A cancel after pass 1 returns without running pass 2 or
    ''' writing the summary.
    ''' </summary>
    Public Sub Exportuj()
        swImp.Start()
        DajPocetVietPreExport()
        If CancelNow Then Return
        Dim j As Integer = 0

        Dim bol As Boolean = False
        RaiseEvent Hlavninfo(False)

        NaplnTarget(1)
        RaiseEvent Hlavninfo(True)
        If CancelNow Then Return

        RaiseEvent Hlavninfo(False)
        NaplnTarget(2)
        RaiseEvent Hlavninfo(True)
        swImp.Stop()
        celkovetrvanie = dajTrvanie(swImp.Elapsed, True)
        ' The final progress event shows every table as done; the summary log lines are written
        ' only when the export was not cancelled.
        RaiseEvent Pocitadlo(tblcount, tblcount, 0, 0, "", String.Format("Export ukončený {0}", celkovetrvanie))
        If Not CancelNow Then
            WriteLog(String.Format(My.Resources._Export_do_databazy_0_ukončený, Databaza))
            WriteLog(String.Format("{0} Koniec import {1} {2}", dajTeraz(), dajtypdat(), dajTrvanie(swImp.Elapsed, True)))

            WriteLog(String.Format(My.Resources.Spolu_bolo_exportovanch_0_tabu, TableObjectList.Count, PocetViet))
        End If

        TableObjectList = Nothing

    End Sub
    ''' <summary>
    ''' Prefix for conversion progress texts in Informuj; it is empty outside the conversion.
    ''' </summary>
    Private akedatKonerzia As String

    ''' <summary>
    ''' Returns "Krok 1/2 - inicializácia Oid" for pass 1 and "Krok 2/2 - export údajov" for any
    ''' other value.
    ''' </summary>
    Private Function cyklustext(lcykl As Integer) As Object
        Return String.Format("Krok {0}/2 - {1}", lcykl, IIf(lcykl = 1, "inicializácia Oid", "export údajov").ToString)
    End Function
    ''' <summary>
    ''' Exports every listed table for one pass. Pass 1 keeps a single pair of units of work for all
    ''' tables, while pass 2 creates a fresh pair for each table and disposes it after that table.
    ''' </summary>
    Private Sub NaplnTarget(ByVal cyklus As Integer)
        Dim swtabulka As New Stopwatch
        Dim swImportobdobie As New Stopwatch
        swImportobdobie.Start()
        swImp.Start()
        Dim View As XpViewSun
        Dim uowSource As UnitOfWorkSun = Nothing
        Dim uowTarget As UnitOfWorkSun = Nothing
        If cyklus = 1 Then VytvorUowST(uowSource, uowTarget)
        Dim typfiltertabulky As XPClassInfo, ObjectTypeNumber As Integer

        Dim txt As String = String.Format("{0}{1} Štart - {2}, počet tabuliek {3}{4}", vbNewLine, dajTeraz(), cyklustext(cyklus), TableObjectList.Count, vbNewLine)
        WriteLog(txt)

        iTabulky = 0

        Dim maDeletovane As Boolean = False
        Dim pocet As Integer
        Dim maMazane As Boolean = False
        PocetViet = 0

        Dim pp As XPMemberInfo

        RaiseEvent IncializujPocitadlo(TableObjectList.Count, txt)

        For Each xx As Type In TableObjectList
            maMazane = False
            swtabulka.Start()
            If cyklus = 2 Then VytvorUowST(uowSource, uowTarget)


            ' Class info comes from the target dictionary, and the same class type keys both the
            ' source view and the lookups.
            typfiltertabulky = uowTarget.GetClassInfo(xx)
            iTabulky += 1

            If CancelNow Then Exit For

            ' Tables with a GCRecord column can hold soft-deleted rows; unless
            ' OdstranDeleteZaznamy is set, they are flagged so that deleted rows are read as well.
            If Not OdstranDeleteZaznamy Then
                pp = typfiltertabulky.GetPersistentMember("GCRecord")
                If Not pp Is Nothing Then maMazane = True
            End If

            ' An ObjectType column means rows of several classes share the table. Filtering on the
            ' source's object type Oid keeps only rows of exactly this class, and -1 means no
            ' filter.
            pp = typfiltertabulky.GetPersistentMember("ObjectType")
            If Not pp Is Nothing Then
                ObjectTypeNumber = uowSource.GetObjectType(typfiltertabulky).Oid
            Else
                ObjectTypeNumber = -1
            End If

            ' The view reads only the Oid of each row; the objects themselves are loaded one at a
            ' time in ZapisOstatneProperty.
            View = New XpViewSun(uowSource, xx)
            View.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
            If ObjectTypeNumber <> -1 Then
                View.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ObjectType", ObjectTypeNumber)
            End If
            If Not OdstranDeleteZaznamy Then
                If maMazane Then

                    ' IsDeleted is computed as "[GCRecord] is null", so it is True for live rows
                    ' and False for deleted ones, and ZapisOstatneProperty reads it in that
                    ' inverted sense.
                    View.SelectDeleted = True
                    View.AddProperty("IsDeleted", "[GCRecord] is null")
                End If
            Else
                View.SelectDeleted = False
            End If
            pocet = View.Count
            swImportobdobie.Stop()
            RaiseEvent Pocitadlo(iTabulky, tblcount, 100, pocet, dajTabName(typfiltertabulky), String.Format("{0}, {1} ", cyklustext(cyklus), dajTrvanie(swImportobdobie.Elapsed, True)))
            swImportobdobie.Start()

            ' Empty tables still count in iTabulky and are logged, but ZapisOstatneProperty is not
            ' called for them.
            If pocet > 0 Then
                If cyklus = 1 Then
                    ZapisOstatneProperty(cyklus, View, xx, swtabulka, maMazane)
                    PocetViet = PocetViet + pocet
                Else
                    ZapisOstatneProperty(cyklus, View, xx, swtabulka, maMazane)
                    PocetViet = PocetViet + pocet
                End If
            End If
            View.Dispose()
            ' In pass 2 the pair is disposed after each table. ZahodUow takes the references
            ' ByVal, so these variables keep the disposed units, and VytvorUowST replaces them for
            ' the next table when the target reports it is not connected.
            If cyklus = 2 Then
                ZahodUow(uowSource)
                ZahodUow(uowTarget)
            End If
            swtabulka.Stop()

            If pocet > 0 Then
                WriteLog(String.Format("{0} - {1} - {2} záznamov, {3} - tabuľka: {4}  ", dajTeraz(), String.Format("{0:000}", iTabulky), String.Format("{0}", pocet), dajTrvanie(swtabulka.Elapsed, False), dajTabName(typfiltertabulky)))
            Else
                WriteLog(String.Format("{0} - {1} - tabuľka: {2}  ", dajTeraz(), String.Format("{0:000}", iTabulky), dajTabName(typfiltertabulky)))
            End If
            If CancelNow Then WriteLog(String.Format("{0} export prerušený užívateľom", dajTeraz()))
            swtabulka.Reset()

        Next
        ' Disposes the pass 1 pair, or the last table's pair in pass 2, which ZahodUow skips if it
        ' is already disconnected.
        ZahodUow(uowSource)
        ZahodUow(uowTarget)
        swImportobdobie.Stop()
        WriteLog(String.Format("{0}{1} Koniec {2} - {3} exportovaných záznamov, {4} .{5}", vbNewLine, dajTeraz(), cyklustext(cyklus), PocetViet, dajTrvanie(swImportobdobie.Elapsed, False), vbNewLine))
    End Sub

    ''' <summary>
    ''' Class name followed by the table name in brackets, used in the log and in progress texts.
    ''' </summary>
    Private Function dajTabName(typTabulky As XPClassInfo) As String
        Return String.Format("{0} ({1})", typTabulky.ClassType.Name, typTabulky.TableName)
    End Function
    ''' <summary>
    ''' Counts the conversion progress steps reported through Informuj.
    ''' </summary>
    Private pcislotab As Integer = 0

    ''' <summary>
    ''' Processes all rows of one table's view with its own pair of units of work. Target changes
    ''' are committed every 100 rows, where progress is also raised. Every 1000 rows the target is
    ''' committed and both units are disposed and recreated, so the sessions do not keep growing
    ''' over a large table.
    ''' </summary>
    Private Sub ZapisOstatneProperty(ByVal cyklus As Integer, ByVal View As XpViewSun, ByVal typ As Type, ByRef swtabulka As Stopwatch, ByVal maDeletovane As Boolean)
        Dim classInfoTarget As XPClassInfo
        Dim poc As Integer = 0
        Dim numberRecord As Integer = 0
        Dim numberxx As Integer = 0
        Dim oidZdroj As Guid
        Dim pocetZazn As Integer = View.Count
        Dim ZdrojObjekt, TargetObjekt As XPBaseObject
        Dim uowSource As UnitOfWorkSun = Nothing
        Dim uowTarget As UnitOfWorkSun = Nothing
        Dim isDeleted As Boolean = False
        VytvorUowST(uowSource, uowTarget)
        classInfoTarget = uowTarget.GetClassInfo(typ)

        Dim cancel As Boolean

        For Each row As ViewRecord In View
            If CancelNow Then Exit For

            Dim aa As String

            isDeleted = False
            numberRecord += 1
            poc += 1
            numberxx += 1
            ' numberxx reaches 1000 on row 1000, so the pair is renewed before that row is
            ' processed and the count restarts at 0; the next renewal comes on row 2000.
            If numberxx >= 1000 Then

                uowTarget.CommitChanges()
                ZahodUow(uowSource)
                ZahodUow(uowTarget)
                VytvorUowST(uowSource, uowTarget)
                ' Class info is taken again from the new target unit of work, so it matches the
                ' session it is used with.
                classInfoTarget = uowTarget.GetClassInfo(typ)


                numberxx = 0
            End If

            ' The Oid is parsed from its text form, so the key of every exported table must be a
            ' Guid.
            oidZdroj = Guid.Parse(row("Oid").ToString)

            If maDeletovane Then
                aa = row("IsDeleted").ToString.ToUpper
                ' "FALSE" means GCRecord was set in the source, so the row is recreated as
                ' deleted.
                If aa = "FALSE" Then
                    isDeleted = True
                End If
            End If
            ' poc reaches 100 on rows 100, 200 and so on; each time the target is committed and
            ' progress is raised with both elapsed times.
            If poc = 100 Then

                uowTarget.CommitChanges()
                swImp.Stop()
                swtabulka.Stop()
                RaiseEvent Pocitadlo(iTabulky, tblcount, numberRecord, pocetZazn, dajTabName(classInfoTarget), String.Format("{0}, {1} ({2})", cyklustext(cyklus), dajTrvanie(swImp.Elapsed, True), dajTrvanie(swtabulka.Elapsed, False)))
                swImp.Start()
                swtabulka.Start()
                poc = 0
            End If
            ' Pass 1 creates the target object. A failure is logged and the loop moves on to the
            ' next row.
            If cyklus = 1 Then
                Try
                    UrobNovyObjektFrom(oidZdroj, uowTarget, classInfoTarget, isDeleted)
                Catch ex As Exception
                    WriteLog(String.Format("Chyba (UrobNovyObjektFrom) {0} {1} v tabuľke {2} na riadku {3} (oid={4}) {5} {6}", dajTeraz(), cyklustext(cyklus), dajTabName(classInfoTarget), numberRecord, oidZdroj, vbNewLine, ex.Message))
                End Try
            Else
                ' Pass 2 loads the source object, retrying once on failure, and the target object
                ' that pass 1 created under the same Oid. Lookup failures are logged, not
                ' rethrown.
                Try
                    ZdrojObjekt = uowSource.GetObjectByKey(uowSource.GetClassInfo(classInfoTarget.ClassType), oidZdroj)
                Catch ex As Exception
                    Try
                        ZdrojObjekt = uowSource.GetObjectByKey(uowSource.GetClassInfo(classInfoTarget.ClassType), oidZdroj)
                    Catch exx As Exception
                        WriteLog(String.Format("Chyba (SourceObjekt) {0} {1} v tabuľke {2} na riadku {3} (oid={4}) {5} {6}", dajTeraz(), cyklustext(cyklus), dajTabName(classInfoTarget), numberRecord, oidZdroj, vbNewLine, exx.Message))
                    End Try
                End Try
                Try
                    TargetObjekt = uowTarget.GetObjectByKey(classInfoTarget, oidZdroj)
                Catch exxx As Exception
                    WriteLog(String.Format("Chyba (TargetObjekt) {0} {1} v tabuľke {2} na riadku {3} (oid={4}) {5} {6}", dajTeraz(), cyklustext(cyklus), dajTabName(classInfoTarget), numberRecord, oidZdroj, vbNewLine, exxx.Message))
                End Try

                ' ImportPropertyFrom returns without changes when either object is Nothing.
                Try

                    ImportPropertyFrom(TargetObjekt, ZdrojObjekt)
                    RaiseEvent AfterImportProperty(TargetObjekt)

                Catch ex As Exception
                    WriteLog(String.Format("Chyba (ImportPropertyFrom) {0} {1} v tabuľke {2} na riadku {3} (oid={4}) {5} {6}", dajTeraz(), cyklustext(cyklus), dajTabName(classInfoTarget), numberRecord, oidZdroj, vbNewLine, ex.Message))
                End Try
            End If

            If cancel Then Exit For
        Next
        swImp.Stop()
        swtabulka.Stop()
        ' The final progress for the table reports all rows as done, and the last partial batch is
        ' committed below.
        RaiseEvent Pocitadlo(iTabulky, tblcount, pocetZazn, pocetZazn, dajTabName(classInfoTarget), String.Format("{0}, {1} ({2}) ", cyklustext(cyklus), dajTrvanie(swImp.Elapsed, True), dajTrvanie(swtabulka.Elapsed, False)))
        swImp.Start()
        swtabulka.Start()

        If Not uowTarget Is Nothing Then uowTarget.CommitChanges()
        ZahodUow(uowSource)
        ZahodUow(uowTarget)
    End Sub

    ''' <summary>
    ''' Creates an empty target object with the source Oid, so that pass 2 and references can find
    ''' it by key. Application logic and logging are switched off for XPObjectObneDor instances, and
    ''' deleted source rows are marked deleted in the target right away.
    ''' </summary>
    Private Sub UrobNovyObjektFrom(ByVal Oid As Guid, ByVal uowTarget As UnitOfWorkSun, ByVal typTabulky As XPClassInfo, ByVal isDeleted As Boolean)


        Dim obj As XPObjectBase = Activator.CreateInstance(typTabulky.ClassType, New Object() {uowTarget})

        obj.Oid = Oid
        If TypeOf obj Is XPObjectObneDor Then
            DirectCast(obj, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            DirectCast(obj, XPObjectObneDor).WriteLog = False

        End If
        If isDeleted Then
            obj.Delete()
        End If


    End Sub

    ''' <summary>
    ''' Copies persistent property values from the source object to the target object by member
    ''' name. It skips Oid, members missing in the target, and members whose type differs between
    ''' the two classes.
    ''' </summary>
    Public Sub ImportPropertyFrom(ByVal TargetObjekt As XPBaseObject, ByVal ZdrojObjekt As XPBaseObject)
        If TargetObjekt Is Nothing Or ZdrojObjekt Is Nothing Then Return
        If TypeOf TargetObjekt Is XPObjectObneDor Then
            DirectCast(TargetObjekt, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            DirectCast(TargetObjekt, XPObjectObneDor).WriteLog = False
            DirectCast(TargetObjekt, XPObjectObneDor).NotSetLogVytvorenie = True
        End If
        ' The source type's class info is read from the target's dictionary, so both sides are
        ' matched against the same member set.
        Dim classInfoZdroj As XPClassInfo = TargetObjekt.Session.Dictionary.GetClassInfo(ZdrojObjekt.GetType)

        For Each ppr As XPMemberInfo In classInfoZdroj.PersistentProperties
            If ppr.Name = "Oid" Then Continue For

            Dim prTarget As XPMemberInfo = TargetObjekt.ClassInfo.FindMember(ppr.Name)
            If prTarget Is Nothing Then Continue For
            ' A reference to another persistent object needs translating only when the two objects
            ' live in different sessions; otherwise the value is copied as it is.
            If Not TargetObjekt.Session Is ZdrojObjekt.Session And ppr.MemberType.IsSubclassOf(GetType(XPBaseObject)) Then

                If ppr.Name.ToUpper = "CISLOFA" Then
                    Dim cislof As Integer = CInt(ZdrojObjekt.GetMemberValue(ppr.Name))
                    Dim d As Integer = 1
                End If

                Dim valueSource As XPBaseObject = ZdrojObjekt.GetMemberValue(ppr.Name)
                If valueSource Is Nothing Then Continue For
                ' The referenced object is found in the target session by the source reference's
                ' Oid, which pass 1 created. The lookup uses the runtime class of the referenced
                ' object, so a reference typed as a base class still finds the descendant.
                Dim valueTarget As XPBaseObject = DirectCast(TargetObjekt.Session, UnitOfWorkSun).GetObjectByKey(valueSource.ClassInfo.ClassType, valueSource.GetMemberValue("Oid"))
                If TypeOf valueTarget Is XPObjectObneDor Then
                    DirectCast(valueTarget, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                    DirectCast(valueTarget, XPObjectObneDor).WriteLog = False
                    DirectCast(valueTarget, XPObjectObneDor).NotSetLogVytvorenie = True
                End If
                If ppr.MemberType Is prTarget.MemberType Then
                    TargetObjekt.SetMemberValue(ppr.Name, valueTarget)
                End If


            Else
                If ppr.MemberType Is prTarget.MemberType Then
                    TargetObjekt.SetMemberValue(ppr.Name, ZdrojObjekt.GetMemberValue(ppr.Name))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Creates a new source and target pair only when the target is missing or no longer connected;
    ''' otherwise both ByRef variables keep their current units. New units get logging and
    ''' application logic switched off, and the target is flagged as running an export.
    ''' </summary>
    Private Sub VytvorUowST(ByRef uowSource As UnitOfWorkSun, ByRef uowTarget As UnitOfWorkSun)
        If IsNothing(uowTarget) Or (Not IsNothing(uowTarget) AndAlso Not uowTarget.IsConnected) Then
            uowSource = Activator.CreateInstance(UowTyp, New Object() {SourceAplikaciaData})


            uowSource.WriteLog = False
            uowSource.AplikacnaLogikaVypnuta = True
            uowTarget = VytvorUow(uowSource)
            uowTarget.WriteLog = False
            uowTarget.AplikacnaLogikaVypnuta = True
            uowTarget.PrebiehaExport = True
        End If
    End Sub
    ''' <summary>
    ''' Disposes a unit that is still connected. Setting the ByVal parameter to Nothing does not
    ''' clear the caller's variable.
    ''' </summary>
    Private Sub ZahodUow(uow As UnitOfWorkSun)
        If Not IsNothing(uow) AndAlso uow.IsConnected Then
            uow.Dispose()
            uow = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Number of tables in the list, fixed when the list is built.
    ''' </summary>
    Private tblcount As Integer
    ''' <summary>
    ''' Builds the table list on first use and returns its size.
    ''' </summary>
    Private Function DajPocetVietPreExport() As Integer
        If TableObjectList.Count = 0 Then VytvorZoznamTabuliek()

        Return TableObjectList.Count
    End Function

    ''' <summary>
    ''' Only sets the flag; work stops at the next check between tables or rows.
    ''' </summary>
    Public Sub Cancel()
        CancelNow = True
    End Sub
    ''' <summary>
    ''' Walks the base-type chain: it returns True when XPObjectBase is the direct base of the type
    ''' or of any ancestor. XPObjectBase itself and unrelated types return False once BaseType
    ''' reaches Nothing.
    ''' </summary>
    Private Function IsXPObject(ByVal c As Type) As Boolean
        If GetType(XPObjectBase) Is c.BaseType Then
            Return True
        Else
            If Not c.BaseType Is Nothing Then Return IsXPObject(c.BaseType)
            Return False
        End If
    End Function


    Public Event AktualizujProgress(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
    ''' <summary>
    ''' Relays progress from the conversion routines and passes CancelNow on through
    ''' PomocneFunkcie.ProgressCancelled. An infoValue of -1 starts a counter whose size is info3 as
    ''' an integer plus one. Any other value is one finished step, counted in pcislotab and reported
    ''' with record index -1 and the akedatKonerzia prefix.
    ''' </summary>
    Public Sub Informuj(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)

        If CancelNow Then PomocneFunkcie.ProgressCancelled = True
        If infoValue = -1 Then
            RaiseEvent IncializujPocitadlo(CInt(info3) + 1, "")
        Else

            pcislotab += 1

            swImp.Stop()
            RaiseEvent Pocitadlo(pcislotab, tblcount, -1, 0, String.Format("{0} {1}", akedatKonerzia, info1), String.Format("{0}", dajTrvanie(swImp.Elapsed, True)))
            swImp.Start()
        End If
    End Sub

    ''' <summary>
    ''' Excluded are MELVAVEL assemblies unless MELVAVEL is enabled, Fw.Win and DevExpress classes,
    ''' tVzdialenosti, and tAuditLog or tStlpec when their flags are off.
    ''' </summary>
    Private Function MozeExportovat(ByVal cls As XPClassInfo) As Boolean
        If Not SourceAplikaciaData.SpolocneAppData.Melvavel Then
            If cls.AssemblyName.ToLower.Contains(".melvavel") Then Return False
        End If
        ' Only this check compares case-sensitively; the other assembly checks lower-case the name
        ' first.
        If cls.AssemblyName.Contains("Fw.Win") Then Return False
        If cls.AssemblyName.ToLower.Contains("devexpress") Then Return False
        If cls.TableName = "tVzdialenosti" Then Return False
        If Not AuditLogExport And cls.TableName = "tAuditLog" Then Return False
        If Not TStlpecExport And cls.TableName = "tStlpec" Then Return False
        Return True

    End Function


    ''' <summary>
    ''' Opens the file, appends one line and closes it on every call, so each message is written out
    ''' when WriteLog returns and no handle stays open between calls.
    ''' </summary>
    Public Sub WriteLog(ByVal strComments As String)

        If IO.File.Exists(FilePath) Then
            fileStream = New IO.FileStream(FilePath, IO.FileMode.Append, IO.FileAccess.Write)
        Else
            fileStream = New IO.FileStream(FilePath, System.IO.FileMode.Create, IO.FileAccess.Write)
        End If

        streamWriter = New System.IO.StreamWriter(fileStream)
        streamWriter.WriteLine(strComments)
        streamWriter.Close()
        fileStream.Close()
    End Sub

End Class
