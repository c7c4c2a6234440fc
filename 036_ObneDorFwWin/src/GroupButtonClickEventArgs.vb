' Event data that carries the TileGroupViewInfo given at construction; its setter is private, so
' the group cannot change afterwards.
Imports DevExpress.XtraEditors

Public Class GroupButtonClickEventArgs

    Private m_Group As TileGroupViewInfo

    Public Sub New(groupInfo As TileGroupViewInfo)
        Group = groupInfo
    End Sub

    Public Property Group() As TileGroupViewInfo
        Get
            Return m_Group
        End Get
        Private Set(value As TileGroupViewInfo)
            m_Group = value
        End Set
    End Property
End Class
