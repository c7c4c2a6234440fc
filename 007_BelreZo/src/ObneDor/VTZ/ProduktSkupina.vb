' Lookup of product groups referenced by ProduktKarta.Skupina. Each group holds only a name of up
' to 30 characters, which also serves as its log text.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class ProduktSkupina
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Názov")>
    <Size(30)>
    Public Nazov As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property


End Class
End Namespace
