''' <summary>
''' Declares an empty public class that has no members or logic.
''' </summary>
Public Class DataProperties

End Class
