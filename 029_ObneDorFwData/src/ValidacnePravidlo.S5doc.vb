' Written from its caller (041 tDokladPEVEValidator's rules set their default message inside it): runs the settings of
' Sprava/TypChyby given as one action. This rule class raises no property-change notifications, so there is nothing
' to hold back while the action runs.
Partial Public Class ValidacnePravidlo

    Protected Sub SetAndSuppressOnPropertyChanged(ByVal akcia As Action)
        akcia?.Invoke()
    End Sub

End Class
