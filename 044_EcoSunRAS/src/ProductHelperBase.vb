Imports ObneDor.EcoSun.Data

''' <summary>
''' What the product helpers share: the data environment of the DataId they were made for, and its application data,
''' each loaded on first use and kept for the helper's life.
''' </summary>
Public Class ProductHelperBase
    Protected DpId As String

    Public Sub New(id As String)
        DpId = id
    End Sub

    Private _dp As DatoveProstredie
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
            Return _dp
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun
    Protected ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData()
            Return _aplikaciaData
        End Get
    End Property
End Class
