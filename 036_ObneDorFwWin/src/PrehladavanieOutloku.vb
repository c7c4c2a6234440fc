' PrehladavanieOutloku existed in no part; written from its one subclass (014 PrehladavanieOutlokuEcoSun) and
' its caller (014 AplikaciaWinEcoSun.PosliNovyEmailOutlookom): New(aplikacia data), Posli(to, cc, bcc, records),
' Overridable NajdiaVyrobZapis(attachment title, file path, record) that a subclass uses to file a mail at a record.
Imports ObneDor.Fw.Data

Public Class PrehladavanieOutloku

    Protected ReadOnly AplikaciaData As AplikaciaData
    Protected Zaznamy As IList(Of Object) = New List(Of Object)

    Public Sub New(lAplikaciaData As AplikaciaData)
        AplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>Opens a new message to the addresses (";"-separated) in the mail program (Outlook where it is
    ''' installed) and keeps the records the message is about for NajdiaVyrobZapis.</summary>
    Public Overridable Sub Posli(pKomu As String, pKopia As String, pSkrytaKopia As String, pZaznamy As IList(Of Object))
        Zaznamy = If(pZaznamy, New List(Of Object))
        Dim parametre As New List(Of String)
        If Not String.IsNullOrEmpty(pKopia) AndAlso pKopia <> pSkrytaKopia Then parametre.Add("cc=" & Uri.EscapeDataString(pKopia))
        If Not String.IsNullOrEmpty(pSkrytaKopia) Then parametre.Add("bcc=" & Uri.EscapeDataString(pSkrytaKopia))
        Dim adresa As String = "mailto:" & If(pKomu, String.Empty) & If(parametre.Count > 0, "?" & String.Join("&", parametre), String.Empty)
        Process.Start(New ProcessStartInfo(adresa) With {.UseShellExecute = True})
    End Sub

    ''' <summary>Files the found message (saved at lcestaVysledku) at the record; the base files nothing.</summary>
    Public Overridable Function NajdiaVyrobZapis(ByVal NadpisPrilohy As String, ByVal lcestaVysledku As String, ByVal zaznam As Object) As Boolean
        Return False
    End Function

End Class
