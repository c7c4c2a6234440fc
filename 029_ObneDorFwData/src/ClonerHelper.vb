Imports System.IO
Imports System.Reflection
Imports System.ComponentModel

Imports System.Data.SqlClient

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.XtraEditors

''' <summary>
''' Copies persistent XPO objects from SrcSession into DstSession, including what they reference.
''' Each public entry point builds its own helper, so Mapping lives for one call only. The log path,
''' the counters, CancelNow and the events are Shared, so they are common to all helpers.
''' </summary>
Public NotInheritable Class ClonerHelper

#Region "Clon Object"

    Public Event ClonerHelper()

    ''' <summary>
    ''' Maps each source object to its destination copy. It is cleared after a flush once it holds
    ''' more than 10000 entries. After that, lookups fall back to OidList and GetObjectByKey.
    ''' </summary>
    Private Mapping As IDictionary = New ObjectDictionary(Of Object)()
    Private SrcSession As Session
    Private DstSession As Session

    Private Shared filePath As String
    Private Shared fileStream As FileStream
    Private Shared streamWriter As StreamWriter
    ''' <summary>
    ''' Shared, so it keeps counting across helpers. Every 60th newly created object raises
    ''' CollectionItemCloned.
    ''' </summary>
    Private Shared ReportAmount As Integer = 0

    Private PrilohaCount As Integer = 0

    ''' <summary>
    ''' Every constructor overwrites this with the flag it is given. Starting a new helper therefore
    ''' resets cancellation for all helpers.
    ''' </summary>
    Public Shared CancelNow As Boolean


    Private ProcessedTable As String = String.Empty
    Private AplikovatNeklonovat As Boolean

    ''' <summary>
    ''' Only CloneRocna uses this overload, passing True, so the NeklonovatRocna attribute is
    ''' honored only on that path.
    ''' </summary>
    Private Sub New(ByVal src As Session, ByVal dst As Session, ByVal logfile As String, ByVal lCancelNow As Boolean, ByVal lAplikovatNeklonovat As Boolean)
        Me.New(src, dst, logfile, lCancelNow)
        Me.AplikovatNeklonovat = lAplikovatNeklonovat
    End Sub

    Private Sub New(ByVal src As Session, ByVal dst As Session, ByVal logfile As String, ByVal lCancelNow As Boolean)
        If Not ReferenceEquals(src.Dictionary, dst.Dictionary) Then
        End If
        Me.SrcSession = src
        Me.DstSession = dst
        ' Shared, so the latest helper decides where every later WriteLog call goes.
        filePath = logfile
        CancelNow = lCancelNow
    End Sub

    ''' <summary>
    ''' Returns the existing copy if there is one. If the Oid is already in OidList, it returns the
    ''' object found by key in DstSession. Otherwise it creates a new object and copies every
    ''' persistent member, following references recursively. Oid is late bound, so SourceObject must
    ''' expose an Oid member.
    ''' </summary>
    Private Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal SourceObject As Object) As Object
        If CancelNow Or lCanc Then
            Return Nothing
        End If

        ' Relies on the lookup returning Nothing for a source object that has not been mapped yet.
        Dim target As Object = Mapping(SourceObject)
        If target IsNot Nothing Then
            Return target
        End If

        ' OidList is owned by the caller and survives Mapping.Clear and separate calls. Objects
        ' cloned in an earlier batch are reloaded from DstSession instead of being created twice.
        If OidList.Contains(CType(SourceObject, Object).Oid.ToString) Then
            target = DstSession.GetObjectByKey(SourceObject.GetType, DirectCast(SourceObject, Object).Oid)
            Return target
        Else
            ' CleanDefaultSession, lebo vytvára problémy v prepájaní objektov
            If Mapping.Count > 10000 Then

                ' Flushing first lets GetObjectByKey find the already-copied objects after Mapping
                ' is emptied. If the flush fails, Mapping is kept and the last Oid in OidList is
                ' logged, which is not necessarily the failing object.
                Try
                    DstSession.FlushChanges()
                    Mapping.Clear()
                Catch ex As Exception
                    Dim tm As String = String.Empty

                    If OidList.Count > 0 Then
                        tm = OidList(OidList.Count - 1).ToString
                    End If
                    WriteLog(String.Format("{0} - chyba: GUID {1} Popis: {2}", Now, tm, ex.Message), filePath)
                End Try

            End If
            Dim classInfo As XPClassInfo = SrcSession.GetClassInfo(SourceObject)
            target = classInfo.CreateNewObject(DstSession)
            ' These are set before any member is assigned, so the SetValue calls below run with
            ' logging off and with AplikacnaLogikaVypnuta on.
            If TypeOf target Is XPObjectObneDor Then
                CType(target, XPObjectObneDor).WriteLog = False
                CType(target, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            End If

            ' The object is registered in Mapping and OidList before its members are copied. A
            ' reference cycle back to this object then resolves to this target instead of
            ' recursing without end.
            Mapping.Add(SourceObject, target)

            ' Counted by type name. The collection overload of Clone flushes and ends the batch
            ' once this exceeds 300.
            If target.GetType.Name = "tPriloha" Then
                PrilohaCount += 1
            End If

            OidList.Add(CType(SourceObject, Object).Oid.ToString)

            ' For example, the 60th new object raises CollectionItemCloned with "60|0" when
            ' OidList held 60 Oids.
            ReportAmount += 1
            If ReportAmount > 59 Then
                ReportAmount = 0
                RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "0")
            End If


            ' Cancelling at this point leaves the target registered but with no members copied,
            ' and returns Nothing.
            If CancelNow Or lCanc Then
                Return Nothing
            End If

            ' Reports the previous type's name when the type changes. On the first object,
            ' ProcessedTable may still be String.Empty.
            If Not String.Equals(ProcessedTable, SourceObject.GetType.Name) Then
                RaiseEvent SubTableCloned(ProcessedTable)
                ProcessedTable = SourceObject.GetType.Name
            End If

            ' Public CLR properties of the source type. They are used only to decide whether the
            ' mapping-field fallback applies.
            Dim properties As IEnumerable(Of PropertyInfo) = SourceObject.GetType.GetProperties.AsEnumerable

            ' staré DevX verzie mali COfferBuilder1.Data.Classes.SystemDataStorageHelper.SystemTypes - nová uz nemá v przeni DATA nová je v prerni BASE
            Dim systemyType() As Type = {GetType(DevExpress.Xpo.Metadata.Helpers.OptimisticLockField),
                                         GetType(DevExpress.Xpo.Metadata.Helpers.ObjectTypeField),
                                         GetType(DevExpress.Xpo.Metadata.Helpers.GCRecordField)}

            Dim mi As XPMemberInfo
            For Each mi In classInfo.PersistentProperties
                If CancelNow Or lCanc Then
                    Exit For
                End If

                'Získanie value
                Dim value As Object = mi.GetValue(SourceObject)

                ' Dynamic Column - samohodnota pre každý Data Object

                ' ak sa nenachdza vhodny stlpec, budu vsetky datove objekty pouzivat identicku hodnotu dynamickeho stlpca
                ' 2022.08.18 - oprava problému - klonoval vždy prvú hodnotu zo zoznamu všetkých vychodnych objektov pre prvý nájdený DataObject

                If value Is Nothing Then
                    value = DajHodnotuDynamickehoStlpca(value, SourceObject, mi, systemyType, properties)
                End If



                If value IsNot Nothing Then
                    If mi.ReferenceType IsNot Nothing Then
                        Try
                            Dim tmp As Object
                            ' A reference already in OidList is resolved through Mapping first,
                            ' then by key in DstSession. Any other reference is cloned
                            ' recursively.
                            If OidList.Contains(value.Oid.ToString) Then
                                'ak som ho už preklonoval tak ho preberám z Mapping-u
                                tmp = Mapping(value)
                                If tmp Is Nothing Then
                                    value = DstSession.GetObjectByKey(value.GetType, DirectCast(value, Object).Oid)
                                Else
                                    value = tmp
                                End If
                            Else
                                ' klonuje rekurzivne
                                value = Clone(lCanc, OidList, value)
                            End If
                            If value IsNot Nothing Then
                                ' Keeps ProcessedTable on the last type touched, so SubTableCloned
                                ' fires again when objects of the outer type resume.
                                ProcessedTable = value.GetType.Name
                            End If
                        Catch ex As Exception
                        End Try
                    Else

                        Try
                            ' ICloneable values such as arrays get their own instance, so the
                            ' target does not share them with the source.
                            If GetType(ICloneable).IsAssignableFrom(value.GetType) Then
                                Dim toClone As ICloneable = TryCast(value, ICloneable)
                                If toClone IsNot Nothing Then
                                    value = toClone.Clone
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' nastavenie Value
                mi.SetValue(target, value)
                value = Nothing
            Next

            Return target
        End If

    End Function

    ''' <summary>
    ''' Returns a value only if all of these hold: the member has a MappingField, its member-info
    ''' type is not one of the system field types, the source is an XPBaseObject, and no public
    ''' property carries that mapping name. The value is then read from the class member with that
    ''' name. In every other case it returns Nothing.
    ''' </summary>
    Private Function DajHodnotuDynamickehoStlpca(value As Object, SourceObject As Object, mi As XPMemberInfo, systemoveType() As Type, objectsDefaultProperties As IEnumerable(Of PropertyInfo)) As Object

        Dim cr_MapovacieMeno As String = mi.MappingField
        Dim vysledok As Object = Nothing

        If value Is Nothing AndAlso Not String.IsNullOrEmpty(cr_MapovacieMeno) AndAlso Not systemoveType.Contains(mi.GetType) AndAlso TypeOf (SourceObject) Is XPBaseObject Then

            ' Ak nemá objekt property s menom dynamického stĺpca, vráti hodnotu člena s týmto menom
            Dim ma_DynStlpecVPropertach As Boolean = (objectsDefaultProperties.Where(Function(pi) pi.Name = cr_MapovacieMeno)).Any
            Dim source As XPBaseObject = CType(SourceObject, XPBaseObject)

            ' AK Class Info hodnotveobjekte nema stlpec rovnakého mena ako setovacieho zapise rovnaku hodnotu bez pretypovania
            Dim cr As XPMemberInfo
            If Not ma_DynStlpecVPropertach Then

                cr = source.ClassInfo.FindMember(cr_MapovacieMeno)
                If Not cr Is Nothing Then vysledok = source.GetMemberValue(cr_MapovacieMeno)

            End If

        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' The variant used by CloneRocna. It reuses a destination record with the same Oid, even a
    ''' deleted one, which it restores. It skips NeklonovatRocna members and reconciles aggregated
    ''' collections against the source.
    ''' </summary>
    Private Function CloneR(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal SourceObject As Object) As Object
        If CancelNow Or lCanc Then
            Return Nothing
        End If

        Dim target As Object = Mapping(SourceObject)
        If target IsNot Nothing Then
            Return target
        End If

        If OidList.Contains(CType(SourceObject, Object).Oid.ToString) Then
            target = DirectCast(DstSession.GetObjectByKey(SourceObject.GetType, DirectCast(SourceObject, Object).Oid), XPObjectObneDor)
            Return target
        Else
            ' CleanDefaultSession, lebo vytvára problémy v prepájaní objektov
            If Mapping.Count > 10000 Then

                Try
                    DstSession.FlushChanges()
                    Mapping.Clear()
                Catch ex As Exception
                    Dim tm As String = String.Empty

                    If OidList.Count > 0 Then
                        tm = OidList(OidList.Count - 1).ToString
                    End If
                    WriteLog(String.Format("{0} - chyba: GUID {1} Popis: {2}", Now, tm, ex.Message), filePath)
                End Try

            End If

            ' optimalizacia - klonujem s referenciou na class info zo slovníka cieľovej session, tým odpadne konverzia typu pri samotnom klone

            Dim classInfo As XPClassInfo = DstSession.Dictionary.GetClassInfo(SourceObject.GetType)

            Dim OznacovanieZaznamovNaRecyklaciu As Boolean = False
            If TypeOf SourceObject Is XPObjectObneDor Then

                ' The final True also selects deleted records, so a record deleted in the target
                ' is found and can be restored rather than duplicated.
                target = DstSession.FindObject(SourceObject.GetType, CriteriaOperator.Parse("Oid=?", CType(SourceObject, Object).Oid), True)

                If target IsNot Nothing Then

                    Dim nacitane_vo_vychodnej_session_klonovaneho_objektu_nasiel_na_cielovej_session_odstraneny_rekord_objektu As Boolean = (DirectCast(target, XPObjectObneDor)).IsDeleted

                    If nacitane_vo_vychodnej_session_klonovaneho_objektu_nasiel_na_cielovej_session_odstraneny_rekord_objektu Then

                        ' ak som na cielovej session našiel vymazaný záznam, obnovím ho
                        target.SetMemberValue("GCRecord", Nothing)
                        ' Members skipped below are then cleared on the restored record, so old
                        ' values from the deleted row do not survive.
                        OznacovanieZaznamovNaRecyklaciu = True
                    End If
                End If

            End If

            ' ak som primarne nacitaný target nevytvor novy
            If target Is Nothing Then
                target = classInfo.CreateNewObject(DstSession)
            End If

            If TypeOf target Is XPObjectObneDor Then
                ' False marks this target as kept. The collection reconciliation in the parent
                ' relies on this.
                DirectCast(target, XPObjectObneDor).NaRecyklaciu = False
                DirectCast(target, XPObjectObneDor).WriteLog = False
                DirectCast(target, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            End If
            ' Ak objekt nie je uložený do zoznamu Mapping v Cache tak ho uložím
            Mapping.Add(SourceObject, target)

            If target.GetType.Name = "tPriloha" Then
                PrilohaCount += 1
            End If

            OidList.Add(CType(SourceObject, Object).Oid.ToString)

            ReportAmount += 1

            If ReportAmount > 59 Then
                ReportAmount = 0
                RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "0")
            End If

            If CancelNow Or lCanc Then
                Return Nothing
            End If

            If Not String.Equals(ProcessedTable, SourceObject.GetType.Name) Then
                RaiseEvent SubTableCloned(ProcessedTable)
                ProcessedTable = SourceObject.GetType.Name
            End If

            Dim properties As IEnumerable(Of PropertyInfo) = SourceObject.GetType.GetProperties.AsEnumerable

            ' staré DevX verzie mali COfferBuilder1.Data.Classes.SystemDataStorageHelper.SystemTypes - nová uz nemá v przeni DATA nová je v prerni BASE
            Dim systemyType() As Type = {GetType(DevExpress.Xpo.Metadata.Helpers.OptimisticLockField),
                                         GetType(DevExpress.Xpo.Metadata.Helpers.ObjectTypeField),
                                         GetType(DevExpress.Xpo.Metadata.Helpers.GCRecordField)}

            Dim mi As XPMemberInfo
            For Each mi In classInfo.PersistentProperties

                If CancelNow Or lCanc Then
                    Exit For
                End If

                ' ak má property atribút NeklonovatRocna, preskakujem ju
                If AplikovatNeklonovat Then
                    ' On a newly created object the member keeps its default. On a live record
                    ' that was found, it keeps its existing value. Only a restored record gets
                    ' Nothing.
                    If (CType(mi, XPTypeInfo)).HasAttribute(GetType(NeklonovatRocnaAttribute)) Then
                        If OznacovanieZaznamovNaRecyklaciu = True Then
                            mi.SetValue(target, Nothing)
                        End If
                        Continue For
                    End If
                End If


                'Získanie value
                Dim value As Object
                value = mi.GetValue(SourceObject)

                ' Dynamic Column - samohodnota pre každý Data Object

                ' ak sa nenachdza vhodny stlpec, budu vsetky datove objekty pouzivat identicku hodnotu dynamickeho stlpca
                ' 2022.08.18 - oprava problému - klonoval vždy prvú hodnotu zo zoznamu všetkých vychodnych objektov pre prvý nájdený DataObject

                If value Is Nothing Then
                    value = DajHodnotuDynamickehoStlpca(value, SourceObject, mi, systemyType, properties)
                End If


                If value IsNot Nothing Then
                    If mi.ReferenceType IsNot Nothing Then
                        ' objekt je prepojený na iný objekt

                        Try

                            Dim tmp As Object

                            ' DstSession must be a UnitOfWorkSun. Only reference types for which
                            ' JeRocna is true may be cloned.
                            If CType(DstSession, UnitOfWorkSun).AplikaciaData.SpolocneAppData.JeRocna(mi.ReferenceType) Then
                                ' rocne klonujeme iba z presne definovaného zoznamu
                                If OidList.Contains(value.Oid.ToString) Then
                                    'ak som ho už preklonoval tak ho preberám z Mapping-u
                                    tmp = Mapping(value)
                                    If tmp Is Nothing Then
                                        value = DstSession.GetObjectByKey(value.GetType, DirectCast(value, Object).Oid)
                                    Else
                                        value = tmp
                                    End If
                                Else
                                    ' inak = ak som v zozname nenašiel Objekt tak = ak v DST neexistuje = klonujem
                                    Dim zdrojovyObjekt As Object = value
                                    ' Looks in DstSession first and clones only when no object
                                    ' with that Oid exists there.
                                    value = DstSession.GetObjectByKey(value.GetType, DirectCast(value, Object).Oid)

                                    ' klonuje rekurzivne iba VNORENY objekt

                                    If value Is Nothing Then
                                        value = CloneR(lCanc, OidList, zdrojovyObjekt)
                                    Else
                                        ' nájdený objekt doplním do mapovania, aby sa neklonoval opakovane
                                        Mapping.Add(value, value)
                                    End If
                                End If
                            Else

                                ' prelovava objekty automatic bez rozlisovania startovacej Database

                                tmp = Mapping(value)
                                If tmp Is Nothing Then
                                    value = DstSession.GetObjectByKey(value.GetType, DirectCast(value, Object).Oid)
                                    Mapping.Add(value, value)
                                Else
                                    value = tmp
                                End If

                            End If

                            If value IsNot Nothing Then
                                ProcessedTable = value.GetType.Name
                            End If

                        Catch ex As Exception
                        End Try

                    Else
                        ' hodnota property je bezný typ
                        Try
                            If GetType(ICloneable).IsAssignableFrom(value.GetType) Then
                                Dim toClone As ICloneable = TryCast(value, ICloneable)
                                If toClone IsNot Nothing Then
                                    value = toClone.Clone()
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' nastavenie Value do property target objektu
                mi.SetValue(target, value)

                ' vyčistenie referencie
                value = Nothing

            Next

            Dim prop As XPMemberInfo
            For Each prop In classInfo.CollectionProperties

                ' Order matters. Every existing item is marked first. Cloning each source item
                ' clears the mark on its counterpart, and whatever is still marked afterwards is
                ' deleted. For example, target A,B,C and source A,C,D leaves A,C,D, with B
                ' deleted.
                If DirectCast(prop, XPTypeInfo).HasAttribute(GetType(AggregatedAttribute)) And Not DirectCast(prop, XPTypeInfo).HasAttribute(GetType(NeklonovatRocnaAttribute)) Then
                    ' agregované kolekcie klonujem rekurzívne
                    Dim targetCollection As XPBaseCollection = prop.GetValue(target)
                    ' Items of an aggregated collection must be XPObjectObneDor.
                    For Each item As XPObjectObneDor In targetCollection
                        item.NaRecyklaciu = True
                    Next

                    ' nepreberáme len správne vytvorené dáta, preberieme všetko čo vygenerovali
                    Dim sourceCollection As XPBaseCollection = prop.GetValue(SourceObject)
                    For Each item As XPObjectObneDor In sourceCollection
                        targetCollection.BaseAdd(CloneR(lCanc, OidList, item))
                    Next
                    Dim naRecyklaciu As New List(Of XPObjectObneDor)


                    For Each pc As XPObjectObneDor In targetCollection
                        If pc.NaRecyklaciu Then
                            naRecyklaciu.Add(pc)

                        End If
                    Next

                    DstSession.Delete(naRecyklaciu)

                End If

            Next
            If TypeOf target Is XPObjectObneDor Then
                ' Runs only after all members and collections have been copied.
                DirectCast(target, XPObjectObneDor).OnCloneRocna(SourceObject)
            End If

            Return target
        End If
    End Function

    ''' <summary>Vytvorí kópie objektov zo zdrojovej session v cieľovej (clone) session
    ''' Rekurzívne naklonuje aj referencované objekty a agregované kolekcie
    ''' </summary>
    ''' <param name="lCanc">prerušenie procesu</param>
    ''' <param name="OidList">zoznam Oid už naklonovaných objektov</param>
    ''' <param name="sourceSession">The source session.  </param>
    ''' <param name="sourceObject">The source object.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    ''' <param name="logfile">File aj na zapis vnutorneho logu</param>
    Public Shared Function CloneRocna(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal sourceSession As Session, ByVal sourceObject As Object, ByVal destinationSession As Session, ByVal logfile As String) As Object
        ' Mapping is not shared between calls, so OidList is the only record of what earlier calls
        ' copied.
        Dim helper As New ClonerHelper(sourceSession, destinationSession, logfile, lCanc, True)
        CloneRocna = helper.CloneR(lCanc, OidList, sourceObject)
        helper = Nothing
    End Function

    ''' <summary>Vytvorí kópie objektov zo zdrojovej session v cieľovej (clone) session
    ''' Rekurzívne naklonuje aj referencované objekty
    ''' </summary>
    ''' <param name="lCanc"></param>
    ''' <param name="OidList"></param>
    ''' <param name="sourceSession">The source session.  </param>
    ''' <param name="sourceObject">The source object.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    ''' <param name="logfile">File aj na zapis vnutorneho logu</param>
    ''' <returns>Objekt destinationSession.</returns>
    Public Shared Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal sourceSession As Session, ByVal sourceObject As Object, ByVal destinationSession As Session, ByVal logfile As String) As Object
        Dim helper As New ClonerHelper(sourceSession, destinationSession, logfile, lCanc)
        Clone = helper.Clone(lCanc, OidList, sourceObject)
    End Function

    ''' <summary>Returns an object from destinationSession
    ''' </summary>
    ''' <param name="lCanc"></param>
    ''' <param name="OidList"></param>
    ''' <param name="sourceObject">The source object.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    Public Shared Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal sourceObject As IXPSimpleObject, ByVal destinationSession As Session, ByVal logfile As String) As Object
        Return Clone(lCanc, OidList, sourceObject.Session, sourceObject, destinationSession, logfile)
    End Function

    ''' <summary>Returns all objects of the collection from destinationSession
    ''' in the form of Dictionary&lt;object, object&gt;.
    ''' </summary>
    ''' <param name="lCanc"></param>
    ''' <param name="OidList"></param>
    ''' <param name="sourceSession">The source session.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    ''' <param name="prototypes">An array of collections for cloning.  </param>
    Public Shared Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal logfile As String, ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes() As System.Collections.ICollection) As IDictionary
        ' Each prototype must be an XPCollectionSun. This overload flushes and disposes both
        ' sessions when it finishes or hits the batch limit, so the caller must not reuse them.
        ' The returned Mapping is always empty after Clear.
        Dim helper As New ClonerHelper(sourceSession, destinationSession, logfile, lCanc)
        For Each prototype As System.Collections.ICollection In prototypes
            helper.ProcessedTable = CType(prototype, XPCollectionSun).ObjectClassInfo.TableName
            RaiseEvent TableCloned(CType(prototype, XPCollectionSun).ObjectClassInfo.TableName)
            For Each o As Object In prototype
                Try
                    If CancelNow Or lCanc Then
                        Exit For
                    Else
                        ' Objects whose Oid is already listed are skipped, so a repeated run with
                        ' the same OidList continues where the last one stopped.
                        If OidList.Contains(o.Oid.ToString) Then
                        Else
                            helper.Clone(lCanc, OidList, o)
                        End If
                    End If
                Catch ex As Exception
                    Dim temp As String = String.Empty

                    If OidList.Count > 0 Then
                        temp = OidList(OidList.Count - 1).ToString
                    End If
                    WriteLog(String.Format("{0} - chyba: GUID {1} Popis: {2}", Now, temp, ex.Message), filePath)
                End Try

                ' Checked after each item, so the batch ends right after the item that pushes the
                ' count to 301. The "-1" in the event tells the caller the batch stopped early and
                ' needs new sessions plus the same OidList to continue.
                If helper.PrilohaCount > 300 Then
                    RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "-1")
                    helper.DstSession.FlushChanges()
                    helper.DstSession.Dispose()
                    helper.DstSession = Nothing
                    helper.SrcSession.Dispose()
                    helper.SrcSession = Nothing
                    helper.Mapping.Clear()
                    Return helper.Mapping
                End If
            Next
            ' On cancel, nothing is flushed and neither session is disposed.
            If CancelNow Or lCanc Then
                Return helper.Mapping
            End If
        Next
        RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "0")
        helper.DstSession.FlushChanges()
        helper.DstSession.Dispose()
        helper.DstSession = Nothing
        helper.SrcSession.Dispose()
        helper.SrcSession = Nothing
        helper.Mapping.Clear()
        Return helper.Mapping
    End Function

    ''' <summary>Returns all the objects of the class from the sourceObject located
    ''' in the sourceSession in the form of Dictionary&lt;object, object&gt;,
    ''' that are cloned in the destinationSession.
    ''' </summary>
    ''' <param name="sourceSession">The source session.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    ''' <param name="prototypes">An array of ClassInfo for cloning.  </param>
    Public Shared Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal logfile As String, ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes() As XPClassInfo) As IDictionary
        Dim helper As New ClonerHelper(sourceSession, destinationSession, logfile, lCanc)
        For Each prototype As XPClassInfo In prototypes
            ' Neither session is flushed or disposed here. The returned Mapping holds only entries
            ' added since the last clear at 10000.
            For Each o As Object In New XPCollectionSun(sourceSession, prototype)
                If lCanc Then Exit For
                helper.Clone(lCanc, OidList, o)
            Next
        Next
        RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "0")
        Return helper.Mapping
    End Function

    ''' <summary>Returns all the objects of the class from the sourceObject located
    ''' in the sourceSession in the form of Dictionary&lt;object, object&gt;,
    ''' that are cloned in the destinationSession.
    ''' </summary>
    ''' <param name="sourceSession">The source session.  </param>
    ''' <param name="destinationSession">The destination session.  </param>
    ''' <param name="prototypes">An array of Type for cloning.  </param>
    Public Shared Function Clone(ByVal lCanc As Boolean, ByRef OidList As List(Of String), ByVal logfile As String, ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes() As Type) As IDictionary
        Dim helper As New ClonerHelper(sourceSession, destinationSession, logfile, lCanc)
        For Each prototype As Type In prototypes
            For Each o As Object In New XPCollectionSun(sourceSession, prototype)
                If CancelNow Or lCanc Then Exit For
                helper.Clone(lCanc, OidList, o)
            Next
        Next
        RaiseEvent CollectionItemCloned(OidList.Count.ToString & "|" & "0")
        Return helper.Mapping
    End Function


    ''' <summary>Otvorí súbor logu
    ''' </summary>
    ''' <param name="filePath"></param>
    Public Shared Sub OpenFile(ByVal filePath As String)

        ' Create a file to write to.
        If (File.Exists(filePath)) Then
            fileStream = New FileStream(filePath, FileMode.Append, FileAccess.Write)
        Else
            fileStream = New FileStream(filePath, FileMode.Create, FileAccess.Write)
        End If
        streamWriter = New StreamWriter(fileStream)

    End Sub

    ''' <summary>
    ''' The file is opened and closed for every line, so it is not held open between entries.
    ''' </summary>
    Public Shared Sub WriteLog(ByVal strComments As String, ByVal filePath As String)

        OpenFile(filePath)
        streamWriter.WriteLine(strComments)
        CloseFile()

    End Sub


    Public Shared Sub CloseFile()

        streamWriter.Close()
        fileStream.Close()

    End Sub

    ''' <summary>
    ''' Priebežne vyvoláva event s počtom nakopírovaných objektov.
    ''' </summary>
    Public Shared Event CollectionItemCloned(ByVal sender As Object)
    ''' <summary>
    '''  Pri každej kopírovanej tabuľke vyvolá event.
    ''' </summary>
    Public Shared Event TableCloned(ByVal sender As Object)

    ''' <summary>
    ''' Pri kopírovaní subtabuľky vyvolá event.
    ''' </summary>
    Public Shared Event SubTableCloned(ByVal sender As Object)

#End Region

End Class
