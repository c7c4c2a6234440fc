' Persistent task-state record with a hidden numeric code, a visible name and a fixed flag; fixed
' states cannot be deleted.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata


Namespace BelreZo.ObneDor.VTZ
Public Class StavUlohy
    Inherits ObneDor.XPObjectObneDor

    <Key(True)> _
    Public Oid As Guid
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(2), DisplayName("Kód")> _
    Public StavID As Integer
    <ShowInGrid(GlobalData.InGrid.Visible), Size(25), DisplayName("Stav")> _
    Public Stav As String
    <EditCiselnik(False)> _
    Public Pevne As Boolean = False

#Region "Ctors"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
#End Region

#Region "XPO Events"
    ''' <summary>
    ''' Throwing before the base call stops XPO from deleting the object, and the exception carries
    ''' the StavID of the protected fixed state.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Pevne Then
            Throw New RecordDeletionForbidden(Me, "StavID", StavID)
        End If
        MyBase.OnDeleting()
    End Sub


#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Stav
        End Get
    End Property

End Class
End Namespace
