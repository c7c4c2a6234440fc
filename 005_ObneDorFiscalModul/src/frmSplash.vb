''' <summary>
''' A class whose body declares no fields, methods or event handlers.
''' </summary>
Public Class frmSplash

End Class
