' Defines the data shapes exchanged with the Calririo shipping API. The outgoing payload carries
' the recipient, cash-on-delivery, notification and package details. Each response type derives
' from a generic base that decides whether a call failed and builds one readable error text. To do
' that, the base hands off to whichever error detail is present: a typed validation result, an
' array of failed records, or else the title and detail. The error types implement
' CalririoIErrorDescription so that the base can ask each one for its message text. Tracking data
' reuses the whole shipment shape and adds an id and a tracking record.
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API.Models
Imports ObneDor.EcoSun.Data.Fenrevel.DTO
Imports DevExpress.Xpo.Logger
Imports ObneDor.Fw.Base

Namespace Calririo.API.Models

    Public Class CalririoShipmentData
        Public Property ReferenceNumber As String
        Public Property ExternalReference As String
        Public Property RecipientAddress As RecipientAddress
        Public Property Shipment As Shipment
        Public Property CodPrice As CodPrice
        Public Property Notifications As Notifications
        Public Property Packages As Package()
        Public Property Parameters As Parameter()
    End Class

    Public Class Shipment
        ''' <summary>
        ''' Nullable doubles let an unset price be told apart from a zero price. The shipping date
        ''' is kept as text, so no date format is enforced here.
        ''' </summary>
        Public Property TotalPrice As Double?
        Public Property Currency As String
        Public Property ShippingDate As String
        Public Property Note As String
        Public Property DriverNote As String
        Public Property PackageDescription As String
    End Class

    Public Class RecipientAddress
        Public Property RecipientName As String
        Public Property CompanyName As String
        Public Property Street As String
        Public Property StreetDetail As String
        Public Property ZipCode As String
        Public Property City As String
        Public Property CountryCode As String
        Public Property Phone As String
        Public Property Email As String
        Public Property ParcelShopId As String
    End Class

    Public Class CodPrice
        Public Property Value As Double?
        Public Property Currency As String
        Public Property VariableSymbol As String
    End Class

    Public Class Notifications
        Public Property Email As Boolean
        Public Property Phone As Boolean
        Public Property Sms As Boolean
    End Class

    Public Class Package
        Public Property Cover As String
        Public Property Weight As Double?
        Public Property Volume As Double?
        Public Property Length As Double?
        Public Property Height As Double?
        Public Property Width As Double?

    End Class

    Public Class ErrorMessage
        Public Property status As String
        ''' <summary>
        ''' The name is in brackets because Property is a reserved word in Visual Basic.
        ''' </summary>
        Public Property [property] As String
        Public Property message As String
    End Class

    Public Class FailedData
        Implements CalririoIErrorDescription
        Public Property referenceNumber As String
        Public Property referenceSource As String
        Public Property ErrorMessage As String
        Public Property originalMessage As String
        Public Property errorCode As String
        Public Property information As String()

        Public Function GetAllErrors() As String Implements CalririoIErrorDescription.GetAllErrors
            ' Joins a one-element array, so the result is always a single line such as "R1: bad
            ' zip".
            Return String.Join(vbNewLine, {String.Format("{0}: {1}", referenceNumber, Me.ErrorMessage)})
        End Function
    End Class
    ''' <summary>
    ''' E is constrained to CalririoIErrorDescription so that GetAllErrors can be called on
    ''' validationResult.
    ''' </summary>
    Public Class CalririoApiResponseBase(Of E As CalririoIErrorDescription)
        Public Property Title As String
        Public Property Detail As String
        Public Property validationResult As E
        Public Property failed As FailedData()

        Public ReadOnly Property HaveErrors As Boolean
            Get
                ' Only a non-empty Title or at least one failed entry counts as an error. A
                ' response that carries just a validationResult or a Detail reports no errors.
                Return Not String.IsNullOrEmpty(Title) OrElse (failed IsNot Nothing AndAlso failed.Count > 0)
            End Get
        End Property


        Public Function GetAllErrors() As String
            ' Callers get fixed text rather than an empty string here, so they should test
            ' HaveErrors instead of the returned text.
            If Not HaveErrors Then Return "No errors!"
            Dim sb As New System.Text.StringBuilder()
            ' Title is appended even when it is empty. That gives a blank first line when only
            ' failed entries raised the error.
            sb.AppendLine(Title)
            ' The branches are exclusive: validationResult wins over failed. The fixed
            ' configuration message is added only when neither of them is present.
            If validationResult IsNot Nothing Then
                sb.AppendLine(validationResult.GetAllErrors())
            ElseIf failed IsNot Nothing Then
                failed.ToList().ForEach(Sub(x)
                                            sb.AppendLine(x.GetAllErrors())
                                        End Sub)

            Else
                If Detail.IsNotEmpty Then sb.AppendLine(Detail)
                sb.AppendLine("Máte zle nastavené hodnoty v aplikácii Calririo, prosím prečítajte si dokumentáciu k vybranému kuriérovi a nastavte podľa ukážky.")

            End If
            Return sb.ToString()
        End Function

    End Class

    Public Class CalririoPostErrorData
        Implements CalririoIErrorDescription
        Public Property status As String
        Public Property referenceNumber As String
        Public Property messages As ErrorMessage()

        Public Function GetAllErrors() As String Implements CalririoIErrorDescription.GetAllErrors
            ' Writes one line per message as "property: message". An empty messages array yields
            ' an empty string.
            Return String.Join(vbNewLine, messages.Select(Function(m) $"{m.property}: {m.message}"))
        End Function

    End Class
    ''' <summary>
    ''' Describes one accepted order. Each property only wraps a private field, and referenceNumber
    ''' is stored in dTransactionNum.
    ''' </summary>
    Public Class CalririoOrderApiResponse

        Private dTransactionNum As String
        Public Property referenceNumber As String
            Get
                Return Me.dTransactionNum
            End Get
            Set(value As String)
                Me.dTransactionNum = value
            End Set
        End Property

        Private dId As String
        Public Property Id As String
            Get
                Return Me.dId
            End Get
            Set(value As String)
                Me.dId = value
            End Set
        End Property

        Private dReferenceSource As String
        Public Property referenceSource As String
            Get
                Return Me.dReferenceSource
            End Get
            Set(value As String)
                Me.dReferenceSource = value
            End Set
        End Property

        Private dShippingNumbers() As String
        Public Property shippingNumbers As String()
            Get
                Return Me.dShippingNumbers
            End Get
            Set(value As String())
                Me.dShippingNumbers = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Uses CalririoPostErrorData as the validation type, so errors from a posted batch are
    ''' formatted per message. The uploaded array lists the orders that were accepted.
    ''' </summary>
    Public Class CalririoOrdersApiResponse
        Inherits CalririoApiResponseBase(Of CalririoPostErrorData)

        Private dUploaded() As CalririoOrderApiResponse
        Public Property uploaded() As CalririoOrderApiResponse()
            Get
                Return Me.dUploaded
            End Get
            Set(value As CalririoOrderApiResponse())
                Me.dUploaded = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Inherits every shipment field and adds the tracking id and the tracking record.
    ''' </summary>
    Public Class CalririoTrackingData
        Inherits CalririoShipmentData

        Public Property Id As String
        Public Property shipmentTracking As TrackingShipmentData
    End Class
End Namespace
