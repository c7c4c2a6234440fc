''' <summary>
''' Stores a list of years and an array of months given to the constructor, and builds a number
''' format string with a requested count of decimal places.
''' </summary>
Public Class PomPamObdobieAIne
    Dim vsetkyMesiace() As Integer
    Dim vsetkyRoky As List(Of Integer)
    Sub New(ByVal lvsetkyRoky As List(Of Integer), ByVal lvsetkyMesiace() As Integer)
        vsetkyRoky = lvsetkyRoky
        vsetkyMesiace = lvsetkyMesiace
    End Sub

    Public Function NastavFormatCisla(ByVal PocetDesatinnychMiest As Byte) As String

        ' Spaces group the integer part in threes, and the final 0 before the point keeps at least
        ' one integer digit; Replicate supplies the decimal part.
        Dim Format As String = "# ### ##0." & ObneDor.Fw.Base.Retazce.Replicate("0", PocetDesatinnychMiest)

        Return Format
    End Function

End Class
