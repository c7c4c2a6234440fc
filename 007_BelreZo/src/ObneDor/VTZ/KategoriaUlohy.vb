' Persistent task-category record with a generated Guid key and a category name of up to 30
' characters, shown in grids; the log text is that name alone.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata


Namespace BelreZo.ObneDor.VTZ
Public Class KategoriaUlohy
    Inherits ObneDor.XPObjectObneDor

    <Key(True)> _
    Public Oid As Guid

    <Size(30), ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Kategória")> _
    Public Kategoria As String


#Region "Ctors"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Kategoria
        End Get
    End Property

End Class
End Namespace
