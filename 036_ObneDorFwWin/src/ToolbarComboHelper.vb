' Drives a toolbar combo box whose items are the entries of the Zoznam dictionary, turns the
' chosen key into grid criteria, and saves that key to a file. A subclass fills Zoznam in
' NaplnZoznam. Init then takes the key type from the first entry and loads the entries into the
' combo as KeyValuePair items. RestoreControls reads the saved key through Nacitaj and selects the
' matching item. Any change of the edit value flows through EditValueChanged to NastavCriteria and
' the panel, and Uloz writes the current key back as text.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' Vyberá konkrétnu položku z konkrétneho comba. Implementuj pre konkrétne použitie a načítavám zoznam.
''' Obsahuje nastavovanie aktuálnej položky tak aby zodpovedala uloženému kľúču.
''' Napr. V roku je medzi položkami Rok 2012, Rok 2013
''' </summary>
Public Class ToolbarComboHelper
    Inherits ToolbarHelper

    ''' <summary>
    ''' Maps each key to its item. Init, Reload, RestoreControls and GetDictionaryItem all read its
    ''' first entry, so after NaplnZoznam it must hold at least one entry.
    ''' </summary>
    Public Zoznam As Dictionary(Of Object, ToolbarComboItem)
    Public WithEvents RepositoryItemComboBoxVyber As RepositoryItemComboBox
    ''' <summary>
    ''' Key of the current selection, typed as Object so it can be a Guid, Integer or String;
    ''' EditValueChanged, Nacitaj and Uloz all update it.
    ''' </summary>
    Public Property VybranyKluc As Object
    ''' <summary>
    ''' Runtime type of the keys, taken from the first key in Init; Nacitaj needs it to parse the
    ''' saved text back into the right type, so Init must run before loading.
    ''' </summary>
    Public TypKluca As Type

    ''' <summary>
    ''' vyvolaj uplatnenie criteria aj v prípade prázdnej hodnoty. dajem na false, pre rezim zobrazenia ostatnych, vid denik
    ''' </summary>
    Public VyvolajUplatnitCriteriaPrePrazdnuHodnotu As Boolean = False

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' The bar item's editor must be a RepositoryItemComboBox or DirectCast throws;
        ' HideTextEditor makes the box pick-only, so EditValue only ever holds one of the listed
        ' pairs.
        RepositoryItemComboBoxVyber = DirectCast(BarEditItemVyber.Edit, RepositoryItemComboBox)
        RepositoryItemComboBoxVyber.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        TypKluca = Zoznam.Keys.ElementAt(0).GetType()
        ' Entries go in as KeyValuePair values, so EditValue later holds a whole pair, which Uloz
        ' and PerformEditValueChanged cast back and the display-text handlers render by its Value.
        RepositoryItemComboBoxVyber.Items.AddRange(Zoznam)
    End Sub


    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        ' Replaces Zoznam with an empty map and discards earlier entries; because other members
        ' read the first entry, an override must add at least one entry after this call.
        Zoznam = New Dictionary(Of Object, ToolbarComboItem)
    End Sub

    Public Overrides Sub Reload()
        MyBase.Reload()
        NaplnZoznam()
        ' When the stored key is empty or is no longer in the refreshed list, the first entry is
        ' selected through UplatniCriteria, which sets EditValue and so fires the criteria chain.
        ' Example: saved key 2012 with entries 2013 and 2014 falls back to 2013.
        If EmptyKey() OrElse Not Zoznam.ContainsKey(VybranyKluc) Then
            UplatniCriteria(Zoznam.First.Key)
        End If

        ' The item list is rebuilt after the selection step, so the dropdown matches the refreshed
        ' Zoznam.
        RepositoryItemComboBoxVyber.Items.Clear()
        RepositoryItemComboBoxVyber.Items.AddRange(Zoznam)

    End Sub

    Public Overrides Sub Nacitaj()
        ' Text is parsed by TypKluca. For Guid keys, unparsable text gives Guid.Empty, which
        ' EmptyKey treats as empty. For Integer keys, "2013" becomes 2013 but "abc" leaves
        ' VybranyKluc unchanged. Any other key type keeps the raw string.
        Dim s As String = Subory.FileToStr(Subor)

        If Not String.IsNullOrEmpty(s) Then
            If TypKluca Is GetType(System.Guid) Then
                Dim guid As System.Guid = System.Guid.Empty
                System.Guid.TryParse(s, guid)
                VybranyKluc = guid
            ElseIf TypKluca Is GetType(Integer) Then
                If Integer.TryParse(s, Nothing) Then
                    VybranyKluc = CInt(s)
                End If
            Else
                VybranyKluc = s
            End If
        End If

        ' Set even when the file text was empty.
        MamNacitane = True
    End Sub

    Public Overrides Sub Uloz()
        ' The key is taken from the combo only when it holds a value; otherwise the last known key
        ' is written, and with no key at all nothing is written and any earlier file stays as it
        ' was.
        If DataSpolFun.MaHodnotu(BarEditItemVyber.EditValue) Then
            Dim t = DirectCast(BarEditItemVyber.EditValue, KeyValuePair(Of Object, ToolbarComboItem))
            VybranyKluc = t.Key
        End If

        If VybranyKluc Is Nothing Then Exit Sub

        ' ToString yields text that Nacitaj parses back, such as a Guid's standard form or an
        ' integer's digits.
        Subory.StrToFile(VybranyKluc.ToString(), Subor, False, "")
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        ' The base call resolves Subor and runs Nacitaj only if that file exists; setting
        ' EditValue afterwards raises EditValueChanged, which applies the criteria.
        MyBase.RestoreControls(AkySubor)

        If Not EmptyKey() Then
            BarEditItemVyber.EditValue = GetDictionaryItem(VybranyKluc)
        Else
            ' With an empty key the first entry is selected.
            BarEditItemVyber.EditValue = Zoznam.First
        End If

    End Sub

    ''' <summary>
    ''' Vráti položku Zoznamu(from). Vráti prvú, ak nenájde zodpovedajúci kľúč
    ''' </summary>
    ''' <param name="lVybranyKluc">Uložený zvolený kľúč, ktorého textový zástupca vo zozname bude vybraný</param>
    ''' <returns>Vráti položku Zoznamu(from)</returns>
    Public Function GetDictionaryItem(ByVal lVybranyKluc As Object) As KeyValuePair(Of Object, ToolbarComboItem)
        ' Linear scan using late-bound =, so boxed keys compare by value; with no match the first
        ' entry is returned, and First throws if Zoznam is empty.
        For Each KVP In Zoznam
            If KVP.Key = lVybranyKluc Then
                Return KVP
            End If
        Next

        Return Zoznam.First
    End Function
    ''' <summary>
    ''' Prázdny kľúč
    ''' </summary>
    Public Overloads Function EmptyKey() As Boolean
        Return EmptyKey(VybranyKluc)
    End Function
    ''' <summary>
    ''' Prázdny kľúč
    ''' </summary>
    Public Overloads Function EmptyKey(ByVal Key As Object) As Boolean
        ' Guid.Empty, integer 0, Nothing and an empty string count as empty; a key of any other
        ' type is empty only when it is Nothing.
        If TypeOf Key Is Guid Then
            Return DirectCast(Key, Guid) = Guid.Empty
        ElseIf TypeOf Key Is Integer Then
            Return CInt(Key) = 0
        ElseIf TypeOf Key Is String Then
            Return String.IsNullOrEmpty(Key.ToString)
        Else
            Return Key Is Nothing
        End If
    End Function

    Private Sub BarEditItemVyber_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarEditItemVyber.EditValueChanged
        ' Criteria are cleared first, so a hidden item (Visibility Never) is left with no criteria
        ' from this combo.
        CriteriaVyber = Nothing

        If BarEditItemVyber.Visibility = BarItemVisibility.Never Then
            Exit Sub
        End If

        PerformEditValueChanged()
    End Sub

    ''' <summary>
    ''' Public so a caller can reapply the current selection without changing EditValue.
    ''' </summary>
    Public Sub PerformEditValueChanged()
        If DataSpolFun.MaHodnotu(BarEditItemVyber.EditValue) Then
            Dim ComboItem = DirectCast(BarEditItemVyber.EditValue, KeyValuePair(Of Object, ToolbarComboItem))
            UplatniCriteriaPodlaEditValue(ComboItem)
        End If
    End Sub


    Private Sub UplatniCriteriaPodlaEditValue(ByVal ComboItem As KeyValuePair(Of Object, ToolbarComboItem))

        VybranyKluc = ComboItem.Key

        ' An empty key normally means no filter; setting VyvolajUplatnitCriteriaPrePrazdnuHodnotu
        ' passes the empty entry to NastavCriteria as well.
        If EmptyKey(VybranyKluc) And Not VyvolajUplatnitCriteriaPrePrazdnuHodnotu Then
            CriteriaVyber = Nothing
        Else
            NastavCriteria(ComboItem.Value)
        End If

        ' With UplatnitCriteria False, CriteriaVyber is still updated but is not pushed to the
        ' panel.
        If UplatnitCriteria Then
            Panel?.NastavCriteriaToolbarVyber()
        End If
    End Sub

    Public Overrides Sub UplatniCriteria(ByVal kluc As Object)
        MyBase.UplatniCriteria(kluc)

        ' Only selects the item; the EditValueChanged handler does the criteria work, and an
        ' unknown key selects the first entry.
        Dim zaznamKombo As KeyValuePair(Of Object, ToolbarComboItem) = GetDictionaryItem(kluc)

        BarEditItemVyber.EditValue = zaznamKombo
    End Sub

    ''' <summary>
    ''' CustomItemDisplayText covers the dropdown rows and CustomDisplayText the closed box; both
    ''' show the pair's Value instead of the pair's default text.
    ''' </summary>
    Private Sub RepositoryItemComboBoxVyber_CustomItemDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.CustomItemDisplayTextEventArgs) Handles RepositoryItemComboBoxVyber.CustomItemDisplayText
        If TypeOf (e.Value) Is KeyValuePair(Of Object, ToolbarComboItem) Then
            e.DisplayText = DirectCast(e.Value, KeyValuePair(Of Object, ToolbarComboItem)).Value.ToString
        End If
    End Sub

    Private Sub RepositoryItemComboBoxVyber_CustomDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles RepositoryItemComboBoxVyber.CustomDisplayText
        If TypeOf (e.Value) Is KeyValuePair(Of Object, ToolbarComboItem) Then
            e.DisplayText = DirectCast(e.Value, KeyValuePair(Of Object, ToolbarComboItem)).Value.ToString
        End If
    End Sub

End Class
