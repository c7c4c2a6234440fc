Partial Public Class _bxtraFormRozlozenie

    ''' <summary>Builds the form's bar (BarManagerEdit with BarHlavny: functions, save, close, view).</summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
