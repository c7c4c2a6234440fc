' Serves as the base for settings holders that keep one settings object and one unit of work per
' thread. Entries are keyed by the thread, the shared application data, the connection string and
' the year string. Every lookup builds that key through DajConnectionStringARokPodlaAppData, so
' one thread sees separate entries for different databases or years. When NoThreadSettings is set,
' the per-thread lists are bypassed and the caller's single field is used instead. Entries whose
' object is invalidated or whose unit of work is disposed are dropped on lookup, and entries
' marked for reset are reloaded from the database before being returned.
Imports DevExpress.Xpo
Imports System.Threading

Public Class NastaveniaCore

    Protected oAplikaciaData As AplikaciaData

    Public Sub New(AplikaciaData As AplikaciaData)
        oAplikaciaData = AplikaciaData
    End Sub

    Protected Function DajNastaveniePreThread(Of T As XPObjectObneDor)(zoznam As ListNastaveniPoThreadeAAppData(Of T), nastavenie As XPObjectObneDor) As T
        ' In single-instance mode the caller's field is the cache; TryCast gives Nothing if the
        ' field is empty or not a T.
        If oAplikaciaData.SpolocneAppData.NoThreadSettings Then Return TryCast(nastavenie, T)

        Dim aktualnyThread As Thread = System.Threading.Thread.CurrentThread
        Dim app As Object = oAplikaciaData.SpolocneAppData
        Dim connectionStringARok As Tuple(Of String, String) = Me.DajConnectionStringARokPodlaAppData

        Dim existNastavenie As ThreadNastavenie(Of T)
        existNastavenie = zoznam.Najdi(aktualnyThread, app, connectionStringARok.Item1, connectionStringARok.Item2)

        If existNastavenie Is Nothing Then
            ' Nothing tells the caller to load the object itself and register it through
            ' AktualizujNastaveniePreThread.
            Return Nothing

        Else
            If existNastavenie.Objekt.IsInvalidated OrElse existNastavenie.Objekt.Uow.IsDisposed Then
                zoznam.Odstran(aktualnyThread, app, connectionStringARok.Item1, connectionStringARok.Item2)
                Return Nothing

            Else
                ' A pending reset, set by a call with reset True, is taken here. If the reload
                ' throws, the entry is marked again so the next lookup retries.
                If existNastavenie.ZoberPoziadavkuNaReset() Then
                    Try
                        existNastavenie.Objekt.ReloadFromDB()
                    Catch
                        existNastavenie.OznacNaReset()
                        Throw
                    End Try
                End If

                Return existNastavenie.Objekt
            End If
        End If
    End Function

    Protected Sub AktualizujNastaveniePreThread(Of T As XPObjectObneDor)(zoznam As ListNastaveniPoThreadeAAppData(Of T), nast As T, reset As Boolean)
        If oAplikaciaData.SpolocneAppData.NoThreadSettings Then Exit Sub
        If zoznam Is Nothing Then Exit Sub

        Dim aktualnyThread As System.Threading.Thread = System.Threading.Thread.CurrentThread
        Dim app As Object = oAplikaciaData.SpolocneAppData
        Dim connectionStringARok As Tuple(Of String, String) = Me.DajConnectionStringARokPodlaAppData

        ' Marks the entries of every thread with the same connection and year, so settings saved
        ' on one thread are reloaded by the others on their next lookup.
        If reset Then zoznam.OznacVsetkyNaReset(connectionStringARok.Item1, connectionStringARok.Item2)

        ' An invalidated object is not registered, since the next lookup would only drop it again.
        If nast IsNot Nothing AndAlso Not nast.IsInvalidated Then
            zoznam.VytvorAkNeexistuje(nast, aktualnyThread, app, connectionStringARok.Item1, connectionStringARok.Item2)
        End If
    End Sub

    Protected Sub RemoveNastavenieZoZoznamu(Of T As XPObjectObneDor)(zoznam As ListNastaveniPoThreadeAAppData(Of T))
        If zoznam Is Nothing Then Exit Sub
        Dim aktualnyThread As Thread = System.Threading.Thread.CurrentThread
        Dim connectionStringARok = Me.DajConnectionStringARokPodlaAppData
        zoznam.Odstran(aktualnyThread, oAplikaciaData.SpolocneAppData, connectionStringARok.Item1, connectionStringARok.Item2)
    End Sub

    Protected Function DajUowPreThread(zoznam As ListUnikatnychUowNastaveni) As UnitOfWorkSun
        Dim aktualnyThread As Thread = System.Threading.Thread.CurrentThread
        Dim app As Object = oAplikaciaData.SpolocneAppData
        Dim connectionStringARok = Me.DajConnectionStringARokPodlaAppData

        Dim existUow As UnitOfWorkSun = zoznam.NajdiUow(aktualnyThread, app, connectionStringARok.Item1, connectionStringARok.Item2)
        If existUow IsNot Nothing AndAlso Not existUow.IsDisposed Then Return existUow
        ' A disposed unit of work is removed so a fresh one can take its place.
        If existUow IsNot Nothing Then zoznam.Odstran(aktualnyThread, app, connectionStringARok.Item1, connectionStringARok.Item2)
        Dim newUow As UnitOfWorkSun = Me.CreateUnitOfWork
        Dim uowVoZozname As UnitOfWorkSun = zoznam.VlozAleboVratExistujuci(aktualnyThread, app, connectionStringARok.Item1,
                                                                           connectionStringARok.Item2, newUow)
        ' If another call stored a unit of work for the same key in the meantime, that one is kept
        ' and the one just created is disposed, so each key ends with one live instance.
        If Not Object.ReferenceEquals(newUow, uowVoZozname) Then newUow.Dispose()
        Return uowVoZozname
    End Function

    Protected Function DajConnectionStringARokPodlaAppData() As Tuple(Of String, String)
        ' For a calendar year the integer year as text is the key; otherwise Rok() supplies it. A
        ' missing connection gives a Nothing connection string.
        Return Tuple.Create(oAplikaciaData.DefaultDataLayerSun.ConnectionSun?.ConnectionString,
                            If(oAplikaciaData.ROT.AppRok.JeKalendarny, oAplikaciaData.RokAkoInt.ToString(), oAplikaciaData.Rok()))
    End Function

    Private Function CreateUnitOfWork() As UnitOfWorkSun
        ' TypUow must name a UnitOfWorkSun type with a constructor taking AplikaciaData; otherwise
        ' the creation or the cast throws.
        Return DirectCast(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, oAplikaciaData), UnitOfWorkSun)
    End Function

    'Reload po vymazaní s Canceloch V BASES
    Protected Sub Reload(Nastavenie As XPObjectObneDor, _nastavenie As XPObjectObneDor)
        If Nastavenie Is Nothing Then
            _nastavenie = Nothing
        Else
            ' An object that is invalidated or whose unit of work is disposed is left as is; only
            ' a live object is refreshed from the database.
            If Nastavenie.IsInvalidated OrElse Nastavenie.Uow.IsDisposed Then
                _nastavenie = Nothing
            Else
                Nastavenie.ReloadFromDB()
            End If
        End If
    End Sub

End Class
