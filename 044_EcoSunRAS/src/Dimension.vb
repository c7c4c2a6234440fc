''' <summary>
''' Parse "0,450m" => Unit || UnitCount
''' </summary>
Public Class Dimension

    Public Property Unit As String

    ''' <summary>
    ''' Example: "0,450m" gives Unit "m" and UnitCount 0.450.
    ''' </summary>
    Public Property UnitCount As Decimal

End Class
