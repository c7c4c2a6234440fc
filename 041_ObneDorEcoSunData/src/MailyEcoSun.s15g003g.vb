' s15 g003g: the flag 003's print forms (TlacakELDP, TlacakPracovnePomery) raise around one send to have the message
' shown before it goes out, and lower right after. This version sends without a message window, so the flag is kept
' for the caller and read by none of the send paths here.
Partial Public NotInheritable Class MailyEcoSun
    Public Shared Property zobrazitPredOdoslanim As Boolean
End Class
