' Represents one API call's outcome, either a success carrying a value or a failure carrying a
' message, status code, optional parsed APIError and exception. Both private constructors are
' reached only through shared factories, whose names fix the ResponseReceived, OutcomeUncertain
' and IsFromCache flags. Those flags are what EfakturaOdoslaniePravidla.Vyhodnot reads to classify
' a send attempt. AsFailure re-types an existing failure for another payload type.
' SChybouVyhodnotenia turns a success into a failure while keeping its value.
Imports Newtonsoft.Json

Public Class APISAPIResult(Of T)
    Public ReadOnly Property IsSuccess As Boolean
    Public ReadOnly Property URL As String
    Public ReadOnly Property RequestObject As Object
    Public ReadOnly Property Value As T
    Public ReadOnly Property ErrorMessage As String
    Public ReadOnly Property FullError As APIError

    ''' <summary>
    ''' Serialized again on each read. When FullError is Nothing, as for every success, Newtonsoft
    ''' returns the text "null".
    ''' </summary>
    Public ReadOnly Property FullErrorStr As String
        Get
            Return JsonConvert.SerializeObject(FullError)
        End Get
    End Property

    Public ReadOnly Property StatusCode As Net.HttpStatusCode
    Public ReadOnly Property Exception As Exception
    Public ReadOnly Property ResponseReceived As Boolean
    ''' <summary>
    ''' Set True only by FailureUncertain and copied by AsFailure. Vyhodnot treats it as overriding
    ''' every other flag.
    ''' </summary>
    Public ReadOnly Property OutcomeUncertain As Boolean
    Public ReadOnly Property IsFromCache As Boolean

    ''' <summary>
    ''' Success constructor: ErrorMessage becomes empty and FullError and Exception stay Nothing.
    ''' Only SuccessFromCache passes isFromCache True.
    ''' </summary>
    Private Sub New(url As String, value As T, statusCode As Net.HttpStatusCode, pRequestObject As Object, responseReceived As Boolean, Optional isFromCache As Boolean = False)
        Me.IsSuccess = True
        Me.Value = value
        Me.StatusCode = statusCode
        Me.ErrorMessage = String.Empty
        Me.URL = url
        Me.RequestObject = pRequestObject
        Me.ResponseReceived = responseReceived
        Me.OutcomeUncertain = False
        Me.IsFromCache = isFromCache
    End Sub

    ''' <summary>
    ''' Failure constructor: Value is reset to the default of T, so callers must not read it after a
    ''' failure.
    ''' </summary>
    Private Sub New(url As String, statusCode As Net.HttpStatusCode, errorMessage As String, errorApi As APIError, ex As Exception,
               pRequestObject As Object, responseReceived As Boolean, outcomeUncertain As Boolean)
        Me.IsSuccess = False
        Me.Value = Nothing ' Predvolená hodnota pre chybný výsledok.
        Me.StatusCode = statusCode
        Me.ErrorMessage = errorMessage
        Me.FullError = errorApi
        Me.Exception = ex
        Me.URL = url
        Me.RequestObject = pRequestObject
        Me.ResponseReceived = responseReceived
        Me.OutcomeUncertain = outcomeUncertain
    End Sub

    ''' <summary>
    ''' Leaves URL empty and ResponseReceived False. For a result that came from a real HTTP reply,
    ''' use SuccessFromResponse.
    ''' </summary>
    Public Shared Function Success(value As T, statusCode As Net.HttpStatusCode) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(String.Empty, value, statusCode, Nothing, False)
    End Function

    Public Shared Function Success(value As T, statusCode As Net.HttpStatusCode, url As String, Optional pRequestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, value, statusCode, pRequestObject, False)
    End Function

    ''' <summary>
    ''' The only success factory that sets ResponseReceived True.
    ''' </summary>
    Public Shared Function SuccessFromResponse(value As T, statusCode As Net.HttpStatusCode, url As String, Optional pRequestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, value, statusCode, pRequestObject, True)
    End Function

    ''' <summary>
    ''' Marks the result IsFromCache with ResponseReceived False and no request object.
    ''' </summary>
    Public Shared Function SuccessFromCache(value As T, statusCode As Net.HttpStatusCode, url As String) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, value, statusCode, Nothing, False, True)
    End Function

    ''' <summary>
    ''' All three Failure overloads set ResponseReceived and OutcomeUncertain False. Vyhodnot
    ''' therefore classifies such results as NebolOdoslany, whatever the status code.
    ''' </summary>
    Public Shared Function Failure(statusCode As Net.HttpStatusCode, errorMessage As String) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(String.Empty, statusCode, errorMessage, Nothing, Nothing, Nothing, False, False)
    End Function

    Public Shared Function Failure(statusCode As Net.HttpStatusCode, errorMessage As String, ex As Exception, Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(String.Empty, statusCode, errorMessage, Nothing, ex, requestObject, False, False)
    End Function

    Public Shared Function Failure(statusCode As Net.HttpStatusCode, errorMessage As String, errorAPI As APIError, url As String, Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, statusCode, errorMessage, errorAPI, Nothing, requestObject, False, False)
    End Function

    ''' <summary>
    ''' Sets ResponseReceived True. In Vyhodnot, a 409 becomes KonfliktIdempotencie. A 400, 401, 403
    ''' or 422 becomes DefinitivneOdmietnuty only when errorAPI is not Nothing.
    ''' </summary>
    Public Shared Function FailureFromResponse(statusCode As Net.HttpStatusCode, errorMessage As String, errorAPI As APIError, url As String, Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, statusCode, errorMessage, errorAPI, Nothing, requestObject, True, False)
    End Function

    Public Shared Function FailureFromResponse(statusCode As Net.HttpStatusCode, errorMessage As String, url As String, Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, statusCode, errorMessage, Nothing, Nothing, requestObject, True, False)
    End Function

    ''' <summary>
    ''' The caller chooses responseReceived. OutcomeUncertain is forced True, so Vyhodnot yields
    ''' VysledokNeznamy even for a 4xx status.
    ''' </summary>
    Public Shared Function FailureUncertain(statusCode As Net.HttpStatusCode, errorMessage As String, ex As Exception, url As String, responseReceived As Boolean, Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
        Return New APISAPIResult(Of T)(url, statusCode, errorMessage, Nothing, ex, requestObject, responseReceived, True)
    End Function

    ''' <summary>
    ''' A blank or whitespace url keeps the current URL. IsFromCache is not carried over because the
    ''' failure constructor never sets it. A success is refused because its T value cannot become a
    ''' TNew.
    ''' </summary>
    Public Function AsFailure(Of TNew)(Optional url As String = "") As APISAPIResult(Of TNew)
        If Me.IsSuccess Then
            Throw New InvalidOperationException("Nemožno konvertovať úspešný výsledok na chybu.")
        End If

        Return New APISAPIResult(Of TNew)(If(String.IsNullOrWhiteSpace(url), Me.URL, url), Me.StatusCode, Me.ErrorMessage, Me.FullError, Me.Exception, Me.RequestObject, Me.ResponseReceived, Me.OutcomeUncertain)
    End Function

    ''' <summary>
    ''' Keeps the success's Value, URL, request object and cache/response flags. FullError and
    ''' Exception stay Nothing and OutcomeUncertain stays False.
    ''' </summary>
    Private Sub New(pOdpoved As APISAPIResult(Of T), chyba As String, statusCode As Net.HttpStatusCode?)
        Me.IsSuccess = False
        Me.Value = pOdpoved.Value
        Me.StatusCode = If(statusCode.HasValue, statusCode.Value, pOdpoved.StatusCode)
        Me.ErrorMessage = chyba
        Me.URL = pOdpoved.URL
        Me.RequestObject = pOdpoved.RequestObject
        Me.ResponseReceived = pOdpoved.ResponseReceived
        Me.IsFromCache = pOdpoved.IsFromCache
    End Sub

    ''' <summary>
    ''' Example: SuccessFromResponse(value, 200, url) followed by SChybouVyhodnotenia("x") gives
    ''' IsSuccess False, StatusCode 200 and the same Value. Vyhodnot then returns VysledokNeznamy,
    ''' because a response was received but there is no 409 and no FullError. From a plain Success
    ''' it would return NebolOdoslany.
    ''' </summary>
    Public Function SChybouVyhodnotenia(chyba As String, Optional statusCode As Net.HttpStatusCode? = Nothing) As APISAPIResult(Of T)
        If Not Me.IsSuccess Then
            Throw New InvalidOperationException("Chybu vyhodnotenia možno pripojiť iba k rozpoznanej úspešnej odpovedi.")
        End If

        Return New APISAPIResult(Of T)(Me, chyba, statusCode)
    End Function
End Class
