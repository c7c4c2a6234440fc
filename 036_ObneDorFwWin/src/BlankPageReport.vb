''' <summary>
''' Blank A4 print template: 2100 x 2970 tenths of a millimetre.
''' </summary>
Public Class BlankPageReport

End Class
