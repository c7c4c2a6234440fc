''' <summary>
''' Empty base class: the constructor ignores its form, and Start, Stop and OknoZobrazit do nothing.
''' </summary>
Public Class MeranieCasuBase

    Public Sub New(pForm As Form)

    End Sub


    Public Overridable Sub Start()


    End Sub

    Public Overridable Sub [Stop]()


    End Sub


    Public Overridable Sub OknoZobrazit()


    End Sub


End Class
