' Declares a plain data holder, nested inside two partial classes, whose auto-implemented
' properties carry one row's integer amounts and counts, text fields and audit stamps, with no
' logic of its own.
Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
Partial Public Class SocPoistService
    Partial Public Class vykazpoistnehoaprispevkovDetail
        Partial Public Class Riadokprilohyvpplist
            ''' <summary>
            ''' Every Integer property here starts at 0 when never assigned, so an unset value and a
            ''' real zero look the same.
            ''' </summary>
            Public Property id As Integer
            Public Property ipNeplatiDB As Integer
            Public Property ipZec As Integer
            Public Property ipZel As Integer
            Public Property npZec As Integer
            Public Property npZel As Integer
            Public Property pocetDeti As Integer
            Public Property pocetKalDni As Integer
            Public Property poradoveCislo As Integer
            Public Property pvnZec As Integer
            Public Property pvnZel As Integer
            ''' <summary>
            ''' String properties start as Nothing, not an empty string, so readers should check for
            ''' Nothing.
            ''' </summary>
            Public Property rodneCislo As String
            Public Property rozsahSp As String
            Public Property spZec As Integer
            Public Property spZel As Integer
            Public Property upZel As Integer
            Public Property vynimkaVz As String
            Public Property vzNp As Integer
            Public Property vzSpIpPvn As Integer
            Public Property vzUp As Integer
            Public Property vzIp As Integer
            Public Property vzPvn As Integer
            Public Property vzGp As Integer
            Public Property vzRfs As Integer
            Public Property gpZl As Integer
            Public Property rfsZl As Integer
            Public Property typZamestnanca As String
            Public Property subeh As String
            Public Property uuid As String
            ''' <summary>
            ''' The brackets only escape the identifier, so callers still use createdDate. Unset
            ''' Date properties hold Date.MinValue.
            ''' </summary>
            Public Property [createdDate] As Date
            Public Property createdBy As String
            Public Property lastUpdated As Date
            Public Property lastUpdatedBy As String
            Public Property obdobie As Integer

        End Class
    End Class
End Class
End Namespace
