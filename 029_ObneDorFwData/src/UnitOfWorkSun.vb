Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Systemove
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers

Public Class UnitOfWorkSun
    Inherits UnitOfWork
    Public IdDataLayer As Integer
    Public AplikaciaData As AplikaciaData
    Public NerobCriteria As Boolean 'pri čítaní objektov pre daný subjekt a jeho adresy a osoby , zamedzuje spätnej iterácií
    Public Nemazat As Boolean
    Public oMemoryParametreRpt As MemoryParametreRpt
    Public TextNemozemMazat As String
    Public WriteLog As Boolean
    Public AplikacnaLogikaVypnuta As Boolean
    Public PrebiehaImport As Boolean
    Public PrebiehaExport As Boolean
    Public PocetLockingEx As Integer
    Public BolaLockingException As Boolean


    Public Property OdmietnutZlucenieKonfliktov As Boolean
    Private ChybaDeadlocku As Exception

    Public Event DeleteOznam(ByVal uow As UnitOfWorkSun, ByVal oznam As String)

    Public ZoznamValidacnychSprav As New List(Of String)
    Public IsDisposed As Boolean
    Public Counter As Integer
    Public LogFunkcia As String
    Public ZobrazovatValidaciuVGride As Boolean
    Public AsyncAuditLog As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    Public RezimAuditLogu As eRezimAuditLogu? = Nothing

    Private _auditZaznamy As List(Of AuditLogZaznam)

    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
    Public Event PredClearUpdateList(ByRef theObject As Object, ByRef ClearUpdateList As Boolean)
    Public ReadOnly Property DataLayerSun() As IDataLayerSun
        Get
            Return DataLayer
        End Get
    End Property

    ' Cache referencií pre každý DataLayer (podľa objektu XPDictionary danej databázovej vrstvy).
    ' Každý záznam v cache vo vnútri nesie PocetTriedDictionary - ReferencieNaTriedu ho pri lookupe
    ' overuje: ak sa medzitým pridala trieda do Dictionary, záznam sa prebuduje.
    Private Shared ReadOnly ReferencieCache As New Runtime.CompilerServices.ConditionalWeakTable(Of
        XPDictionary,
        Concurrent.ConcurrentDictionary(Of XPClassInfo, ReferencieTriedy))

    Private _sqlEngineType As eSQLEngineType = eSQLEngineType.Other

    ''' <summary>
    ''' Vráti druh SQL engine-u, na ktorom beží aktuálna aplikácia.
    ''' Pri prvom použití vlastnosti SQLEngineType sa druh zistí a výsledok sa uloží do objektu.
    ''' </summary>
    Public ReadOnly Property SQLEngineType As eSQLEngineType
        Get
            ' Other doubles as "not yet resolved". If the helper itself returns Other, the engine
            ' is queried again on every read.
            If _sqlEngineType = eSQLEngineType.Other Then
                _sqlEngineType = SqlDataHelper.GetSQLEngineType(AplikaciaData)
            End If
            Return _sqlEngineType
        End Get
    End Property


    ''' <summary>
    ''' Vráti, či je pre aplikáciu nastavený pesimistický zámok (uzamykanie záznamov pri načítaní z DB). V automatických testoch - nevolá aplikáciu
    ''' </summary>
    Public ReadOnly Property PesimistickeZamykanie As Boolean
        Get
            ' The value is cached only once AplikaciaData exists. Reads before that return False
            ' without caching, which lets a later read pick up the real setting.
            If Not PesimistickeZamykanieNastavene Then
                If AplikaciaData IsNot Nothing Then
                    PesimistickeZamykanieNastavene = True

                    _PesimistickeZamykanie = AplikaciaData.SpolocneAppData.ZamykanieZaznamov
                End If
            End If

            Return _PesimistickeZamykanie
        End Get
    End Property

    ''' <summary>
    ''' Obsahuje parametre obdobia pre UOW, používané pre načítanie záznamov v konštruktore XPObjectObneDor
    ''' </summary>
    Private _ParamObjekt As ParametreObdobiaPreUow
    Public Property ParamObjekt() As ParametreObdobiaPreUow
        Get
            Return _ParamObjekt
        End Get
        Set(ByVal value As ParametreObdobiaPreUow)
            _ParamObjekt = value
        End Set
    End Property

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyClass.New(GetDataLayer(lAplikaciaData.DefaultDataLayerSun), Nothing)
        Me.AplikaciaData = lAplikaciaData
        WriteLog = True
        AplikacnaLogikaVypnuta = False
        ' The delegated constructor already called SetLocking while AplikaciaData was still
        ' Nothing. At that point the pessimistic setting reads False and is not cached, so it has
        ' to be called again after AplikaciaData is assigned.
        SetLocking()
        InitInfoThread()
    End Sub

    Private Sub InitInfoThread()
        _creationThreadId = Threading.Thread.CurrentThread.ManagedThreadId
        _creationStackTrace = New StackTrace(True).ToString()
        Debug.WriteLine($"UOW {Me.GetHashCode()} vytvorený na vlákne {_creationThreadId}")
    End Sub

    Public Sub New(ByVal layer As IDataLayer)
        MyBase.New(layer, Nothing)

        IdDataLayer = 0
        NerobCriteria = False
        Nemazat = False
        TextNemozemMazat = String.Empty

        WriteLog = True
        AplikacnaLogikaVypnuta = False

        PrebiehaImport = False
        PrebiehaExport = False

        PocetLockingEx = 0
        BolaLockingException = False

        ZoznamValidacnychSprav = New List(Of String)
        IsDisposed = False
        Counter = 0
        LogFunkcia = ""
        ZobrazovatValidaciuVGride = False

        WriteLog = True
        AplikacnaLogikaVypnuta = False

        SetLocking()

        InitInfoThread()

        LogujDbPripojenie("UnitOfWokSun", Me.GetHashCode, True)
    End Sub

    Public Sub New(ByVal layer As IDataLayerSun, ByVal ParamArray disposeOnDisconnect() As IDisposable)
        MyBase.New(GetDataLayer(layer), disposeOnDisconnect)

        IdDataLayer = 0
        NerobCriteria = False
        Nemazat = False
        TextNemozemMazat = String.Empty

        WriteLog = True
        AplikacnaLogikaVypnuta = False

        PrebiehaImport = False
        PrebiehaExport = False

        PocetLockingEx = 0
        BolaLockingException = False

        ZoznamValidacnychSprav = New List(Of String)
        IsDisposed = False
        Counter = 0
        LogFunkcia = ""
        ZobrazovatValidaciuVGride = False

        WriteLog = True
        AplikacnaLogikaVypnuta = False

        SetLocking()

        InitInfoThread()

        LogujDbPripojenie("UnitOfWokSun", Me.GetHashCode, True)
    End Sub

    Public Sub New(ByVal layer As IObjectLayer, ByVal disposeOnDisconnect() As IDisposable)
        MyBase.New(layer, disposeOnDisconnect)

        IdDataLayer = 0
        NerobCriteria = False
        Nemazat = False
        TextNemozemMazat = String.Empty

        WriteLog = True
        AplikacnaLogikaVypnuta = False

        PrebiehaImport = False
        PrebiehaExport = False

        PocetLockingEx = 0
        BolaLockingException = False

        ZoznamValidacnychSprav = New List(Of String)
        IsDisposed = False
        Counter = 0
        LogFunkcia = ""
        ZobrazovatValidaciuVGride = False

        ' This overload never calls SetLocking, so LockingOption and TrackPropertiesModifications
        ' keep their base values.
        InitInfoThread()

        LogujDbPripojenie("UnitOfWokSun", Me.GetHashCode, True)
    End Sub

