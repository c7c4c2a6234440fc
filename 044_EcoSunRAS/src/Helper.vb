''' <summary>
''' Base of the document helpers (DokladHelper: orders, quotes, Retino returns). Each helper keeps the data
''' environment of its own DataId; what they share as documents is in DokladHelper.
''' </summary>
Public Class Helper
End Class
