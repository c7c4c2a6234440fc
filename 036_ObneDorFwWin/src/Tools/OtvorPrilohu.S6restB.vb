Partial Public Class OtvorPrilohu
    ''' <summary>The panel of attachments this helper works on (the one given to the constructor).</summary>
    Protected ReadOnly Property PanelGridFile As uPanelGridFile
        Get
            Return oPanel
        End Get
    End Property
End Class
