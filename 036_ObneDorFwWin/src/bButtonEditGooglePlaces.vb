' Adds address autocomplete from the Google Places service to a DevExpress button editor. Typing
' three or more characters restarts a debounce timer. Its tick sends the trimmed text to the
' autocomplete endpoint on a worker thread and lists the predictions in a popup form placed under
' the editor. A version counter and a suppress flag work together so that stale responses are
' dropped and text set by code does not start a new search. Picking an item, or leaving the editor
' with typed text but no picked place, stores a place id, rewrites the text and raises
' PlaceSelected. GetPlaceDetails then turns an id into address parts.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json.Linq
Imports System.ComponentModel
Imports System.Net

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.ButtonEdit)), System.ComponentModel.ToolboxItem(True)> Public Class bButtonEditGooglePlaces
    Inherits bButtonEdit
    Implements IHodnotaPamatat

    Private defController As DevExpress.Utils.ToolTipController

    ''' <summary>
    ''' Overriding ShowWithoutActivation lets the popup appear without taking activation, so the
    ''' editor keeps keyboard focus. Showing the popup therefore does not fire the owner's
    ''' Deactivate, which ShowPopup hooks before calling Show and which closes the popup.
    ''' </summary>
    Private Class GooglePlacesPopupForm
        Inherits DevExpress.XtraEditors.XtraForm

        Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Hodnoty nie sú automaticky, nutné si priradiť do property IHodnoty
    ''' </summary>
#Disable Warning CC0079 ' Property overrides element from interface "IHodnotaPamatat"
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
#Enable Warning CC0079 ' Property overrides element from interface "IHodnotaPamatat"

    ''' <summary>
    ''' Sent as the X-Goog-Api-Key header on every request. Searches on typing and on leave are
    ''' skipped when it is null or whitespace, but GetPlaceDetails does not check it.
    ''' </summary>
    <Browsable(True), Category("Google Places")>
    Public Property ApiKey As String = "YOUR_GOOGLE_PLACES_API_KEY"
    ''' <summary>Address of the places service (a setting, so a test can point it at a local stand-in).</summary>
    Public Shared Property AdresaSluzby As String = "https://places.googleapis.com/v1/"

#Disable Warning CC0099 ' Event does not follow EventHandler&lt;T&gt; pattern
    ''' <summary>
    ''' The thread this is raised on depends on the caller. Handlers on the UI thread raise it
    ''' there. SearchPlacesSync raises it inside Task.Run, so on a thread-pool thread.
    ''' GetPlaceDetails marshals it through BeginInvoke.
    ''' </summary>
    Public Event SearchError As EventHandler(Of System.IO.ErrorEventArgs)
#Enable Warning CC0099 ' Event does not follow EventHandler&lt;T&gt; pattern

#Disable Warning CC0099 ' Event does not follow EventHandler&lt;T&gt; pattern
    ''' <summary>
    ''' Raised with the chosen prediction only after SelectedPlaceId and Text already hold its
    ''' values.
    ''' </summary>
    Public Event PlaceSelected As EventHandler(Of PlacePrediction)
