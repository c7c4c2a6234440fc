' ImportHistorieMailovZ existed in no part; written from its one subclass (014 ImportHistorieMailovEcosun) and its
' caller (uPanelGridMailing: ImportujHistoriuMailov(1, Nothing, Nothing)): New(aplikacia data); ImportujHistoriuMailov
' goes through the mails of the user's Outlook inbox, reports each through informuj and hands its sender and subject
' to SpracujSpravu, which the subclass overrides.
Imports ObneDor.Fw.Data
Imports Outlook = Microsoft.Office.Interop.Outlook

Public Class ImportHistorieMailovZ

    Protected ReadOnly AplikaciaData As AplikaciaData

    Public Sub New(lAplikaciaData As AplikaciaData)
        AplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>Reads the inbox mails; n is the folder number handed on to SpracujSpravu (ZoZlozky). A worker that
    ''' asks to cancel stops the loop.</summary>
    Public Overridable Sub ImportujHistoriuMailov(n As Integer, lworker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        Dim zlozka As Outlook.MAPIFolder = New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox)
        For Each polozka As Object In zlozka.Items
            If lworker IsNot Nothing AndAlso lworker.CancellationPending Then
                If e IsNot Nothing Then e.Cancel = True
                Exit For
            End If
            Dim mail = TryCast(polozka, Outlook.MailItem)
            If mail Is Nothing Then Continue For
            informuj(mail.Subject)
            SpracujSpravu(n, mail.SenderEmailAddress, mail.Subject)
        Next
    End Sub

    ''' <summary>Shows how far the import is; the base shows nothing.</summary>
    Public Overridable Sub informuj(linfotext As String)
    End Sub

    ''' <summary>Processes one mail; True when it changed something. The base processes nothing.</summary>
    Public Overridable Function SpracujSpravu(ZoZlozky As Integer, Adresa As String, lSubject As String) As Boolean
        Return False
    End Function

End Class
