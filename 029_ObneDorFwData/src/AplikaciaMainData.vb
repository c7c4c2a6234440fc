' Holds the application's data objects in a string-keyed dictionary and a ROTDict, and also keeps
' one shared audit-log AplikaciaData backed by its own SQLite file. Disposing the object disposes
' the ROTDict.
Imports System.Collections.Generic
Imports ObneDor.Fw.Base

Public Class AplikaciaMainData
  Implements IDisposable
  Private disposedValue As Boolean
  Public ApDataDict As New Dictionary(Of String, AplikaciaData)
  Private _rOTDict As ROTDict
  Private Shared _AplikaciaDataAuditLog As AplikaciaData

  Public Property ROTDict As ROTDict
    Get
      Return _rOTDict
    End Get
    Set(value As ROTDict)
      _rOTDict = value
    End Set
  End Property


  ''' <summary>
  ''' The audit-log instance is built on the first access and cached for the whole process, so later
  ''' calls ignore their argument. Its file name is the argument's default connection database name
  ''' plus "_auditlog.db", so database "Firma" gives "Firma_auditlog.db".
  ''' </summary>
  Public Shared ReadOnly Property AplikaciaDataAuditLog(pAplikaciaData As AplikaciaData) As AplikaciaData
    Get
      If _AplikaciaDataAuditLog Is Nothing Then
        Dim oDataStoreLogDatabaza As DevExpress.Xpo.DB.IDataStore
        Dim oDataLayerSunAuditLog As SimpleDataLayerSun
        Dim oDisposables() As IDisposable = Nothing
        Dim DbNazovAuditLog As String = pAplikaciaData.DefaultDataLayerSun.ConnectionSun.Database & "_auditlog.db"
        ' DatabaseAndSchema lets XPO create the SQLite file and its tables when they do not exist
        ' yet.
        oDataStoreLogDatabaza = DevExpress.Xpo.XpoDefault.GetConnectionProvider(String.Format("XpoProvider=SQLite;Data Source={0}", DbNazovAuditLog), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, oDisposables)
        oDataLayerSunAuditLog = New SimpleDataLayerSun(oDataStoreLogDatabaza)

        _AplikaciaDataAuditLog = New AplikaciaData(eAplikaciaTyp.Aplikacia, New SpolocneAppData)
        _AplikaciaDataAuditLog.NastavDefaultDataLayerSun(oDataLayerSunAuditLog)
      End If
      Return _AplikaciaDataAuditLog
    End Get
  End Property

  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not disposedValue Then
      If disposing Then
      End If

      ' ROTDict is disposed whatever the value of disposing, and disposedValue keeps this from
      ' running twice.
      ROTDict.Dispose()

    End If
    disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    ' Nemeňte tento kód. Kód vyčistenia vložte do metódy "Dispose(disposing As Boolean)". 
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

End Class
