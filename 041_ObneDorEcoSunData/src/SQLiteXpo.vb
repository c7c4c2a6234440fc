' Wraps one SQLite file as an XPO unit of work with its own application data, so records can be
' read from or written to that file apart from the main database. The constructor builds the
' provider, data layer and session in that order, and Dispose releases them.
Imports System.Drawing.Drawing2D
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class SQLiteXpo : Implements IDisposable
    Private DataStore As IDataStore
    Private AppData As AplikaciaDataEcosun
    Private ObjectsToDispose() As IDisposable = Nothing
    Private DataLayer As SimpleDataLayerSun
    Public Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' CreateNewSubor deletes an existing file first, and DatabaseAndSchema lets the provider
    ''' create the database and tables when it connects.
    ''' </summary>
    Sub New(subor As String, Optional CreateNewSubor As Boolean = False)
        If CreateNewSubor Then
            If IO.File.Exists(subor) Then
                IO.File.Delete(subor)
            End If
        End If

        AppData = New AplikaciaDataEcosun(eAplikaciaTyp.Ziadna, New SpolocneAppDataEcoSun)
        ' The provider fills ObjectsToDispose with what it opened, and Dispose releases those
        ' objects last.
        DataStore = XpoDefault.GetConnectionProvider($"XpoProvider=SQLite;Data Source={subor}", DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, ObjectsToDispose)
        DataLayer = New SimpleDataLayerSun(DataStore)

        AppData.NastavDefaultDataLayerSun(DataLayer)

        Uow = New UnitOfWorkEcoSun(AppData)
    End Sub
    Private disposedValue As Boolean
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The order is session, then data layer, then application data, then provider objects.
        ' disposedValue makes any repeated call do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                Uow.Dispose()
                DataStore = Nothing
                DataLayer.Dispose()
                AppData.Dispose()

                For Each o In ObjectsToDispose
                    o.Dispose()
                Next
            End If

            Me.disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Neupravujte tento kód. Vložte kód na vyčistenie do metódy "Dispose(disposing As Boolean)".
        Dispose(True)
    End Sub
End Class
