' Shows address suggestions from a Places web service as the user types, and can fetch full
' details for the chosen suggestion. When the text has at least three characters, AutoSuggest
' starts a background task that calls SearchPlacesSync, reusing one session token across
' keystrokes. AutoSuggestComplete stores the returned predictions in _lastResults. When EditValue
' changes, the token is cleared, and GetSelectedPlaceDetails matches the edit value's place_id
' against _lastResults before GetPlaceDetails requests the address parts. Failures in either
' request are caught and posted to the UI thread as the SearchError event instead of being thrown.
Imports DevExpress.XtraEditors
Imports System.Threading
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms

<System.ComponentModel.ToolboxItem(True)>
Public Class GooglePlacesLookUpEdit2
    Inherits bLookUpEdit

    ''' <summary>
    ''' The key is sent in the X-Goog-Api-Key header of both requests; when it is empty, AutoSuggest
    ''' returns an empty list without making any request.
    ''' </summary>
    Const ApiKluc = "YOUR_GOOGLE_PLACES_API_KEY"

    ' ==========================================================================
    Private _lastResults As New List(Of PlacePrediction)
    ''' <summary>
    ''' A GUID created on the first real query of a typing round and reused by every autocomplete
    ''' request until short input or an EditValue change clears it.
    ''' </summary>
    Private _sessionToken As String ' pre fakturačné účely vhodné

    ' ==========================================================================
    Public Event SearchError As EventHandler(Of ErrorEventArgs)

    ' ==========================================================================
    Public Sub New()
        MyBase.New()

        ' --- Nastavenia pre lepší zážitok ---
        Properties.TextEditStyle = TextEditStyles.Standard
        ' AutoSuggest mode makes the editor raise AutoSuggest with the typed text rather than
        ' filtering a fixed data source, and ImmediatePopup opens the list as soon as results
        ' arrive.
        Properties.SearchMode = SearchMode.AutoSuggest
        Properties.AutoSearchColumnIndex = 0 ' Hľadať v prvom (a jedinom) stĺpci
        Properties.DisplayMember = "description"
        ' With no ValueMember the selected row object itself becomes EditValue, which
        ' GetSelectedPlace relies on when it reads place_id from it.
        Properties.ValueMember = "" ' Value bude celý objekt
        TryCast(Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        TryCast(Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
        TryCast(Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Začnite písať adresu..."

        Properties.Columns.Clear() ' Stĺpce sú zbytočné pri AutoSuggest, ale môžete ich nastaviť

        ' Lets text that matches no list row stay in the editor as its value.
        Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.True

        TryCast(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True

        Properties.TextEditStyle = TextEditStyles.Standard
    End Sub

    ''' <summary>
    ''' Registering with the designer's container ties this control's disposal to the owning form's
    ''' components.
    ''' </summary>
    Public Sub New(container As System.ComponentModel.IContainer)
        Me.New() ' Zavolá štandardný konštruktor
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Private Sub GooglePlacesLookUpEdit_AutoSuggest(sender As Object, e As LookUpEditAutoSuggestEventArgs) Handles Me.AutoSuggest
        Dim text As String = e.Text

        ' Input of one or two characters, such as "Ko", gets an empty list, and the token is
        ' cleared so the next real query starts a new session.
        If String.IsNullOrWhiteSpace(text) OrElse text.Length < 3 OrElse String.IsNullOrEmpty(ApiKluc) Then
            Me._sessionToken = Nothing
            ' A task must still be assigned even for no results, because the editor reads its
            ' outcome in AutoSuggestComplete.
            e.QuerySuggestions = System.Threading.Tasks.Task.Run(Function() As ICollection
                                                                     Return New List(Of PlacePrediction)()
                                                                 End Function)
            Return
        End If

        If String.IsNullOrEmpty(Me._sessionToken) Then
            Me._sessionToken = Guid.NewGuid().ToString()
        End If

        ' The lambda runs on the thread pool and captures the local text, not e; the cancellation
        ' token stops a query that has been superseded before it starts.
        e.QuerySuggestions = System.Threading.Tasks.Task.Run(Function() As ICollection
                                                                 Return SearchPlacesSync(text, Me._sessionToken)
                                                             End Function, e.CancellationToken)
    End Sub

    Private Sub GooglePlacesLookUpEdit_AutoSuggestComplete(sender As Object, e As LookUpEditAutoSuggestCompleteEventArgs) Handles Me.AutoSuggestComplete
        ' Toto sa vykoná na UI vlákne, keď je vyhľadávanie dokončené


        Dim suggestions = e.QuerySuggestions.Result
        ' The Cast to PlacePrediction holds because both branches of AutoSuggest produce a List(Of
        ' PlacePrediction).
        If suggestions IsNot Nothing Then
            ' DevExpress automaticky nastaví DataSource popupu na tieto výsledky
            ' Môžeme si ich uložiť pre prípadné ďalšie použitie
            _lastResults = suggestions.Cast(Of PlacePrediction)().ToList()
        Else
            _lastResults = New List(Of PlacePrediction)()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a pool thread and never throws: any failure is reported through SearchError, and the
    ''' list built so far is returned, which is usually empty.
    ''' </summary>
    Private Function SearchPlacesSync(input As String, sessionToken As String) As List(Of PlacePrediction)
        Dim results As New List(Of PlacePrediction)()
        Dim url As String = bButtonEditGooglePlaces.AdresaSluzby & "places:autocomplete"
        Dim body As String
        Dim data() As Byte
        Dim request As System.Net.HttpWebRequest

        Try
            ' Doubled braces produce literal braces, so "Hlavná 1" becomes {"input":"Hlavná
            ' 1","languageCode":"sk","sessionToken":"<guid>"}.
            body = $"{{""input"":""{input}"",""languageCode"":""sk"",""sessionToken"":""{sessionToken}""}}"
            data = System.Text.Encoding.UTF8.GetBytes(body)

            request = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json"
            request.Headers.Add("X-Goog-Api-Key", ApiKluc)
            ' The length is the UTF-8 byte count, not the character count; "Hlavná" is 6
            ' characters but 7 bytes.
            request.ContentLength = data.Length

            Using requestStream = request.GetRequestStream()
                requestStream.Write(data, 0, data.Length)
            End Using

            ' GetResponse throws a WebException on an error status, which lands in the Catch
            ' below.
            Using httpResponse = CType(request.GetResponse(), System.Net.HttpWebResponse)
                Using reader = New StreamReader(httpResponse.GetResponseStream())
                    Dim responseText = reader.ReadToEnd()
                    Debug.WriteLine(responseText)


                    Dim responseObject = JObject.Parse(responseText)
                    ' Suggestions is an array whose entries may hold placePrediction with placeId
                    ' and text.text; entries without placePrediction are skipped.
                    Dim suggestions = responseObject("suggestions")

                    If suggestions IsNot Nothing Then
                        For Each suggestion In suggestions
                            Dim predictionObj = suggestion("placePrediction")
                            If predictionObj Is Nothing Then Continue For
                            Dim placeId As String = predictionObj("placeId")
                            Dim description As String = predictionObj("text")?("text")

                            ' An entry needs both an id and display text; one with an id but no
                            ' text is dropped.
                            If Not String.IsNullOrEmpty(placeId) AndAlso Not String.IsNullOrEmpty(description) Then
                                results.Add(New PlacePrediction With {
                                .place_id = placeId,
                                .description = description
                            })
                            End If
                        Next
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Zachytíme chybu a "vystrelíme" ju na UI vlákno
            ' aby ju mohol spracovať program ktorý to bude volať
            If IsHandleCreated Then BeginInvoke(Sub() RaiseEvent SearchError(Me, New ErrorEventArgs(ex)))
        End Try

        Return results
    End Function

    ''' <summary>
    ''' Runs synchronously on the caller's thread, including the UI thread when called from
    ''' OnEditValueChanged. It returns Nothing for an empty id or on any failure, after raising
    ''' SearchError.
    ''' </summary>
    Public Function GetPlaceDetails(placeId As String) As PlaceDetails
        If String.IsNullOrEmpty(placeId) Then Return Nothing

        Try
            Dim url As String = $"{bButtonEditGooglePlaces.AdresaSluzby}places/{placeId}?languageCode=sk"
            Dim request = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
            request.Method = "GET"
            request.ContentType = "application/json"
            request.Headers.Add("X-Goog-Api-Key", ApiKluc)
            ' The field mask limits the response to the four fields parsed below; Description is
            ' therefore filled in later by GetSelectedPlaceDetails.
            request.Headers.Add("X-Goog-FieldMask", "id,formattedAddress,location,addressComponents")

            Using httpResponse = CType(request.GetResponse(), System.Net.HttpWebResponse)
                Using reader = New StreamReader(httpResponse.GetResponseStream())
                    Dim responseText = reader.ReadToEnd()
                    Debug.WriteLine(responseText)

                    Dim data = JObject.Parse(responseText)

                    Dim details As New PlaceDetails()
                    details.PlaceId = data("id")
                    details.FormattedAddress = data("formattedAddress")

                    If data("location") IsNot Nothing Then
                        Dim locationData = data("location")
                        ' Coordinates stay Nothing when absent, so callers can tell a missing
                        ' location from 0,0.
                        If locationData("latitude") IsNot Nothing Then details.Latitude = CDbl(locationData("latitude"))
                        If locationData("longitude") IsNot Nothing Then details.Longitude = CDbl(locationData("longitude"))
                    End If

                    Dim components = data("addressComponents")
                    If components IsNot Nothing Then
                        ' Each component fills the first matching property in the order route,
                        ' street_number, locality, postal_code, country. A later component with
                        ' the same type overwrites an earlier one. For example, types ["locality"]
                        ' with longText "Bratislava" sets City.
                        For Each component In components
                            Dim longName As String = component("longText")
                            Dim types As New List(Of String)
                            If component("types") IsNot Nothing Then
                                For Each t In component("types") : types.Add(CStr(t)) : Next
                            End If

                            If types.Contains("route") Then
                                details.Street = longName
                            ElseIf types.Contains("street_number") Then
                                details.StreetNumber = longName
                            ElseIf types.Contains("locality") Then
                                details.City = longName
                            ElseIf types.Contains("postal_code") Then
                                details.PostalCode = longName
                            ElseIf types.Contains("country") Then
                                details.Country = longName
                            End If
                        Next
                    End If
                    Return details
                End Using
            End Using
        Catch ex As Exception
            ' Zachytíme chybu a "vystrelíme" ju na UI vlákno
            ' aby ju mohol spracovať program ktorý to bude volať
            If IsHandleCreated Then BeginInvoke(Sub() RaiseEvent SearchError(Me, New ErrorEventArgs(ex)))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Combines the selected prediction with a details request and copies the prediction's
    ''' description onto the result, since the details response carries none.
    ''' </summary>
    Public Function GetSelectedPlaceDetails() As PlaceDetails
        ' 1. Získať vybraný objekt PlacePrediction
        Dim selectedPrediction = GetSelectedPlace()

        ' 2. Ak je odpoveď úspešná, načítať detaily
        If selectedPrediction IsNot Nothing AndAlso Not String.IsNullOrEmpty(selectedPrediction.place_id) Then
            Dim details = GetPlaceDetails(selectedPrediction.place_id)
            If details IsNot Nothing Then
                ' Doplníme popis, ak by ste ho potrebovali
                details.Description = selectedPrediction.description
            End If
            Return details
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Reads place_id from EditValue through late binding and returns the matching entry of
    ''' _lastResults, or Nothing when none matches.
    ''' </summary>
    Public Function GetSelectedPlace() As PlacePrediction
        If Me.EditValue Is Nothing OrElse _lastResults Is Nothing Then Return Nothing

        Dim selectedPlaceId As String = If(Not IsDBNull(Me.EditValue) AndAlso Not Me.EditValue Is Nothing, Me.EditValue.place_id.ToString, "")
        Return _lastResults.FirstOrDefault(Function(p) p.place_id = selectedPlaceId)
    End Function


    ''' <summary>
    ''' The base call runs first so value-change handlers see the new value. Then the token is reset
    ''' and details are fetched synchronously, so each change that matches a prediction makes a
    ''' network request.
    ''' </summary>
    Protected Overrides Sub OnEditValueChanged()
        MyBase.OnEditValueChanged()

        ' Reset session tokenu po každom platnom výbere (možno to nepotrebujete
        ' ale každé ďalšie písanie je nová session)
        Me._sessionToken = Nothing

        ' vráti detaily o vybraní z Google PLaces
        Dim selectedDetails As PlaceDetails = GetSelectedPlaceDetails()

        If selectedDetails IsNot Nothing Then
            Dim CelaAdresa As String = selectedDetails.FormattedAddress  ' celá adresa
            Dim Mesto As String = selectedDetails.City                   ' mesto
            Dim Krajina As String = selectedDetails.Country              ' krajina
        End If
    End Sub

End Class

''' <summary>
''' The lower-case property names are the ones the editor binds to: DisplayMember "description", and
''' place_id read by GetSelectedPlace.
''' </summary>
Public Class PlacePrediction
    Property place_id As String
    Property description As String
End Class

' Pomocná trieda pre detailné informácie o adrese
Public Class PlaceDetails
    ''' <summary>
    ''' Filled by GetPlaceDetails from the id, formattedAddress, location and addressComponents
    ''' fields; any field missing from the response stays Nothing.
    ''' </summary>
    Property PlaceId As String
    Property Description As String
    Property FormattedAddress As String
    Property Latitude As Double?
    Property Longitude As Double?
    Property Street As String
    Property StreetNumber As String
    Property City As String
    Property PostalCode As String
    Property Country As String
End Class
