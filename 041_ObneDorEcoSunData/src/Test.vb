''' <summary>
''' Declares a contract with a single read-write ImageX value of type Object.
''' </summary>
Public Interface Test
    Property ImageX As Object
End Interface