#Enable Warning CC0099 ' Event does not follow EventHandler&lt;T&gt; pattern

    ''' <summary>
    ''' popupForm and listBox are created together in ShowPopup and disposed together in ClosePopup,
    ''' so Nothing in either field means no popup is open.
    ''' </summary>
    Private popupForm As GooglePlacesPopupForm
    Private listBox As ListBoxControl

    ''' <summary>A Timer to 'debounce' the search calls against the server providing the search results</summary>
    Private WithEvents TypingTimer As Timer

    ''' <summary>
    ''' Reset to False on every show and close, so Enter confirms in ProcessCmdKey only after Up or
    ''' Down moved the selection in the current popup.
    ''' </summary>
    Private _usedArrowKeys As Boolean = False          ' dali sme šípkami výber? (logika Up/Down/Enter)
    Private _suppressAutocomplete As Boolean = False   ' blokuje prepisovanie textu počas „zvýraznenia“
    ''' <summary>
    ''' Example: tick A captures 1 and tick B captures 2. When A's response arrives, 1 differs from
    ''' 2, so A's results are dropped.
    ''' </summary>
    Private _searchVersion As Integer = 0              ' verzia hľadania, aby zahodil zastaralé odpovede

    ''' <summary>A reference to the current host form</summary>
    Private _hostForm As Form

    ''' <summary>A reference to the current modal control (such as a Modal Dialog or MessageBox) shown by the Host Form</summary>
    Private _ownerWindow As Form


    Public Sub New()
        MyBase.New()

        ' The Delete-glyph button is added only when the editor has no buttons yet.
        ' OnButtonClick_Clear reacts to a click on any button, not only this one.
        If Me.Properties.Buttons.Count = 0 Then
            Me.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Delete))
        End If

        AddHandler Me.EditValueChanged, AddressOf OnTextChanged_Autocomplete
        AddHandler Me.ButtonClick, AddressOf OnButtonClick_Clear

        ' kedy “pripnúť” host formu
        AddHandler Me.ParentChanged, AddressOf OnParentChanged_AttachHost

        ' The 300 ms interval is the debounce window. Each qualifying edit stops and restarts the
        ' timer, so only a pause in typing lets Tick fire a search.
        Me.TypingTimer = New Timer() With {.Interval = 300}

        AddHandler Me.Leave, AddressOf OnLeave_ResolvePlace
    End Sub


    ''' <summary>
    ''' ParentChanged can fire several times while the editor is nested into containers, and
    ''' FindForm returns Nothing until the chain reaches a form. The guard acts only when the top
    ''' form really changes. It moves the Deactivate, Move and Resize handlers to the new form, so a
    ''' form does not get the same handler twice.
    ''' </summary>
    Private Sub OnParentChanged_AttachHost(ByVal sender As Object, ByVal e As EventArgs)
        Dim f = Me.FindForm()
        If f Is Nothing OrElse f Is _hostForm Then Return

        If _hostForm IsNot Nothing Then
            RemoveHandler _hostForm.Deactivate, AddressOf AnyOwner_Deactivate
            RemoveHandler _hostForm.Move, AddressOf AnyOwner_MoveResize
            RemoveHandler _hostForm.Resize, AddressOf AnyOwner_MoveResize
        End If

        _hostForm = f
        AddHandler _hostForm.Deactivate, AddressOf AnyOwner_Deactivate
        AddHandler _hostForm.Move, AddressOf AnyOwner_MoveResize
        AddHandler _hostForm.Resize, AddressOf AnyOwner_MoveResize
    End Sub

    ''' <summary>
    ''' In an MDI container the active child is preferred as the popup owner, so the popup closes
    ''' when that child moves or deactivates. Otherwise the host form is used, and without a host
    ''' the result is Nothing. Exceptions from the MDI query are swallowed and fall back to the
    ''' host.
    ''' </summary>
    Private Function GetBestOwnerWindow() As Form
        If _hostForm Is Nothing Then Return Nothing
        Try
            If _hostForm.IsMdiContainer AndAlso _hostForm.ActiveMdiChild IsNot Nothing Then
                Return _hostForm.ActiveMdiChild
            End If
        Catch
        End Try
        Return _hostForm
    End Function

    ''' <summary>
    ''' Uses the same swap pattern as the host hook. When the owner is the host form itself, that
    ''' form carries both sets of handlers, and ClosePopup can run twice. A second ClosePopup finds
    ''' its fields already Nothing.
    ''' </summary>
    Private Sub HookOwnerWindow(ByVal owner As Form)
        If owner Is Nothing OrElse owner Is _ownerWindow Then Return

        If _ownerWindow IsNot Nothing Then
            RemoveHandler _ownerWindow.Deactivate, AddressOf AnyOwner_Deactivate
            RemoveHandler _ownerWindow.Move, AddressOf AnyOwner_MoveResize
            RemoveHandler _ownerWindow.Resize, AddressOf AnyOwner_MoveResize
        End If

        _ownerWindow = owner
        AddHandler _ownerWindow.Deactivate, AddressOf AnyOwner_Deactivate
        AddHandler _ownerWindow.Move, AddressOf AnyOwner_MoveResize
        AddHandler _ownerWindow.Resize, AddressOf AnyOwner_MoveResize
    End Sub

    ''' <summary>
    ''' The popup's screen position is fixed only in ShowPopup, so any deactivation, move or resize
    ''' of the host or owner closes the popup instead of repositioning it.
    ''' </summary>
    Private Sub AnyOwner_Deactivate(ByVal sender As Object, ByVal e As EventArgs)
        ClosePopup()
    End Sub
    Private Sub AnyOwner_MoveResize(ByVal sender As Object, ByVal e As EventArgs)
        ClosePopup()
    End Sub

    ''' <summary>
    ''' EditValueChanged also fires when code sets the value. The focus check tells user typing
    ''' apart from that: an unfocused change only stops the timer and keeps SelectedPlaceId. A
    ''' focused edit clears the id, because the text no longer names the chosen place. Example: "Ba"
    ''' closes the popup, while "Bra" restarts the timer.
    ''' </summary>
    Private Sub OnTextChanged_Autocomplete(ByVal sender As Object, ByVal e As EventArgs)
        If _suppressAutocomplete Then Return

        If Not Me.ContainsFocus Then
            Me.TypingTimer.Stop()
        Else
            Me.SelectedPlaceId = Nothing
            Dim query = Me.Text.Trim()
            Me.TypingTimer.Stop()
            If query.Length < 3 Then
                ClosePopup()
            Else
                Me.TypingTimer.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting EditValue to "" raises the change handler too. With focus held, an empty query also
    ''' leads to ClosePopup.
    ''' </summary>
    Private Sub OnButtonClick_Clear(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Me.EditValue = ""
        Me.SelectedPlaceId = Nothing
        ClosePopup()
    End Sub


    ''' <summary>
    ''' Runs only when no place was picked. It takes the first prediction for the typed text as the
    ''' best match. Await resumes on the UI thread, so Text and PlaceSelected are set and raised
    ''' there.
    ''' </summary>
    Private Async Sub OnLeave_ResolvePlace(sender As Object, e As EventArgs)
        If String.IsNullOrEmpty(Me.SelectedPlaceId) Then

            Dim tmpText = Me.Text.Trim()
            If tmpText.Length < 3 Then Return

            If String.IsNullOrWhiteSpace(ApiKey) Then Return

            Try
                ' Každé nové volanie vygeneruje nový sessiontoken
                Dim sessionToken = Guid.NewGuid().ToString()

                ' A fresh GUID session token is generated for each search call.
                Dim TempSearchResult = Await System.Threading.Tasks.Task.Run(Function() SearchPlacesSync(tmpText, sessionToken))

                If TempSearchResult Is Nothing OrElse TempSearchResult.Count = 0 Then Return

                Dim best As PlacePrediction = TempSearchResult(0)

                Me.SelectedPlaceId = best.place_id


                ' The suppress flag makes the change handler return at once, so this assignment
                ' neither clears the new id nor touches the timer.
                _suppressAutocomplete = True
                Me.Text = best.description
                _suppressAutocomplete = False

                RaiseEvent PlaceSelected(Me, best)

            Catch ex As Exception
                RaiseEvent SearchError(Me, New ErrorEventArgs(ex))
            End Try

        End If
    End Sub

    Private Async Sub TypingTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TypingTimer.Tick
        ' The timer is stopped first so that one pause in typing produces exactly one search.
        Me.TypingTimer.Stop()
        If _suppressAutocomplete Then Return

        Dim query = Me.Text.Trim()
        If query.Length < 3 Then Return

        If String.IsNullOrWhiteSpace(ApiKey) Then Return

        ' The version is taken before the await and compared after it.
        Dim version As Integer = System.Threading.Interlocked.Increment(_searchVersion)

        Try
            Dim sessionToken = Guid.NewGuid().ToString()

            Dim results = Await System.Threading.Tasks.Task.Run(Function() SearchPlacesSync(query, sessionToken))

            ' zahodíme odpoveď, ak medzitým prišlo nové hľadanie alebo sa zmenil text
            If _suppressAutocomplete Then Return
            If version <> _searchVersion Then Return
            ' Example: "Bratislava" is sent, then the user types " 1" before the next tick. The
            ' version still matches, but the text differs, so the old results are not shown.
            If Not String.Equals(Me.Text.Trim(), query, StringComparison.Ordinal) Then Return

            If results Is Nothing OrElse results.Count = 0 Then
                ClosePopup()
                Return
            End If

            ShowPopup(results)

        Catch ex As Exception
            RaiseEvent SearchError(Me, New ErrorEventArgs(ex))
        End Try
    End Sub

    ''' <summary>
    ''' An open popup is reused, and a new one is built only when the form or list box is missing or
    ''' disposed. Location and width are recomputed on every call because the editor may have moved
    ''' inside its form between searches.
    ''' </summary>
    Private Sub ShowPopup(ByVal predictions As List(Of PlacePrediction))
        Dim owner = GetBestOwnerWindow()
        HookOwnerWindow(owner)

        If popupForm Is Nothing OrElse popupForm.IsDisposed OrElse listBox Is Nothing OrElse listBox.IsDisposed Then
            popupForm = New GooglePlacesPopupForm() With {
                .FormBorderStyle = FormBorderStyle.FixedSingle,
                .StartPosition = FormStartPosition.Manual,
                .ShowInTaskbar = False,
                .ControlBox = False,
                .Text = "",
                .TopMost = False
            }

            listBox = New ListBoxControl() With {.Dock = DockStyle.Fill}
            AddHandler listBox.Click, AddressOf ListBox_Click
            AddHandler listBox.DoubleClick, AddressOf ListBox_DoubleClick
            AddHandler listBox.KeyDown, AddressOf ListBox_KeyDown

            popupForm.Controls.Add(listBox)

            If owner IsNot Nothing AndAlso Not owner.IsDisposed Then
                popupForm.Owner = owner
            End If

            popupForm.Width = Me.Width
            popupForm.Height = 120
            ' Show(owner) keeps the popup above its owner and ties its lifetime to it.
            popupForm.Show(owner)
        End If

        Dim p = Me.PointToScreen(New Point(0, Me.Height))
        popupForm.Location = p
        popupForm.Width = Me.Width

        ' Clearing DataSource first makes the list box rebind to the new prediction list instead
        ' of keeping the old binding.
        listBox.DataSource = Nothing
        listBox.DataSource = predictions
        listBox.DisplayMember = "description"
        listBox.ValueMember = "place_id"
        If listBox.ItemCount > 0 Then listBox.SelectedIndex = 0

        ' Height is clamped to 3–5 rows. One result gives Max(3,1)=3 and Min(5,3)=3 rows. Eight
        ' results give Min(5,8)=5 rows, and the rest scroll.
        Dim itemsCount As Integer = Math.Min(5, Math.Max(3, listBox.ItemCount))

        ' vypočítaj výšku položky
        Dim itemHeight As Integer = listBox.ItemHeight
        If itemHeight <= 0 Then
            ' When ItemHeight is not positive, the row height is estimated from the font height
            ' plus 6 pixels.
            itemHeight = CInt(listBox.Font.GetHeight()) + 6
        End If

        Dim extra As Integer = 4
        ' chromeHeight is the border height outside the client area, so the rows fit exactly.
        ' Example: itemHeight 18, chrome 2 and 3 rows give 54+2+4=60.
        Dim chromeHeight As Integer = popupForm.Height - popupForm.ClientSize.Height
        popupForm.Height = itemsCount * itemHeight + chromeHeight + extra

        _usedArrowKeys = False
        ' The focus call is posted through BeginInvoke so it runs after the Show messages, and
        ' typing continues in the editor.
        If Me.IsHandleCreated Then
            Me.BeginInvoke(DirectCast(Sub()
                                          Try
                                              Me.Focus()
                                          Catch
                                          End Try
                                      End Sub, MethodInvoker))
        End If

    End Sub

#Region "Popup a výber"

    Private Sub ListBox_Click(ByVal sender As Object,
                          ByVal e As EventArgs)
        ConfirmSelection()
    End Sub

    Private Sub ListBox_DoubleClick(ByVal sender As Object,
                                    ByVal e As EventArgs)
        ConfirmSelection()
    End Sub

    ''' <summary>
    ''' Handles keys when the list box itself has focus, for example after a click into it. There
    ''' Enter confirms without the arrow-key condition used in ProcessCmdKey.
    ''' </summary>
    Private Sub ListBox_KeyDown(ByVal sender As Object,
                                ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ConfirmSelection()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            ClosePopup()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. Bumping the version drops any search still in flight. Setting the
    ''' suppress flag before Text stops the change handler from clearing the new id. Stopping the
    ''' timer cancels a pending tick.
    ''' </summary>
    Private Sub ConfirmSelection()
        If listBox Is Nothing OrElse listBox.SelectedItem Is Nothing Then
            ClosePopup()
            Return
        End If

        System.Threading.Interlocked.Increment(_searchVersion)

        _suppressAutocomplete = True

        Me.TypingTimer.Stop()

        ' A selected item that is not a PlacePrediction changes nothing and only closes the popup.
        Dim sel = TryCast(listBox.SelectedItem, PlacePrediction)
        If sel IsNot Nothing Then
            Me.SelectedPlaceId = sel.place_id
            Me.Text = sel.description
            RaiseEvent PlaceSelected(Me, sel)
        End If

        ClosePopup()

        If Me.IsHandleCreated Then
            Me.BeginInvoke(DirectCast(Sub()
                                          Try
                                              Me.Select(Me.Text.Length, 0)
                                              Me.Focus()
                                          Catch
                                          End Try

                                          ' povolíme autocomplete až ked dobehne focus/selekcia
                                          _suppressAutocomplete = False
                                      End Sub, MethodInvoker))
        Else
            ' Without a handle the posted call would never run, so the flag is reset here.
            ' Otherwise it would stay True and block autocomplete for good.
            _suppressAutocomplete = False
        End If
    End Sub

    Private _selectedPlaceIda As String

    ''' <summary>
    ''' An empty value is what makes leaving the editor run OnLeave_ResolvePlace. Focused edits and
    ''' the clear button reset it.
    ''' </summary>
    <Browsable(False)>
    Public Property SelectedPlaceId As String
        Get
            Return _selectedPlaceIda
        End Get
        Set(value As String)
            _selectedPlaceIda = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The popup is destroyed rather than hidden, so the next ShowPopup builds a new one. Callers
    ''' invoke this even when nothing is open. The Nothing checks make that case do nothing beyond
    ''' resetting the arrow flag, and exceptions are swallowed.
    ''' </summary>
    Private Sub ClosePopup()
        _usedArrowKeys = False
        Try
            If listBox IsNot Nothing Then
                RemoveHandler listBox.Click, AddressOf ListBox_Click
                RemoveHandler listBox.DoubleClick, AddressOf ListBox_DoubleClick
                RemoveHandler listBox.KeyDown, AddressOf ListBox_KeyDown

                listBox.Dispose()
                listBox = Nothing
            End If
            If popupForm IsNot Nothing Then
                popupForm.Close()
                popupForm.Dispose()
                popupForm = Nothing
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Runs inside Task.Run. On any exception it raises SearchError and returns the predictions
    ''' collected so far, possibly none, so callers get a list and not an exception.
    ''' </summary>
    Private Function SearchPlacesSync(ByVal input As String, ByVal sessionToken As String) As List(Of PlacePrediction)
        Dim results As New List(Of PlacePrediction)()

        Try
            Dim url = AdresaSluzby & "places:autocomplete"
            ' Backslashes are escaped before quotes; the reverse order would double the backslash
            ' added for each quote. Example: a"b becomes a\"b.
            Dim escapedInput = input.Replace("\", "\\").Replace("""", "\""")
            Dim json = $"{{""input"":""{escapedInput}"",""languageCode"":""sk"",""sessionToken"":""{sessionToken}""}}"
            Dim data = Encoding.UTF8.GetBytes(json)

            Dim request As HttpWebRequest = DirectCast(HttpWebRequest.Create(url), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json"
            request.Headers.Add("X-Goog-Api-Key", Me.ApiKey)
            request.ContentLength = data.Length
            ' The 4000 ms limits bound how long a worker waits: Timeout covers the request and
            ' response, and ReadWriteTimeout covers stream reads and writes.
            request.Timeout = 4000
            request.ReadWriteTimeout = 4000

            Using stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using

            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Using sr = New StreamReader(response.GetResponseStream())
                    Dim root = JObject.Parse(sr.ReadToEnd())
                    ' Each suggestion must hold placePrediction.placeId and
                    ' placePrediction.text.text. Entries missing either are skipped.
                    Dim suggestions = root("suggestions")

                    If suggestions IsNot Nothing Then
                        For Each item In suggestions
                            Dim pred = item("placePrediction")
                            If pred Is Nothing Then Continue For
                            Dim placeId = CStr(pred("placeId"))
                            Dim description = CStr(pred("text")?("text"))
                            If Not String.IsNullOrEmpty(placeId) AndAlso Not String.IsNullOrEmpty(description) Then
                                results.Add(New PlacePrediction() With {.place_id = placeId, .description = description})
                            End If
                        Next
                    End If
                End Using
            End Using
        Catch ex As Exception
            RaiseEvent SearchError(Me, New ErrorEventArgs(ex))
        End Try

        Return results
    End Function


#Region "Klávesy - šípky"
    ''' <summary>
    ''' The editor keeps focus while the popup shows, so the arrow keys are caught here and drive
    ''' the list. Returning True consumes a key so the caret does not move.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message,
                                               ByVal keyData As Keys) As Boolean
        If popupForm IsNot Nothing AndAlso Not popupForm.IsDisposed AndAlso popupForm.Visible _
           AndAlso listBox IsNot Nothing AndAlso Not listBox.IsDisposed Then

            If keyData = Keys.Down Then
                If listBox.ItemCount > 0 Then
                    ' Clamped at the last item. Example: with 3 items at index 2, Down gives
                    ' Min(3,2)=2.
                    listBox.SelectedIndex = Math.Min(listBox.SelectedIndex + 1, listBox.ItemCount - 1)
                    _usedArrowKeys = True
                End If
                Return True

            ElseIf keyData = Keys.Up Then
                If listBox.ItemCount > 0 Then
                    ' Example: from index -1 with no selection, Up gives Max(-2,0)=0.
                    listBox.SelectedIndex = Math.Max(listBox.SelectedIndex - 1, 0)
                    _usedArrowKeys = True
                End If
                Return True

            ElseIf keyData = Keys.Enter Then
                If listBox.SelectedItem IsNot Nothing AndAlso _usedArrowKeys Then
                    ConfirmSelection()
                    Return True
                Else
                    ' Enter aj zatvorí popup a posunie sa na ďalší prvok 
                    ClosePopup()
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If

            ElseIf keyData = Keys.Escape Then
                ClosePopup()
                Return True
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    ''' <summary>
    ''' Unhooking the host and owner events stops those forms from holding delegates to the disposed
    ''' editor and calling ClosePopup on it.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            ' Zrušenie časovača a popup
            ClosePopup()
            If Me.TypingTimer IsNot Nothing Then
                Me.TypingTimer.Stop()
                Me.TypingTimer.Dispose()
                Me.TypingTimer = Nothing
            End If

            ' Odhlásiť eventy na owneroch 
            If _ownerWindow IsNot Nothing Then
                RemoveHandler _ownerWindow.Deactivate, AddressOf AnyOwner_Deactivate
                RemoveHandler _ownerWindow.Move, AddressOf AnyOwner_MoveResize
                RemoveHandler _ownerWindow.Resize, AddressOf AnyOwner_MoveResize
                _ownerWindow = Nothing
            End If

            If _hostForm IsNot Nothing Then
                RemoveHandler _hostForm.Deactivate, AddressOf AnyOwner_Deactivate
                RemoveHandler _hostForm.Move, AddressOf AnyOwner_MoveResize
                RemoveHandler _hostForm.Resize, AddressOf AnyOwner_MoveResize
                _hostForm = Nothing
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The GET request runs synchronously on the calling thread. The field mask limits the response
    ''' to id, address, location and components. The method returns Nothing for an empty id or on
    ''' failure. Latitude and Longitude keep their defaults when absent.
    ''' </summary>
    Public Function GetPlaceDetails(ByVal placeId As String) As PlaceDetails
        If String.IsNullOrEmpty(placeId) Then Return Nothing
        Try
            ' určíme, čo chceme
            Dim url = $"{AdresaSluzby}places/{placeId}?languageCode=sk"
            Dim request As HttpWebRequest = DirectCast(HttpWebRequest.Create(url), HttpWebRequest)
            request.Method = "GET"
            request.ContentType = "application/json"
            request.Headers.Add("X-Goog-Api-Key", Me.ApiKey)
            request.Headers.Add("X-Goog-FieldMask", "id,formattedAddress,location,addressComponents")

            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Using sr = New StreamReader(response.GetResponseStream())
                    Dim json = sr.ReadToEnd()
                    ' Debug.WriteLine runs only in DEBUG builds.
                    Debug.WriteLine(json)
                    Dim root = JObject.Parse(json)

                    Dim details As New PlaceDetails() With {
                        .PlaceId = root("id")?.Value(Of String)(),
                        .FormattedAddress = root("formattedAddress")?.Value(Of String)()
                    }

                    ' Lokácia
                    If root("location") IsNot Nothing Then
                        Dim loc = root("location")
                        If loc("latitude") IsNot Nothing Then details.Latitude = loc("latitude").Value(Of Double)()
                        If loc("longitude") IsNot Nothing Then details.Longitude = loc("longitude").Value(Of Double)()
                    End If

                    Dim components = root("addressComponents")
                    If components IsNot Nothing Then
                        ' Each component is assigned by the first type that matches in the
                        ' If-ElseIf order. Example: ["street_number"] sets StreetNumber. A later
                        ' component of the same type overwrites an earlier one, and components
                        ' with none of the five types are ignored.
                        For Each comp In components
                            Dim text = comp("longText")?.Value(Of String)()
                            Dim typesCsv As New List(Of String)
                            If comp("types") IsNot Nothing Then
                                For Each t In comp("types")
                                    typesCsv.Add(t.Value(Of String)())
                                Next
                            End If
                            ' priradenie podľa prvého matchu
                            If typesCsv.Contains("route") Then
                                details.Street = text
                            ElseIf typesCsv.Contains("street_number") Then
                                details.StreetNumber = text
                            ElseIf typesCsv.Contains("locality") Then
                                details.City = text
                            ElseIf typesCsv.Contains("postal_code") Then
                                details.PostalCode = text
                            ElseIf typesCsv.Contains("country") Then
                                details.Country = text
                            End If

                        Next
                    End If

                    Return details
                End Using
            End Using

        Catch ex As Exception
            ' The error is raised through BeginInvoke on the UI thread only when a handle exists;
            ' otherwise it is not raised at all.
            If Me.IsHandleCreated Then Me.BeginInvoke(Sub() RaiseEvent SearchError(Me, New ErrorEventArgs(ex)))
            Return Nothing
        End Try
    End Function
End Class
