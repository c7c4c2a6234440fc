''' <summary>
''' Wraps a single IcDPH string in one read-write property.
''' </summary>
Public Class IcDPHforList

 Private _icDPH As String

 Public Property IcDPH As String
  Get
   Return _icDPH
  End Get
  Set(value As String)
   _icDPH = value
  End Set
 End Property

End Class
