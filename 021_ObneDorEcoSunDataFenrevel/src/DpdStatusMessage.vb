''' <summary>
''' Holds a parcel's current DPD status. The scan code text is trimmed of leading zeros and matched
''' against the known codes to set a readable Message; a matched code is converted to an integer and
''' kept as MessageType only when the enum defines that value, and otherwise becomes UnknownStatus.
''' SetTimeAndMessage is public so that a later row for the same parcel can overwrite the time and
''' status while ParcelNumber stays fixed.
''' </summary>
<DebuggerDisplay("{Time}: {ParcelNumber} -> {Message}")>
Public Class DpdStatusMessage
    Public Time As DateTime
    Public ReadOnly ParcelNumber As String
    Public MessageType As MessageType
    Public Message As String

    Sub New(time As DateTime, parcelNumber As String, scanCodeText As String)
        Me.ParcelNumber = parcelNumber
        SetTimeAndMessage(time, scanCodeText)
    End Sub

    Sub SetTimeAndMessage(time As DateTime, scanCodeText As String)
        Me.Time = time
        Dim success = True
        ' For example, "013" trims to "13" and gives the Delivered text, while "0" or an empty
        ' code trims to an empty string and falls through to Unknown status.
        Select Case scanCodeText.TrimStart("0")

            Case "1"
                Me.Message = "Consolidation"

            Case "2"
                Me.Message = "Inbound"

            Case "3"
                Me.Message = "Out for delivery"

            Case "4"
                Me.Message = "Driver´s return"

            Case "5"
                Me.Message = "Pick-up"

            Case "6"
                Me.Message = "System return"

            Case "8"
                Me.Message = "Warehouse"

            Case "9"
                Me.Message = "Inbound Exception"

            Case "10"
                Me.Message = "HUB scan"

            Case "12"
                Me.Message = "Customs clearance process"

            Case "13"
                Me.Message = "Delivered"

            Case "14"
                Me.Message = "Delivery attempt Not successful"

            Case "15"
                Me.Message = "Driver´s pick-up"

            Case "17"
                Me.Message = "Export / Import cleared"

            Case "18"
                Me.Message = "Additional Information(only usable With info container Or free text)"

            Case "20"
                Me.Message = "Loading"

            Case "23"
                Me.Message = "Delivered to pickup point"

            Case Else
                Me.Message = "Unknown status"
                success = False
        End Select

        If success Then
            ' CInt takes the untrimmed text, but leading zeros do not change the number, so "013"
            ' becomes 13.
            Dim integerValue = CInt(scanCodeText)
            Me.MessageType = If(System.Enum.IsDefined(GetType(MessageType), integerValue), integerValue, ObneDor.EcoSun.Data.Fenrevel.MessageType.UnknownStatus)
        Else
            Me.MessageType = ObneDor.EcoSun.Data.Fenrevel.MessageType.UnknownStatus
        End If
    End Sub

    ''' <summary>
    ''' Shadows hides Object.ToString rather than overriding it, so this text appears only when the
    ''' call is made through a DpdStatusMessage-typed reference.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return $"{Time}: {ParcelNumber} -> {Message}"
    End Function

End Class
