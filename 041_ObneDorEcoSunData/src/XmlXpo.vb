' Opens an XML file as a standalone XPO database so that objects can be written to it or read from
' it through Uow. The constructor builds its own application data, connects it to an XmlDataSet
' provider that creates the schema, and wraps it in a unit of work. Callers use it in Using blocks
' so that Dispose releases all of these.
Imports System.IO
Imports DevExpress.Xpo


Public Class XmlXpo
    Implements IDisposable

    Private DataStore As DevExpress.Xpo.DB.IDataStore
    Private AppData As AplikaciaDataEcosun
    Private ObjectsToDispose As IDisposable() = Nothing
    Dim xmlDataLayer As ObneDor.Fw.Data.SimpleDataLayerSun
    Public Uow As UnitOfWorkEcoSun

#Region "Construktor"
    Public Sub New(ByVal xmlsubor As String, Optional CreateNewXmlSubor As Boolean = False)
        If CreateNewXmlSubor Then
            ' Deleting the file makes an export start from an empty store instead of adding to an
            ' earlier one.
            If File.Exists(xmlsubor) Then File.Delete(xmlsubor)
        End If
        AppData = New AplikaciaDataEcosun(Fw.Base.eAplikaciaTyp.eAplikaciaTypEcosun, New SpolocneAppDataEcosun)

        DataStore = DevExpress.Xpo.XpoDefault.GetConnectionProvider(String.Format("XpoProvider=XmlDataSet;Data Source={0}", xmlsubor), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, ObjectsToDispose)
        xmlDataLayer = New Fw.Data.SimpleDataLayerSun(DataStore)
        AppData.NastavDefaultDataLayerSun(xmlDataLayer)
        Uow = New UnitOfWorkEcoSun(DirectCast(AppData, Fw.Data.AplikaciaData))

    End Sub

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Detekcia nadbytočných volaní

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.Uow.Dispose()
                Me.DataStore = Nothing
                Me.xmlDataLayer.Dispose()
                Me.AppData.Dispose()
                ' GetConnectionProvider fills ObjectsToDispose with the resources it opened.
                For Each odpad As IDisposable In ObjectsToDispose
                    odpad.Dispose()
                Next
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)

    End Sub
#End Region

End Class