#Region "Debug region - do releasu vypnut"
    'Instancia UowSun musi bezat v rovnakom vlakne, v akom bola vytvorena. Monitorujeme zmeny threadov v debug rezime
    Private _creationThreadId As Integer = 0

    ' Pomocna premenna na zobrazenie stack trace, kde bola instancia vytvorena
    Private _creationStackTrace As String
    Public Function CheckThreadSafety() As Boolean
        Return True
    End Function
    Public Sub ResetLockingException()
        PocetLockingEx = 0
        BolaLockingException = False

    End Sub


#End Region


    Private _PesimistickeZamykanie As Boolean = False
    Private PesimistickeZamykanieNastavene As Boolean = False
    Private Sub SetLocking()
        If PesimistickeZamykanie Then
            Me.LockingOption = DevExpress.Xpo.LockingOption.None
        Else
            Me.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Me.OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.MergeCollisionReload
        End If

        ' GetPropertiesListForUpdateInsert relies on GetModified and GetOldValue, which depend on
        ' this tracking.
        Me.TrackPropertiesModifications = True
    End Sub
    Public Overloads Sub Dispose()
        LogujDbPripojenie("UnitOfWokSun", Me.GetHashCode, False)
        ' AplikaciaData is released before the base dispose. IsDisposed becomes True only if the
        ' base dispose returns normally.
        Me.AplikaciaData = Nothing
        MyBase.Dispose()
        IsDisposed = True
    End Sub
    Public Overloads Property Connection As System.Data.IDbConnection
        Get
            ' Only ThreadSafeDataLayerSun supplies its own connection. Any other layer falls back
            ' to the base connection.
            Dim lDataLayer As IDataLayerSun = TryCast(DataLayer, ThreadSafeDataLayerSun)
            If lDataLayer IsNot Nothing Then
                Return lDataLayer.ConnectionSun
            End If
            Return MyBase.Connection
        End Get
        Set(ByVal lConnection As System.Data.IDbConnection)
            MyBase.Connection = lConnection
        End Set
    End Property

    ''' <summary>
    ''' Pri odstraňovaní - nastavuje objekt v stav isdeleting = true
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnObjectDeleting(ByVal e As DevExpress.Xpo.ObjectManipulationEventArgs)
        ' IsDeleting stays True only between the deleting and deleted events.
        If TypeOf e.Object Is XPObjectObneDor Then
            CType(e.Object, XPObjectObneDor).IsDeleting = True
        End If

        MyBase.OnObjectDeleting(e)
    End Sub

    Protected Overrides Sub OnObjectSaving(e As ObjectManipulationEventArgs)
        ' Every object save is blocked once a deadlock has been recorded, not just the commit.
        OverStavPoDeadlocku()
        MyBase.OnObjectSaving(e)
    End Sub

    ''' <summary>
    ''' Priznak, ze sa objekt zmazal, aby sa neprepocitali sumazne Property a nespustali sa AplikacnaLogika
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnObjectDeleted(ByVal e As DevExpress.Xpo.ObjectManipulationEventArgs)
        If TypeOf e.Object Is XPObjectObneDor Then
            CType(e.Object, XPObjectObneDor).IsDeleting = False
        End If
        MyBase.OnObjectDeleted(e)
    End Sub


    ''' <summary>
    ''' Pri update vráti len tie vlastnosti, ktorých hodnota sa skutočne zmenila
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetPropertiesListForUpdateInsert(ByVal theObject As Object, ByVal isUpdate As Boolean, ByVal addDelayedReference As Boolean) As MemberInfoCollection
        Dim kolProp As MemberInfoCollection = MyBase.GetPropertiesListForUpdateInsert(theObject, isUpdate, addDelayedReference)

        Dim lXPObjectObneDor As XPObjectObneDor = TryCast(theObject, XPObjectObneDor)
        If lXPObjectObneDor Is Nothing Then
            Return kolProp
        End If

        Dim result As New MemberInfoCollection(CType(theObject, XPObjectObneDor).ClassInfo)

        If result.Count > 0 Then
            result.Clear()
        End If

        If isUpdate Then
            ' A member is written only when its value really differs from the old value. For
            ' example, setting 5 over 5 marks it modified but leaves it out. Oid is examined even
            ' when it is not flagged modified, but passes only if its value changed.
            For i As Integer = kolProp.Count - 1 To 0 Step -1
                Dim oMemberInfo As XPMemberInfo = kolProp.Item(i)

                If oMemberInfo.Name = "Oid" OrElse oMemberInfo.GetModified(theObject) Then
                    Dim oldValue As Object = oMemberInfo.GetOldValue(theObject)
                    Dim currentValue As Object = oMemberInfo.GetValue(theObject)
                    If currentValue IsNot Nothing AndAlso oldValue Is Nothing Then
                        'nastala zmena z null na hodnotu
                        result.Add(oMemberInfo)
                    End If
                    If currentValue Is Nothing AndAlso oldValue IsNot Nothing Then
                        'nastala zmena z hodnoty na null
                        result.Add(oMemberInfo)
                    End If
                    ' Equals on the boxed values decides. Reference types without an Equals
                    ' override compare by identity.
                    If currentValue IsNot Nothing AndAlso oldValue IsNot Nothing AndAlso Not currentValue.Equals(oldValue) Then
                        'prvotna hodnota bola rozna od current value
                        result.Add(oMemberInfo)
                    End If
                End If
            Next

            ' When the only difference is the locking field, handlers of PredClearUpdateList can
            ' empty the list so no UPDATE is issued.
            If result.Count = 1 AndAlso result.Item(0).Name = "OptimisticLockField" Then
                Dim ClearUpdateList As Boolean
                ClearUpdateList = False
                RaiseEvent PredClearUpdateList(theObject, ClearUpdateList)

                If ClearUpdateList Then
                    result.Clear()
                End If
            End If

            Return result
        Else
            Return kolProp
        End If

    End Function

    ''' <summary>
    ''' Pre prihlaseneho Uzivatela aktualizuje Paremty
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub ClearParamEcoSun()
    End Sub

    ''' <summary>
    ''' Dopĺňa prístupové práva užívateľovi
    ''' </summary>
    ''' <param name="TypDat"></param>
    ''' <param name="SecurityCriteria"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function DajCriteriaPreTyp(ByVal TypDat As System.Type, ByVal SecurityCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal lVidietLenVlastne As eOpravnenieAgendaUzivatel) As DevExpress.Data.Filtering.CriteriaOperator
        Return SecurityCriteria
    End Function

    Public Overridable Function DajCriteriaUlohyUcastnici(ByVal TypDat As System.Type, ByVal luzivatel As tUzivatel) As CriteriaOperator
        Return Nothing
    End Function

    ''' <summary>
    ''' Prep. ci ma priadum vsetky povolene,odmietnute alebo ciastocne povolene prava
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function DajOpravnenieAgendaN(ByVal ObjDat As XPObjectObneDor, ByVal TypDat As System.Type) As eOpravnenieAgendaUzivatelPZ
        Return eOpravnenieAgendaUzivatelPZ.Povolené
    End Function

    Public Overridable Function JeToTypPripadu(colDat As IXpoCollectionSun) As String
        Return String.Empty
    End Function


    Public Overridable Function DajOpravnenieAgenda(ByVal ObjDat As XPObjectObneDor, ByVal TypDat As System.Type, ByVal coChces As eOpravnenieAgendaCo, ByRef lCriteria As CriteriaOperator, Optional ByVal xc As IXpoCollectionSun = Nothing) As eOpravnenieAgendaUzivatel
        If coChces = eOpravnenieAgendaCo.Čítanie Then
            Return eOpravnenieAgendaUzivatel.Nič
        Else
            Return eOpravnenieAgendaUzivatel.Všetky
        End If
    End Function


    Friend Shared Function GetDataLayer(ByVal layer As IDataLayerSun) As IDataLayerSun
        ' Constructors fail immediately on a missing layer instead of failing at the first query.
        If layer Is Nothing Then
            Throw New Exception("DataLayer musí byť nastavený")
        End If
        Return layer
    End Function

    Public Function GetObjectByOid(ByVal Objekt As XPObjectObneDor) As XPObjectObneDor
        If Objekt Is Nothing Then
            Return Nothing
        Else
            Return CType(Me.GetObjectByKey(Objekt.GetType, Objekt.Oid), XPObjectObneDor)
        End If
    End Function

    Public Function GetObjectByOid(Of T)(ByVal Objekt As XPObjectObneDor) As T
        If Objekt Is Nothing Then
            Return Nothing
        Else
            Return CType(Me.GetObjectByKey(Objekt.GetType, Objekt?.Oid), T)
        End If
    End Function


    ''' <summary>   Nájde objekt v collection.(rýchlejší Find)    </summary>
    Public Function FindObjectByOid(Of T)(ByVal pOid As Guid, Optional pAjVymazane As Boolean = False) As T
        ' pAjVymazane is passed as FindObject's selectDeleted argument, so soft-deleted objects
        ' can be returned.
        Return Me.FindObject(Of T)(CriteriaOperator.Parse("Oid = ?", pOid), pAjVymazane)
    End Function

    Public Function ValidacnaSprava() As String
        Dim result As New System.Text.StringBuilder

        For Each lSprava As String In ZoznamValidacnychSprav
            result.AppendLine(lSprava)
        Next

        Return result.ToString
    End Function

    ' m012: callers that name no kind (012 ImportVypisov, ImportVypisovJu; 002/003 alike) ask for the whole validation.
    Public Function Validacia(Optional ByVal UowValidacia As eUowValidacia = eUowValidacia.Všetko, Optional ByVal Tabulky() As Type = Nothing, Optional ByVal TestValidacie As Boolean = False) As Boolean
        Validacia = True

        ZoznamValidacnychSprav.Clear()

        If UowValidacia <> eUowValidacia.Delete Then
            'validacia iba pre new a modified objekty
            Validacia = ValidujObjekty(Me.GetObjectsToSave(), eDruhPravidla.Validačné, Tabulky, TestValidacie, "Kontrola nových a zmenených objektov")
        End If

        'validacia pre delete objekty
        Validacia = Validacia And ValidujObjekty(Me.GetObjectsToSave(), eDruhPravidla.Delete, Tabulky, TestValidacie, "Kontrola vymazaných objektov 1")
        Validacia = Validacia And ValidujObjekty(Me.GetObjectsToDelete(), eDruhPravidla.Delete, Tabulky, TestValidacie, "Kontrola vymazaných objektov 2")
    End Function

    Public Function ValidujObjekty(ByVal Objekty As System.Collections.ICollection, ByVal DruhPravidla As eDruhPravidla, ByVal Tabulky() As Type, ByVal TestValidacie As Boolean, ByVal PriebehText As String) As Boolean
        RaisePriebeh("Validácia objektov", PriebehText, "1", -1, False, False)
        ValidujObjekty = True

        Dim PocetObjektov As Integer = Objekty.Count
        Dim PocetSpracovanych As Integer = 0

        RaisePriebeh(PriebehText, String.Empty, PocetObjektov, -10, True, False)
        For Each oObjekt As XPObjectBase In Objekty
            PocetSpracovanych += 1
            RaisePriebeh($"{PocetSpracovanych}/{PocetObjektov}", String.Empty, String.Empty, PocetSpracovanych, True, False)

            If Not Tabulky Is Nothing Then
                ' Type matching is exact. Subclasses of a listed type are skipped.
                Dim tt As Type() = Array.FindAll(Tabulky, Function(typ As Type) typ Is oObjekt.GetType)
                If tt.Length = 0 Then Continue For
            End If
            If TypeOf oObjekt Is XPObjectObneDor Then
                Dim lXPObjectObneDor As XPObjectObneDor = CType(oObjekt, XPObjectObneDor)
                Dim TypZaznamu As String = Me.AplikaciaData.NazovTabulky(Me, lXPObjectObneDor.ClassInfo.ClassType, eTypSlova.Jednotné)
                If lXPObjectObneDor.NovyZaznam And lXPObjectObneDor.IsDeleted Then
                    Continue For   'nepovoleny stav
                End If

                If Not lXPObjectObneDor.MaZmeny And Not lXPObjectObneDor.IsDeleted Then
                    Continue For    'nepovoleny stav
                End If

                If Me.AplikaciaData.JeZamknutyRokPreAplikaciu(lXPObjectObneDor.ClassInfo) Then
                    ZoznamValidacnychSprav.Add(TypZaznamu & ": " & String.Format(My.Resources.Resources.Aplikácia_0_má_zamknutý_rok_1, Me.AplikaciaData.ROT.Aplikacia, Me.AplikaciaData.ROT.AppRok.Rok))
                    ' A locked year stops the whole pass at the first such object. The remaining
                    ' objects are not validated.
                    Return False
                End If

                If lXPObjectObneDor.AplikacnaLogikaVypnuta Then Continue For

                'ak v tejto validacii prehladavam aj mazane objekty, tak chem zistit, ci uz bola pre nich robena validacia typu Delete?
                If DruhPravidla = eDruhPravidla.Delete And Not lXPObjectObneDor.IsDeleted And Not lXPObjectObneDor.ValidovalDelete Then
                    Continue For
                ElseIf DruhPravidla = eDruhPravidla.Delete And lXPObjectObneDor.ValidovalDelete Then
                Else
                    If Not lXPObjectObneDor.Validator Is Nothing Then
                        lXPObjectObneDor.Validator.PrveverovanieValidacii = TestValidacie
                        'spusti defautnu validaciu
                        lXPObjectObneDor.Validator?.ValidujVsetky(lXPObjectObneDor, DruhPravidla)
                        lXPObjectObneDor.Validator.PrveverovanieValidacii = False
                    End If
                End If

                If DruhPravidla = eDruhPravidla.Delete Then
                    ' The flag is consumed by the Delete pass, so a later validation runs the
                    ' delete rules again.
                    lXPObjectObneDor.ValidovalDelete = False
                End If

                If lXPObjectObneDor.PoruseneKritickePravidla(DruhPravidla).Count > 0 Then
                    ValidujObjekty = False
                    For Each FDic As KeyValuePair(Of String, ValidacnePravidlo) In lXPObjectObneDor.PoruseneKritickePravidla(DruhPravidla)
                        ZoznamValidacnychSprav.Add(TypZaznamu & ": " & FDic.Value.Sprava)
                    Next
                End If
            End If

            ' Validators may add or remove objects from the collection. When the count changes,
            ' iteration stops and the whole pass restarts, validating every object again.
            If PocetObjektov <> Objekty.Count Then
                Exit For
            End If
        Next
        RaisePriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        If PocetObjektov <> Objekty.Count Then
            ValidujObjekty = ValidujObjekty(Objekty, DruhPravidla, Tabulky, TestValidacie, PriebehText)
        End If
    End Function

    Public Shadows Sub CommitChanges()

        ' Ak je už pred commitom v stave _zaseknutý_, neskúšame nekonečne; throw-neme to ďalej
        OverStavPoDeadlocku()

        Try
            MyBase.CommitChanges()
        Catch ex As Exception
            ' Deadlocks are turned into ExceptionValidaciaCommit, which wraps the original error.
            ' Any other failure is rethrown unchanged by the Throw below.
            OznacDeadlock(ex)
            OverStavPoDeadlocku()
            Throw
        End Try

        ' This is also checked after a successful return, so any deadlock recorded by the failure
        ' handlers during this call is still reported.
        OverStavPoDeadlocku()
    End Sub

    ''' <summary>
    ''' Ak predchádzajúci zápis zlyhal kvôli databázovému Lock conflictu (Deadlocku), vyhodí výnimku a ďalší zápis nepovolí
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub OverStavPoDeadlocku()
        ' Nothing in this class clears ChybaDeadlocku. After one deadlock, every later save, flush
        ' and commit on this instance throws, so the instance has to be discarded.
        If ChybaDeadlocku IsNot Nothing Then
            Throw New ExceptionValidaciaCommit("Zápis prerušil súbeh zmien v databáze (deadlock). Uloženie nebolo úspešne dokončené. Zavrite celé príslušné okno bez uloženia a otvorte ho znova. V tejto rozpracovanej relácii už nie je možné bezpečne zapisovať.", ChybaDeadlocku)

        End If
    End Sub
    ''' <summary>
    ''' Zaznamená výnimku, ak bola spôsobená Deadlockom
    ''' </summary>
    ''' <param name="chyba"></param>
    ''' <remarks></remarks>
    Private Sub OznacDeadlock(ByVal chyba As Exception)

        ' The first recorded deadlock is kept. Later failures do not overwrite it.
        If ChybaDeadlocku IsNot Nothing Then
            Exit Sub    ' Deadlock z predchádzajúcej operácie už bol označený
        End If

        Dim povodnaChyba = chyba
        Dim jeDeadlock As Boolean
        ' The whole InnerException chain is searched, because the provider exception is often
        ' wrapped by XPO. The outermost exception is stored so the full context is kept.
        Do While chyba IsNot Nothing
            ' Each provider is checked against the error number this code treats as a deadlock for
            ' that provider.
            If TypeOf chyba Is MySql.Data.MySqlClient.MySqlException Then
                jeDeadlock = CType(chyba, MySql.Data.MySqlClient.MySqlException).Number = 1213
            ElseIf TypeOf chyba Is System.Data.SqlClient.SqlException Then
                jeDeadlock = CType(chyba, System.Data.SqlClient.SqlException).Number = 1205
            ElseIf TypeOf chyba Is FirebirdSql.Data.FirebirdClient.FbException Then
                jeDeadlock = CType(chyba, FirebirdSql.Data.FirebirdClient.FbException).ErrorCode = 335544336
            End If
            If jeDeadlock Then
                ChybaDeadlocku = povodnaChyba
                Return
            End If
            chyba = chyba.InnerException
        Loop

    End Sub
    ''' <summary>
    ''' Pred zápisom overí, či predchádzajúci zápis neprerušil Deadlock
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UnitOfWorkSun_PredZapisom(ByVal sender As Object, ByVal e As DevExpress.Xpo.SessionManipulationEventArgs) Handles MyBase.BeforeFlushChanges, MyBase.BeforeCommitTransaction
        OverStavPoDeadlocku()
    End Sub
    Private Sub UnitOfWorkSun_ChybaZapisu(ByVal sender As Object, ByVal e As SessionOperationFailEventArgs) Handles MyBase.FailedFlushChanges, MyBase.FailedCommitTransaction
        OznacDeadlock(e.Exception)
    End Sub


    Public Sub CommitChangesV2()
        CommitChanges()
    End Sub
    Public Overrides Sub CommitTransaction()
        OverStavPoDeadlocku()

        CheckThreadSafety()

        ' Ak je pouzite pesimisticke zamykanie, tak by nemalo dochadzat k LockingException, preto sem nevstupujeme v kode pre optimisticke... (bloky nizej)
        If PesimistickeZamykanie Then
            MyBaseCommit()
            Return
        End If

        Dim lnastavilaSa As Boolean = False
        Try
            Try
                MyBaseCommit()
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                OznacDeadlock(ex)
                ' A LockingException whose inner chain holds a deadlock becomes a validation
                ' exception here, so no merge is attempted. Only plain optimistic-locking
                ' conflicts reach the merge below.
                OverStavPoDeadlocku()   ' Throwne validačnú výnimku s upozornením na deadlock

                ' When merging is refused, the original LockingException is rethrown unchanged.
                If OdmietnutZlucenieKonfliktov Then
                    ' Zlučovanie konfliktov je odmietnuté
                    Throw
                End If


                lnastavilaSa = True
                OverZlucenieKonfliktov()

                ' The counter is reset only after a successful commit, so it carries over failed
                ' calls. When five merges have already happened without a reset, this retry runs
                ' with locking switched off. The Finally block restores the locking mode.
                If PocetLockingEx = 5 Then
                    Me.LockingOption = DevExpress.Xpo.LockingOption.None
                End If
                Dim PomocnyTuple() As Tuple(Of Object, String) = LockingHelper.CollectLocks(Me)
                LockingHelper.MergeChanges(Me, PomocnyTuple)

                PocetLockingEx += 1

                ' Merged data is validated again before the second attempt. The violated rules are
                ' added to the exception text, so the caller sees why the merge could not be
                ' saved.
                If Not Validacia(eUowValidacia.Všetko) Then
                    Throw New Exception(GlobalDataError.VlastneErrory.CommitTransactionValidationProblem & "Údaje boli pred uložením zmenené iným používateľom alebo boli porušené validačné pravidlá" & vbNewLine & "Nie je možné zlúčenie kvôli porušeným validačným pravidlám:" & vbNewLine & ValidacnaSprava)
                End If
                ' There is only one retry per call. A second LockingException runs the conflict
                ' hook and is then rethrown.
                Try
                    MyBaseCommit()
                Catch ex2 As DevExpress.Xpo.DB.Exceptions.LockingException
                    OverZlucenieKonfliktov()
                    Throw
                End Try
            End Try
        Finally
            If lnastavilaSa Then
                SetLocking()
            End If
        End Try

        ' BolaLockingException stays True after a merged commit until ResetLockingException is
        ' called. This lets callers tell that the saved data includes another user's changes.
        If PocetLockingEx > 0 Then
            BolaLockingException = True
            PocetLockingEx = 0
        End If
    End Sub

    ''' <summary>
    ''' Len pre účely iterácie v CommitTransaction pre LockingException
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MyBaseCommit()
        MyBase.CommitTransaction()
    End Sub

    Protected Overridable Sub OverZlucenieKonfliktov()
    End Sub

    ''' <summary>
    ''' Čistí Zoznam validácií a Audit
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UnitOfWorkSun_AfterCommitTransaction(ByVal sender As Object, ByVal e As DevExpress.Xpo.SessionManipulationEventArgs) Handles MyBase.AfterCommitTransaction
        ' Audit entries reach the writer only after a successful commit. A rollback discards them.
        ZoznamValidacnychSprav.Clear()
        OdovzdajAuditZaznamy()
    End Sub

    ''' <summary>
    ''' Čistí Zoznam validácií a Audit
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UnitOfWorkSun_AfterRollbackTransaction(ByVal sender As Object, ByVal e As DevExpress.Xpo.SessionManipulationEventArgs) Handles MyBase.AfterRollbackTransaction
        ZoznamValidacnychSprav.Clear()
        _auditZaznamy = Nothing
    End Sub

    Friend Sub PridajAuditZaznam(zaznam As AuditLogZaznam)
        ' Nothing is ignored, and the list is created on the first entry.
        If zaznam Is Nothing Then Return
        If _auditZaznamy Is Nothing Then _auditZaznamy = New List(Of AuditLogZaznam)
        _auditZaznamy.Add(zaznam)
    End Sub

    Private Sub OdovzdajAuditZaznamy()
        If _auditZaznamy Is Nothing Then Return
        ' The list is detached before handing it off. Entries added meanwhile go to a new list and
        ' are never sent twice.
        Dim zaznamy As List(Of AuditLogZaznam) = _auditZaznamy
        _auditZaznamy = Nothing

        Dim service As AuditLogZapisovac = AplikaciaData?.AuditLogZapisovac
        ' Without a writer service, entries are written synchronously, even when AplikaciaData is
        ' Nothing.
        If service IsNot Nothing Then
            service.Pridaj(zaznamy)
        Else
            'fallback na synchronne zapisanie
            DataSpolFun.ZapisAuditZaznamySynchronne(AplikaciaData, zaznamy)
        End If

    End Sub
    ''' <summary>
    ''' Nájde referencie na objekt z ostatných tried.
    ''' Pre každý nájdený typ vráti aj koľko záznamov na objekt odkazuje a názvy vlastností, ktoré odkazujú na objekt.</summary>
    ''' <param name="target">Objekt, ktorého referencie vyhľadávame.</param>
    ''' <param name="behavior">Určuje, či sa počet referencií vyhodnocuje v rámci transakcie alebo mimo nej.</param>
    ''' <param name="selectDeleted">Nájdi aj vymazané záznamy, ktoré odkazujú na príslušný záznam.</param>
    ''' <returns>Vráti nájdené referencie, alebo null ak žiadne neboli nájdené.</returns>
    Public Function NajdiReferencie(ByVal target As Object, ByVal behavior As PersistentCriteriaEvaluationBehavior, ByVal selectDeleted As Boolean) As List(Of NajdenaReferencia)
        If target Is Nothing Then Throw New ArgumentNullException("target")
        Dim ci As XPClassInfo = GetClassInfo(target)
        ci.CheckAbstractReference()
        Me.TypesManager.EnsureIsTypedObjectValid()
        Dim ciMemberInfos As Dictionary(Of XPClassInfo, List(Of XPMemberInfo)) = ReferencieNaTriedu(ci).PodlaMappingTriedy

        Dim nalezeneReferencie As New List(Of NajdenaReferencia)

        For Each referrer As XPClassInfo In ciMemberInfos.Keys
            If Me.PouzitReferujucuTriedu(referrer) = False Then
                Continue For
            End If

            Dim members As String = String.Empty
            Dim filter As CriteriaOperator = Nothing
            For Each mi As XPMemberInfo In ciMemberInfos(referrer)
                ' CriteriaOperator.Or skips the initial Nothing, so one member gives a single
                ' condition. Several members give "A = ? Or B = ?".
                filter = CriteriaOperator.Or(filter, CriteriaOperator.Parse(String.Format("{0} = ?", mi.Name), target))
                members &= mi.Name & ";"
            Next
            ' This relies on every referrer list holding at least one member. For example,
            ' "Firma;Odberatel;" becomes "Firma;Odberatel", which Split restores below.
            members = members.Substring(0, members.Length - 1)

            Dim pocet As Integer
            Dim collection As XPCollectionSun = Nothing
            If behavior = PersistentCriteriaEvaluationBehavior.InTransaction Then
                ' InTransaction counts include uncommitted changes in this unit of work. Deleted
                ' referrers are examined only in this mode.
                pocet = Me.EvaluateInTransaction(referrer, CriteriaOperator.Parse("Count()"), filter)
                If selectDeleted Then
                    collection = New XPCollectionSun(Me, referrer, filter)
                    collection.SelectDeleted = True
                End If
            Else
                pocet = Me.Evaluate(referrer, CriteriaOperator.Parse("Count()"), filter)
            End If

            If pocet > 0 Then
                nalezeneReferencie.Add(New NajdenaReferencia With {.ClassInfo = referrer, .Polia = members, .Pocet = pocet})
            End If

            If collection IsNot Nothing Then
                'ak existuju mazane referencie, tak v nich referenciu vynulujem
                For Each lMazanyReferujuciObjekt As XPObjectObneDor In collection
                    If lMazanyReferujuciObjekt.IsDeleted Then
                        Dim pomV As String() = members.Split(";"c)
                        For Each v As String In pomV
                            ' Application logic is off only while the reference is cleared. It is
                            ' set to False afterwards regardless of its earlier value.
                            lMazanyReferujuciObjekt.AplikacnaLogikaVypnuta = True
                            lMazanyReferujuciObjekt.SetMemberValue(v, Nothing)
                            lMazanyReferujuciObjekt.AplikacnaLogikaVypnuta = False
                        Next
                    End If
                Next
            End If
        Next

        ' Returns Nothing, not an empty list, when no references are found.
        If nalezeneReferencie.Count = 0 Then Return Nothing
        Return nalezeneReferencie
    End Function

    ''' <summary>
    ''' Vráti zozbieranú štruktúru referencií pre danú triedu. Výsledok sa ukladá do cache pre Dictionary dátovej vrstvy
    ''' a prepočíta sa, ak sa v Dictionary zmenil počet tried.
    ''' </summary>
    Public Function ReferencieNaTriedu(ByVal ci As XPClassInfo) As ReferencieTriedy
        ' Entries are rebuilt when the class count differs. For example, an entry built with 120
        ' classes is rebuilt once the dictionary holds 125. Changes that keep the count the same
        ' are not detected.
        Dim poctTriedTeraz As Integer = Dictionary.Classes.Count
        ' The cache is keyed weakly by XPDictionary, so entries disappear with their data layer's
        ' dictionary. Concurrent callers may both build an entry, and the last write wins.
        Dim dict As Concurrent.ConcurrentDictionary(Of XPClassInfo, ReferencieTriedy) =
            ReferencieCache.GetOrCreateValue(Dictionary)

        Dim hotovo As ReferencieTriedy = Nothing
        If dict.TryGetValue(ci, hotovo) AndAlso hotovo.PocetTriedDictionary = poctTriedTeraz Then
            Return hotovo
        End If

        ' Cache miss alebo nahrávaná vrstva narástla o nové triedy - prepočítaj a uložíme
        hotovo = ReferencieTriedy.Vytvor(ci, Dictionary)
        dict(ci) = hotovo
        Return hotovo
    End Function
    'Pri prepojeni modulov sa automaticky pripajaju z obidvoch modulov vsetky triedy
    'ale pri vytvarani sablon chceme generovat len agendy z daneho projektu
    Public Function PouzitReferujucuTriedu(ByVal referrer As XPClassInfo) As Boolean
        ' The match is a case-insensitive substring. For example, an assembly named
        ' "Moduly.MELVAVEL.Data" is skipped unless Melvavel is enabled.
        If Not Me.AplikaciaData.SpolocneAppData.Melvavel AndAlso referrer.AssemblyName.ToLower().Contains(".melvavel") Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary > 
    ''' Vykoná hromadný update daného generického Xpo typu cez metódu SessionExtensions.Update v DevExpress XPO (od verzie 16.1.4)
    ''' https://documentation.devexpress.com/#XafandXpo/DevExpressXpoSessionExtensionsUpdatenew
    ''' </ summary > 
    ''' < param name="evaluator">Výraz hodnôt, ktoré sa majú vymeniť za staré. </param > 
    ''' < param name="criteria">CriteriaOperator, na ktorý sa limituje zoznam záznamov. </param > 
    ''' < param name="bezGCRecord">Ak je true, berú sa do úvahy aj ( vymazané) záznamy </param > 
    Public Sub BatchUpdate(Of T As IXPObject)(ByVal evaluator As System.Linq.Expressions.Expression(Of System.Func(Of T)), ByVal criteria As CriteriaOperator, Optional bezGCRecord As Boolean = False)
        Dim delFilter As CriteriaOperator
        ' By default only rows with no GCRecord are updated. The alternative filter is true for
        ' every row, so soft-deleted rows are included as well.
        If bezGCRecord = False Then
            delFilter = CriteriaOperator.Parse("isnull(GCRecord)")
        Else
            delFilter = CriteriaOperator.Parse("not isnull(Oid)")
        End If
        SessionExtensions.Update(Of T)(Me, evaluator, CriteriaOperator.And(delFilter, criteria))
    End Sub

    Public Sub RaisePriebeh(ByVal linfo1 As String, ByVal linfo2 As String, ByVal linfo3 As String, ByVal linfoValue As Integer, ByVal lCancel As Boolean, ByVal lProgress2 As Boolean)
        RaiseEvent Priebeh(linfo1, linfo2, linfo3, linfoValue, lCancel, lProgress2)
    End Sub

    Public Function Pristup(ByVal IdOpravnenia As String) As ePristup
        Return AplikaciaData.AktualnyUzivatel.Pristup(IdOpravnenia)
    End Function

    ''' <summary>
    ''' Vracia objekt v UOW z DB o rovnakom Oid
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="objekt"></param>
    ''' <returns>Nájdený objekt z aktuálneho UnitOfWork</returns>
    Public Function DajObjektVTomtoUow(Of T As XPObjectObneDor)(ByVal objekt As T) As T
        Dim res As XPObjectObneDor = Me.GetObjectByOid(objekt)
        If res Is Nothing Then
            Return Nothing
        Else
            Return CType(res, T)
        End If
    End Function
End Class
