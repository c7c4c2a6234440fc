' Shows a reorderable checklist of an enum's described values and turns the order and check states
' into a "key-flag;key-flag" string. Inicializacia must run first: it stores the enum type, builds
' the key-to-description map, rebuilds the list from a saved string and labels the first rows with
' key hints. The up/down buttons move the selected row, and Nastavenia reads the current order
' back through VratNastavenia. Klik is raised after each move or check change.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Controls

<System.ComponentModel.ToolboxItem(True)> Public Class bNastavenieVyhladavania
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Maps each enum value's integer to its description; the list rows are matched back to keys
    ''' through this text.
    ''' </summary>
    Private PoleEnum As Dictionary(Of Integer, String)
    Private Typ As Type
    Private Enum ePosun
        Hore = 1
        Dole = 2
    End Enum
    Public Event Klik()
    Public ReadOnly Property Nastavenia As String
        Get
            Return VratNastavenia()
        End Get
    End Property

    ''' <summary>
    ''' Order matters: the map needs Typ, the list needs the map, and the hints need the rows.
    ''' </summary>
    Public Sub Inicializacia(pHodnota As String, pTyp As Type)
        Typ = pTyp
        NaplnPoleEnum()
        ObnovNastavenia(pHodnota)
        PridatPopisKlavesov()
    End Sub
    Private Sub NaplnPoleEnum()
        PoleEnum = New Dictionary(Of Integer, String)
        Dim DataArr As Array = HodnotyEnumu(Typ)
        Dim Popis As String
        ' Values whose description is empty get no row and never appear in the saved string.
        For Each Data As [Enum] In DataArr
            Popis = EnumHelper.GetDescription(Data, True)
            If Not String.IsNullOrEmpty(Popis) Then
                PoleEnum.Add(Convert.ToInt32(Data), Popis)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rows are identified by their Tag, which holds the plain description without the hint markup.
    ''' </summary>
    Private Function ExitujeItem(ItemNazov As String) As Boolean
        Dim Vysledok As Boolean = False
        For Each Item As CheckedListBoxItem In bCheckedListBoxControlHladanie.Items
            If Item.Tag.Equals(ItemNazov) Then
                Vysledok = True : Exit For
            End If
        Next
        Return Vysledok
    End Function
    Private Sub PridatItem(Nazov As String, Zapnuty As CheckState)
        Dim CH As New CheckedListBoxItem
        CH.Tag = Nazov
        CH.Description = Nazov
        CH.CheckState = Zapnuty
        bCheckedListBoxControlHladanie.Items.Add(CH)
    End Sub
    Private Sub PridatPopisKlavesov()
        Dim PopisKlaves() As String = {"Enter", "Ctrl+Enter", "Alt+Enter", "Shift+Enter"}
        ' Labels at most the first four rows, in order, with the keys in PopisKlaves; with no rows
        ' Count is -1 and the loop does nothing.
        Dim Count As Integer = Math.Min(bCheckedListBoxControlHladanie.Items.Count - 1, 3)
        For i As Integer = 0 To Count
            bCheckedListBoxControlHladanie.Items(i).Description = $"{bCheckedListBoxControlHladanie.Items(i).Tag} <size=-1><color=#7F7F7F>({PopisKlaves(i)})</color></size>"
        Next
    End Sub
    Private Sub VymazatPopisKlavesov()
        Dim CH As CheckedListBoxItem
        For Each CH In bCheckedListBoxControlHladanie.Items
            CH.Description = CH.Tag.ToString()
        Next
    End Sub
    ''' <summary>
    ''' Example with map {1:"A", 3:"C", 5:"E"} and Hodnota "3-1;1-0": C is added checked, then A
    ''' unchecked, and E is appended unchecked by the second loop, so saving gives "3-1;1-0;5-0".
    ''' </summary>
    Private Sub ObnovNastavenia(Hodnota As String)
        bCheckedListBoxControlHladanie.Items.Clear()
        Dim Kluc As Integer
        Dim Zapnuty As CheckState
        Dim Pocet As Integer = Hodnota.Split(";").Count
        If Pocet > 0 Then
            For Each Riadok As String In Hodnota.Split(";")
                ' Empty entries, such as the one after a trailing ";", are skipped.
                If String.IsNullOrEmpty(Riadok) Then Continue For
                ' Each other entry needs an integer before "-" and a flag after it, or this
                ' conversion or indexing throws.
                Kluc = CInt(Riadok.Split("-")(0))
                Zapnuty = If(Riadok.Split("-")(1) = "1", CheckState.Checked, CheckState.Unchecked)
                If PoleEnum.ContainsKey(Kluc) Then
                    ' Keys not in the map are dropped, and a repeated key keeps only its first
                    ' state.
                    If Not ExitujeItem(PoleEnum(Kluc)) Then
                        PridatItem(PoleEnum(Kluc), Zapnuty)
                    End If
                End If
            Next
        End If
        For Each Polozka As KeyValuePair(Of Integer, String) In PoleEnum
            If Not ExitujeItem(Polozka.Value) Then
                PridatItem(Polozka.Value, CheckState.Unchecked)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns -1 when no described value has this text.
    ''' </summary>
    Private Function VratKeyByValue(Value As String) As Integer
        Dim Vysledok As Integer = -1
        For Each Polozka As KeyValuePair(Of Integer, String) In PoleEnum
            If Polozka.Value.Equals(Value) Then
                Vysledok = Polozka.Key : Exit For
            End If
        Next
        Return Vysledok
    End Function
    Private Function VratNastavenia() As String
        Dim Vysledok As String = String.Empty
        Dim Kluc As Integer
        Dim Value As Integer
        For Each CH As CheckedListBoxItem In bCheckedListBoxControlHladanie.Items
            Kluc = VratKeyByValue(CStr(CH.Tag))
            Value = If(CH.CheckState = CheckState.Checked, 1, 0)
            Vysledok = $"{Vysledok}{Kluc}-{Value};"
        Next
        ' Removes the trailing separator that the loop adds after the last entry.
        Return Vysledok.Trim(";")
    End Function

    Private Sub Posun(Ako As ePosun)
        ' Nothing happens without a selection; index bounds stop the top row moving up and the
        ' bottom row moving down.
        If bCheckedListBoxControlHladanie.SelectedItems.Count = 0 Then Exit Sub
        Dim SelectedItem As CheckedListBoxItem = bCheckedListBoxControlHladanie.SelectedItems(0)
        If SelectedItem Is Nothing Then Return
        Dim SelectedIndex As Integer = bCheckedListBoxControlHladanie.SelectedIndex
        Select Case Ako
            Case ePosun.Hore
                If SelectedIndex > 0 Then
                    bCheckedListBoxControlHladanie.Items.Remove(SelectedItem)
                    bCheckedListBoxControlHladanie.Items.Insert(SelectedIndex - 1, SelectedItem)
                    bCheckedListBoxControlHladanie.SelectedIndex = SelectedIndex - 1
                End If
            Case ePosun.Dole
                If SelectedIndex < bCheckedListBoxControlHladanie.Items.Count - 1 Then
                    bCheckedListBoxControlHladanie.Items.Remove(SelectedItem)
                    bCheckedListBoxControlHladanie.Items.Insert(SelectedIndex + 1, SelectedItem)
                    bCheckedListBoxControlHladanie.SelectedIndex = SelectedIndex + 1
                End If
        End Select
        ' All hints are cleared first so a row pushed out of the top four loses its stale key
        ' hint.
        VymazatPopisKlavesov()
        PridatPopisKlavesov()
        RaiseEvent Klik()
    End Sub
    Private Sub cmdHore_Click(sender As Object, e As EventArgs) Handles cmdHore.Click
        Posun(ePosun.Hore)
    End Sub
    Private Sub cmdDole_Click(sender As Object, e As EventArgs) Handles cmdDole.Click
        Posun(ePosun.Dole)
    End Sub

    Private Sub bCheckedListBoxControlHladanie_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles bCheckedListBoxControlHladanie.ItemCheck
        RaiseEvent Klik()
    End Sub
End Class
