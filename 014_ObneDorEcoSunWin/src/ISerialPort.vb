''' <summary>
''' Reduces a serial port to opening, polling and reading text, closing and disposing.
''' </summary>
Public Interface ISerialPort
    Sub Open()
    Sub Close()
    Function IsOpen() As Boolean
    Function BytesToRead() As Integer
    Function ReadExisting() As String
    Sub Dispose()
End Interface
