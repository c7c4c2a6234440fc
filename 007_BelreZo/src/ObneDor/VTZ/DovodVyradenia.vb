' Lookup table of retirement reasons that Produkt.DovodVyradenia refers to. Each row holds one
' free-text reason and reports that text as its log string.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class DovodVyradenia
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
    <DisplayName("Dôvod")>
    Public Dovod As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Dovod
        End Get
    End Property
End Class
End Namespace
