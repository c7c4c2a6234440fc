''' <summary>
''' Overrides PoInit only to run the inherited initialization, adding nothing else.
''' </summary>
Public Class uPanelGridMobilnaAplikacia


    Public Overrides Sub PoInit()
        MyBase.PoInit()

    End Sub


End Class
