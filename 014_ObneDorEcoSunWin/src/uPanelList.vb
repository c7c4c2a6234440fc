''' <summary>
''' Keeps a private list of uPanelListItem objects; one setup routine enables auto-scrolling and a
''' fixed single border.
''' </summary>
Public Class uPanelList

    Private items As New List(Of uPanelListItem)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub ain()
        InitializeComponent()

        Me.AutoScroll = True
        BorderStyle = BorderStyle.FixedSingle
    End Sub

    Public Sub AddItem(lItem As uPanelListItem)

    End Sub
End Class
