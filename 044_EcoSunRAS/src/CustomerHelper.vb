' Returns the Oids of web-shop organizations whose WebObchody text contains the current data
' environment's shop Oid, loading that environment and its application data lazily.
Imports System.Collections.Generic
Imports System.Web
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class CustomerHelper
    Private DpId As String
    Private _dp As DatoveProstredie
    Private _aplikaciaData As AplikaciaDataEcosun

    Public Sub New(id As String)
        Me.DpId = id
    End Sub

    Public ReadOnly Property dp As DatoveProstredie
        Get
            ' Resolved by id on first read, then cached for this instance.
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(Me.DpId)

            Return _dp
        End Get
    End Property

    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData

            Return _aplikaciaData
        End Get
    End Property

    Public Function GetCustomersOids() As List(Of Guid)
        GetCustomersOids = New List(Of Guid)()

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' Contains is a substring test on the shop Oid's text.
            Dim objs = From o In uow.Query(Of tOrganizacia)() Where o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString())

            ' ToList runs the deferred query before the unit of work is disposed, and yields an
            ' empty list when nothing matches.
            GetCustomersOids = (From o In objs Select o.Oid).ToList()
        End Using
    End Function
End Class
