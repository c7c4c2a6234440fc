' One related-project entry: a short description owned by a Projekt through the
' "SuvisiaceProjekty" association. Projekt aggregates these entries, so they are deleted with it,
' and the log text is the description.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class SuvisiaciProjekt
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Popis
        End Get
    End Property

    <Size(30)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Popis")>
    Public Popis As String
    <ShowInGrid()>
    <Association("SuvisiaceProjekty", GetType(Projekt))>
    Public Projekt As Projekt

End Class
End Namespace
