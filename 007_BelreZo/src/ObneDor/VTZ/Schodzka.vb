' Stores a calendar appointment with start and end, an all-day flag, label, status and type codes,
' and location, recurrence and reminder text. It also holds a description and note, the
' responsible user, and an optional link to an Uloha alongside a separate task-number string. Its
' log text is the description.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Schodzka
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

    Public CelyDen As Boolean
    Public Zaciatok As Date
    Public Koniec As Date
    Public Label As Int32
    <Size(-1)>
    Public Umiestnenie As String
    <Size(-1)>
    Public Opakovanie As String
    <Size(-1)>
    Public Pripomienka As String
    Public StavSchodzky As Int32
    <Size(-1)>
    Public Popis As String
    Public TypSchodzky As Int32
    <Size(-1)>
    Public Poznamka As String
    Public Zodpovedny As ObneDor.System.Uzivatel
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Uloha As Uloha
    Public CisloUlohy As String

End Class
End Namespace
