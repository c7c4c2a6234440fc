' Written from their callers (014 uPanelTokenEmailAdresy/EditEmailListBox: an e-mail token is valid; 014 uPanelGridOrganizacia,
' 002 uPanelGridKarta, 044/045 CustomerHelper: shops appended to a ", " list; 014 uPanelGridOrganizacia: the numbers an
' SMS is sent to).
Partial Public Module Retazce

    ''' <summary>True when the text is one e-mail address (name@domain, as System.Net.Mail reads it, no display name).</summary>
    Public Function IsMailAddressValid(ByVal adresa As String) As Boolean
        If String.IsNullOrWhiteSpace(adresa) Then Return False
        Dim text As String = adresa.Trim()
        Try
            Dim m As New System.Net.Mail.MailAddress(text)
            Return String.Equals(m.Address, text, StringComparison.OrdinalIgnoreCase) AndAlso m.Host.Contains(".")
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The words of both lists (separated by oddelovac; spaces around a word ignored) in one list: those of povodne
    ''' first, then the new ones of pridat; each word once, empty words left out. ("A, B", "B, C", ", ") gives "A, B, C".
    ''' </summary>
    Public Function ZlucenieSlov(ByVal povodne As String, ByVal pridat As String, ByVal oddelovac As String) As String
        Dim sep As String = If(String.IsNullOrEmpty(oddelovac), ",", oddelovac)
        Dim delic As String = sep.Trim()
        If delic.Length = 0 Then delic = sep
        Dim slova As New List(Of String)
        For Each zoznam As String In {povodne, pridat}
            If String.IsNullOrEmpty(zoznam) Then Continue For
            For Each slovo In zoznam.Split({delic}, StringSplitOptions.RemoveEmptyEntries)
                Dim s As String = slovo.Trim()
                If s.Length > 0 AndAlso Not slova.Contains(s) Then slova.Add(s)
            Next
        Next
        Return String.Join(sep, slova)
    End Function

    ''' <summary>The telephone number as an SMS gateway takes it: its digits only, with a leading "+" kept.</summary>
    Public Function IbaCislaPreSMS(ByVal cislo As String) As String
        If String.IsNullOrWhiteSpace(cislo) Then Return String.Empty
        Dim cisla As String = IbaCisla(cislo)
        If cisla.Length = 0 Then Return String.Empty
        Return If(cislo.Trim().StartsWith("+"), "+" & cisla, cisla)
    End Function
End Module
