' Lookup of project states referenced by Projekt.Stav, each with a numeric code, a name and a
' short description. Rows flagged Pevne cannot be deleted.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class StavProjektu
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' ID stavu
    ''' 0 - Prijate
    ''' 1 - Prideleny
    ''' 2 - NaScreditani
    ''' 4 - Uzavrety
    ''' 8 - Spracuvanie
    ''' 16 - HotovyCakaZakaznik
    ''' </summary>
    <Size(2)>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    <DisplayName("Kód")>
    Public StavID As Integer
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Stav")>
    <Size(25)>
    Public Stav As String
    <Size(30)>
    <ShowInGrid(GlobalData.InGrid.Visible)> Public Popis As String        'Popis stavu uvedeny na karte kontaktu v poli ToolTip
    <EditCiselnik(False)>
    Public Pevne As Boolean = False

    ''' <summary>
    ''' Throwing before MyBase.OnDeleting aborts the delete for fixed rows, so only non-fixed rows
    ''' reach the base handling.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Pevne Then Throw New RecordDeletionForbidden(Me.This, "StavID", StavID)
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Code 4 with name "Uzavrety" logs as "4, Uzavrety".
            Return StavID.ToString() & ", " & Stav
        End Get
    End Property

End Class
End Namespace
