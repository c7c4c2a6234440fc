Imports DevExpress.Xpo

''' <summary>
''' Written from its callers (041 GenerovanieMailSablona records a sent mail, the event window opens it): the name of
''' the .eml file the sent mail was saved as, in the folder of saved mails.
''' </summary>
Partial Public Class tUdalostZaznam

    Private _SuborEml As String
    <Size(255), ShowInGrid(InGrid.Hidden)>
    Public Property SuborEml As String
        Get
            Return _SuborEml
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SuborEml), _SuborEml, value)
        End Set
    End Property
End Class
