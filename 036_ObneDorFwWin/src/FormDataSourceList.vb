' Lets the user edit the list of data source items held by a DataSourceDictionary. The constructor
' fills the list box with MyDSObjectList wrappers that pair each item's caption with the item. The
' add button lets the user pick a tZoznamTabuliek row and appends a new item built from it. The
' delete button removes the selected entry. Only the Koniec button writes the list box contents
' back into the dictionary's array and closes the form, so adds and deletes reach the dictionary
' only through that button.
Imports ObneDor.Fw.Data
Public Class DataSourceList
    Inherits bXtraForm
    ''' <summary>
    ''' Kept so the Koniec handler can replace its item array with the edited list.
    ''' </summary>
    Private oDataSourceDictionary As Data.DataSourceDictionary
    Private oAplikaciaWin As AplikaciaWin
    Private lMyObjectList As ObneDor.Fw.Win.MyDSObjectList
    Sub New(lAplikaciaWin As AplikaciaWin, ByRef lDataSourceDictionary As Data.DataSourceDictionary)

        ' This call is required by the designer.
        InitializeComponent()
        oAplikaciaWin = lAplikaciaWin
        oDataSourceDictionary = lDataSourceDictionary

        BListBox1.Items.Clear()

        ' A dictionary whose item array is Nothing simply leaves the list empty.
        If lDataSourceDictionary.oDataSourceItem IsNot Nothing Then
            For Each oDS As Data.DataSourceItem In lDataSourceDictionary.oDataSourceItem

                lMyObjectList = New ObneDor.Fw.Win.MyDSObjectList(oDS.DSTableCaption, oDS)
                BListBox1.Items.Add(lMyObjectList)

            Next
        End If
    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAdd.Click
        Dim lNastavenia As Data.tZoznamTabuliek = Nothing
        Dim lUnitOfWork As New UnitOfWorkSun(oAplikaciaWin.AplikaciaData)
        Dim lVyber As New VyberZGriduPriamo(oAplikaciaWin, GetType(tZoznamTabuliek), lNastavenia)
        lVyber.zobrazOkno("")
        lNastavenia = lVyber.HlavnyEditObjekt
        Dim lPridaj As Boolean = False
        For Each oItem As ObneDor.Fw.Win.MyDSObjectList In BListBox1.Items
            ' This is a substring match on the caption: an existing entry "Orders Archive" already
            ' blocks adding a table named "Orders".
            If oItem.Name.Contains(lNastavenia.Nazov) Then
                lPridaj = True
                Exit For

            End If
        Next
        If lPridaj = False Then

            Dim lNew As New Data.DataSourceItem

            lNew.DSTableCaption = lNastavenia.Nazov
            lNew.DSTableName = lNastavenia.Tabulka
            lNew.TypeName = lNastavenia.TableFullName
            lMyObjectList = New ObneDor.Fw.Win.MyDSObjectList(lNew.DSTableCaption, lNew)
            BListBox1.Items.Add(lMyObjectList)
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles Koniec.Click
        ' The array is rebuilt to the list's size: with 3 entries it gets indices 0..2 filled in
        ' display order, and with none it becomes empty, so entries deleted in the form are
        ' dropped.
        ReDim oDataSourceDictionary.oDataSourceItem(BListBox1.Items.Count - 1)
        Dim lId As Integer = 0
        For Each oDS As ObneDor.Fw.Win.MyDSObjectList In BListBox1.Items
            oDataSourceDictionary.oDataSourceItem(lId) = oDS.Data
            lId += 1
        Next
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButtonDel.Click
        ' SelectedIndex is -1 when no entry is selected.
        If BListBox1.SelectedIndex = -1 Then Exit Sub
        Dim lMyDSObjectList As Object = BListBox1.Items.Item(BListBox1.SelectedIndex)
        BListBox1.Items.Remove(lMyDSObjectList)
    End Sub

    Private Sub BSimpleButton1_Click_2(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        If BListBox1.SelectedIndex = -1 Then Exit Sub
    End Sub
End Class

''' <summary>
''' The list box holds these wrappers and shows their captions while keeping the item.
''' </summary>
Public Class MyDSObjectList
    Public Name As String
    Public Data As DataSourceItem
    Public Sub New()
        Me.New("", Nothing)
    End Sub
    Public Sub New(name__1 As String, data__2 As Object)
        Name = name__1
        Me.Data = data__2
    End Sub
    ''' <summary>
    ''' The list box displays this text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
