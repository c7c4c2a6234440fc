' Option Compare Text makes string comparisons in this file case-insensitive. The file holds a
' property bag that pairs source and target values, and a helper whose constructor builds a second
' application context on an XML-dataset store, runs two conversion passes on it, and deep-copies
' one catalog object from the caller's unit of work into it before committing. The copy is done by
' a nested cloner that keeps a key-to-clone dictionary so each source object is cloned once and
' cycles stop. The form's test button awaits a settings test a hundred times in sequence, each run
' on a background task.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    Partial Public Class KartyEvvevio
        ''' <summary>
        ''' Plain properties with no logic; the Zdroj group and the Ciel group mirror each other,
        ''' and only the Ciel side adds SkladCiel and CisloCiel.
        ''' </summary>
        Public Property NazovZdroj As String
        Public Property MJZdroj As String
        Public Property MJVydajZdroj As String
        Public Property StavZdroj As Decimal
        Public Property PriemCenaZdroj As Decimal
        Public Property HodnotaZdroj As Decimal

        Public Property SkladCiel As String
        Public Property CisloCiel As String
        Public Property NazovCiel As String
        Public Property MJCiel As String
        Public Property MJVydajCiel As String
        Public Property StavCiel As Decimal
        Public Property PriemCenaCiel As Decimal
        Public Property HodnotaCiel As Decimal
    End Class

    ''' <summary>
    ''' All work happens in the constructor, so creating an instance performs the whole copy.
    ''' </summary>
    Private Class MagicXpo

        ''' <summary>
        ''' Builds a new AppRok from the source's field values, so assigning it to the target
        ''' context does not make both contexts share one AppRok instance.
        ''' </summary>
        Private Function VratKlonAppRok(pAppData As AplikaciaDataEcosun) As AppRok
            Return New AppRok With {.BolaZmenaUzivatelov = pAppData.ROT.AppRok.BolaZmenaUzivatelov,
                                    .KonverziaRoku = pAppData.ROT.AppRok.KonverziaRoku,
                                    .PopisRoku = pAppData.ROT.AppRok.PopisRoku,
                                    .Rok = pAppData.ROT.AppRok.Rok,
                                    .RokuKoniec = pAppData.ROT.AppRok.RokuKoniec,
                                    .RokuZaciatok = pAppData.ROT.AppRok.RokuZaciatok,
                                    .VerziaDatRoku = pAppData.ROT.AppRok.VerziaDatRoku}
        End Function

        Public Sub New(pAppData As AplikaciaDataEcosun)
            Dim zdrojUow As New UnitOfWorkEcoSun(pAppData)
            Dim klonovac As XpoKlonovac
            Using cielApp As New AplikaciaDataEcosun(Nothing, New SpolocneAppDataEcoSun())
                cielApp.ROT.AppRok = VratKlonAppRok(pAppData)
                cielApp.ROT.Obdobie = pAppData.ROT.Obdobie
                ' This is a shared setting, and nothing shown sets it back after this constructor
                ' ends.
                Fw.Data.Konstanty.ThreadSafe = False

                ' AutoCreateOption.DatabaseAndSchema lets XPO create the store and its tables when
                ' they do not exist yet.
                cielApp.CreateDefaultDataLayer(DevExpress.Xpo.XpoDefault.GetConnectionProvider("XpoProvider=XmlDataSet;Data Source=D:\magic.xml", DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema), False)
                ' Conversion runs on the fresh data layer before any unit of work is opened
                ' against it.
                SpustCielKonverzia(cielApp)
                Dim cielUow As New UnitOfWorkEcoSun(cielApp)
                klonovac = New XpoKlonovac(zdrojUow, cielUow)

                ' If no object has this key, zdroj is Nothing, Copy returns Nothing, and the
                ' commit below has nothing to write.
                Dim zdroj As tKatalog = zdrojUow.FindObjectByOid(Of tKatalog)(Guid.Parse("017b367e-12bf-4df1-9d19-7c4faec303de"), False)
                Dim ff As tKatalog = klonovac.Copy(zdroj)
                ' Copy only creates and fills objects inside cielUow, so nothing reaches the
                ' target store until this commit.
                cielUow.CommitChanges()
            End Using
        End Sub

        ''' <summary>
        ''' The two passes always run in this order, each with its own conversion object.
        ''' </summary>
        Private Sub SpustCielKonverzia(pAppData As AplikaciaDataEcosun)
            SpustCielKonverziaCore(EcoSpustit.BezTestovOrTransakci, pAppData)
            SpustCielKonverziaCore(EcoSpustit.IgnorovatPrepinacTestyKontroly, pAppData)
        End Sub

        Private Sub SpustCielKonverziaCore(pCoKonvertovat As EcoSpustit, pAppData As AplikaciaDataEcosun)
            pAppData.SpolocneAppData.VyziadanaKonverzia = 1
            Using konverzia As New KonverzieEcosun(pAppData, pCoKonvertovat)
                ' Both handlers are detached after Konvertuj, so each pass holds exactly one
                ' subscription only while it runs.
                AddHandler konverzia.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
                AddHandler konverzia.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
                konverzia.Konvertuj(Nothing)
                RemoveHandler konverzia.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
                RemoveHandler konverzia.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End Using
        End Sub

        Private Class XpoKlonovac
            Implements IDisposable

            Sub New(pZdrojUow As UnitOfWorkEcoSun, pCielUow As UnitOfWorkEcoSun)
                _ZdrojUow = pZdrojUow
                _CielUow = pCielUow
            End Sub

            ''' <summary>
            ''' Maps a source key to its clone; filled before a clone's properties are copied, which
            ''' is what ends recursion on cyclic references.
            ''' </summary>
            Private ReadOnly Property VsetkyKlony As New Dictionary(Of Guid, Object)
            Private ReadOnly Property ZdrojUow As UnitOfWorkEcoSun
            Private ReadOnly Property CielUow As UnitOfWorkEcoSun

            ''' <summary>
            ''' Disposes both units of work, so the cloner owns them once constructed; the flag
            ''' makes later calls do nothing.
            ''' </summary>
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not UzBoloDispose Then
                    If disposing Then
                        ' get rid of managed resources
                        VsetkyKlony.Clear() : _VsetkyKlony = Nothing
                        ZdrojUow.Dispose() : _ZdrojUow = Nothing
                        CielUow.Dispose() : _CielUow = Nothing
                    End If
                End If
                UzBoloDispose = True
            End Sub

            Private UzBoloDispose As Boolean ' To detect redundant calls
            Public Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub

            Public Function Copy(pZdroj As IXPSimpleObject) As Object
                If pZdroj Is Nothing Then
                    Return Nothing
                End If

                Dim zdrojKey As Guid = pZdroj.Session.GetKeyValue(pZdroj)

                ' Example: A references B and B references A; copying A registers A, then copies
                ' B, and B's reference back to A returns A's half-filled clone from here.
                If VsetkyKlony.ContainsKey(zdrojKey) Then
                    Return VsetkyKlony(zdrojKey)
                End If

                ' Find or Create
                Dim cielInfo As DevExpress.Xpo.Metadata.XPClassInfo = CielUow.GetClassInfo(pZdroj.GetType)
                ' An existing target object with the same key is reused and overwritten; otherwise
                ' a new one gets the source Oid, so keys match across both stores.
                Dim xpobj = CielUow.GetObjectByKey(cielInfo, zdrojKey)
                If xpobj Is Nothing Then
                    xpobj = cielInfo.CreateNewObject(CielUow)
                    CType(xpobj, XPObjectObneDor).Oid = CType(pZdroj, XPObjectObneDor).Oid
                End If

                If TypeOf (xpobj) Is XPObjectObneDor Then
                    ' Set on every clone, whether it was found or newly created.
                    CType(xpobj, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                    CType(xpobj, XPObjectObneDor).Klon = True
                End If

                VsetkyKlony.Add(zdrojKey, xpobj)      ' Pridám objekt do slovníka ešte pred naplnením hodnotami, aby sa zabránilo vzniku cyklu

                Dim t1 As DevExpress.Xpo.Metadata.XPMemberInfo
                Dim zdroj As Object
                ' The key is already set and XPO-managed service fields are skipped.
                For Each t1 In cielInfo.PersistentProperties
                    If TypeOf (t1) Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse t1.IsKey Then
                        Continue For
                    End If
                    zdroj = t1.GetValue(pZdroj)
                    ' A referenced persistent object is cloned recursively, so the target points
                    ' into CielUow rather than the source session; other values are copied as-is
                    ' unless the member is an association.
                    If TypeOf (zdroj) Is XPObjectObneDor Then
                        t1.SetValue(xpobj, Copy(zdroj))
                    Else
                        If Not t1.IsAssociation Then
                            t1.SetValue(xpobj, zdroj)
                        End If
                    End If
                Next t1

                ' Only aggregated collections are followed; their children pass through Copy, so
                ' each reaches the target collection as a clone.
                For Each t1 In cielInfo.CollectionProperties
                    If t1.HasAttribute(GetType(AggregatedAttribute)) Then
                        Dim zdrojKol = CType(t1.GetValue(pZdroj), XPBaseCollection)
                        Dim cielKol = CType(t1.GetValue(xpobj), XPBaseCollection)
                        For Each t2 As IXPSimpleObject In zdrojKol
                            If cielKol.BaseIndexOf(t2) = -1 Then
                                cielKol.BaseAdd(Copy(t2))
                            End If
                        Next
                    End If
                Next t1
                Return xpobj
            End Function
        End Class

    End Class

    ''' <summary>
    ''' Info.Oznam runs on a thread-pool task while this method awaits one second; being Async Sub,
    ''' its callers cannot await it.
    ''' </summary>
    Private Async Sub ShowMessageBoxWithAutoClose(message As String)
        Dim uloha = Task.Run(Sub()
                                 Info.Oznam(message)
                             End Sub)
        Await Task.Delay(1000)
    End Sub

    ''' <summary>
    ''' Each run is awaited before the next starts, so the hundred runs never overlap while the UI
    ''' thread stays free between them.
    ''' </summary>
    Private Async Sub btnTestNastavenia_Click(sender As Object, e As EventArgs) Handles btnTestNastavenia.Click
        For poc11 = 1 To 100
            Await TestNastavenia()
        Next
    End Sub

    Private Async Function TestNastavenia() As Task
        ' Because the Await sits inside the Using, UOWT is disposed only after the background task
        ' finishes.
        Using UOWT As New UnitOfWorkEcoSun(ADE)
            Await Task.Run(Sub() TestNastaveniaCore())
        End Using
    End Function

End Class
