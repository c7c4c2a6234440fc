' Reads product group records from the data environment named by a string id and maps them to
' ProductGroup messages. The environment and its application data are looked up lazily on first
' access and cached on the instance, so later calls reuse them. Each GetProductGroups call opens
' its own unit of work and disposes it before it returns the built list.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Collections.Generic
Imports DevExpress.Xpo
Imports ObneDor.EcoSunWin
Imports ObneDor.EcoSun.Data.Fenrevel

Public Class ProductGroupHelper
    Dim DpId As String
    Public Sub New(id As String)
        Me.DpId = id
    End Sub

    Private _dp As DatoveProstredie
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(Me.DpId)
            End If
            Return _dp
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData
            End If
            Return _aplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' There are three filter modes. A non-empty Oid returns only that record and ignores datum. An
    ''' empty Oid with an empty datum returns every record. Otherwise the call returns records
    ''' created or changed strictly after datum.
    ''' </summary>
    Public Function GetProductGroups(Oid As Guid, Optional datum As Date = Nothing) As List(Of ProductGroup)
        Dim Ret = New List(Of ProductGroup)
        Using unitOfWork = New UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim kGroups As List(Of tKartaSkupina)

            If Oid.IsEmpty Then
                If datum.IsEmpty Then
                    kGroups = unitOfWork.Query(Of tKartaSkupina).ToList
                Else
                    ' Either timestamp later than datum qualifies. A record whose dates equal
                    ' datum exactly is excluded, because both comparisons are strict.
                    kGroups = unitOfWork.Query(Of tKartaSkupina).Where(Function(o) o.LogDatumVytvorenia > datum Or o.LogDatumZmeny > datum).ToList
                End If
            Else
                kGroups = unitOfWork.Query(Of tKartaSkupina).Where(Function(o) o.Oid = Oid).ToList
            End If

            ' Mapping runs inside the Using block, so the entities are read while the unit of work
            ' is still open. The order follows the query, and nothing is sorted.
            For Each item As tKartaSkupina In kGroups
                Dim o = New ProductGroup
                With o
                    .ProductGroupId = item.Oid
                    .Code = item.Skupina
                    .Name = item.Nazov
                End With
                Ret.Add(o)
            Next
        End Using
        Return Ret
    End Function
End Class
