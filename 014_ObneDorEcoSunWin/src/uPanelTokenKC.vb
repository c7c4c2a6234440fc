' This control shows a task's contact entries as tokens in a DevExpress TokenEdit, each drawn with
' a glyph for its contact type and opening a flyout panel when shown. InitAsParent must run first:
' it stores the application, the parent object and the commit flag, attaches the flyout, fills the
' tokens through obnovTokenEdit and wires the drop-down menu. The menu's item tags lead to adding
' contacts through a dialog or deleting them all. vymazTokena removes a single token together with
' its contact. DataItemToken carries each token's caption, Oid, type and order, and
' PomButtonMenuToken builds the menu and raises the tag of the clicked item.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Public Class uPanelTokenKC

    Private pomoAplikaciaWin As AplikaciaWin
    Public pomParentObject As XPObjectObneDor
    Public obFlyoutPanel As bFlyoutPanel

    Private lNewButtonMenuTrovy As PomButtonMenuToken
    ''' <summary>
    ''' Not read here; it is only passed on to the add-contact dialog.
    ''' </summary>
    Private MozemCommit As Boolean
    Private ibaraz As Boolean = False

    ''' <summary>
    ''' The parent must be a tUloha, because obnovTokenEdit and the delete paths cast it to that
    ''' type. The handler added here is removed again in uPanelTokenKC_Disposed.
    ''' </summary>
    Public Sub InitAsParent(ByVal lParentObject As XPObjectObneDor, ByVal lAplikaciaWin As AplikaciaWin, ByVal lMozemCommit As Boolean)

        pomoAplikaciaWin = lAplikaciaWin
        pomParentObject = lParentObject
        obFlyoutPanel = New bFlyoutPanel

        MozemCommit = lMozemCommit

        TokenEdit1.Properties.PopupPanel = obFlyoutPanel
        TokenEdit1.Properties.PopupPanelOptions.ShowPopupPanel = True

        obnovTokenEdit()

        lNewButtonMenuTrovy = New PomButtonMenuToken
        AddHandler lNewButtonMenuTrovy.ClickMenuTokenu, AddressOf BarButtonItem2_ItemClick

        Me.BDropDownButton1.DropDownControl = lNewButtonMenuTrovy.BPopupMenu2

    End Sub

    ''' <summary>
    ''' Tags 1 and 22 are the ones PomButtonMenuToken sets on its two items. Any other tag does
    ''' nothing.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ltag As Integer)
        If ltag = 22 Then
            OdstranAllTokens()
        ElseIf ltag = 1 Then
            PridajTokens()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Rebuilds the token list and the edit text from scratch out of the parent's KontaktInfo, so
    ''' it can be called again after contacts change.
    ''' </summary>
    Public Sub obnovTokenEdit()
        Dim pomUloha As tUloha = pomParentObject
        TokenEdit1.Properties.Tokens.Clear()

        TokenEdit1.Properties.EditValueSeparatorChar = ";"c
        TokenEdit1.Properties.DeleteTokenOnGlyphClick = DevExpress.Utils.DefaultBoolean.True
        TokenEdit1.Properties.EditMode = TokenEditMode.Manual

        TokenEdit1.Properties.Separators.Clear()
        TokenEdit1.Properties.Separators.Add(";")
        TokenEdit1.Properties.ShowSeparators = True
        Dim vToken As TokenEditToken
        Dim cely As String = String.Empty
        TokenEdit1.EditValue = String.Empty

        Dim vporadie As Integer = 0

        ' Sorts descending by type, then by description, so tokens of the same type sit together.
        pomUloha.KontaktInfo.Sorting = New DevExpress.Xpo.SortingCollection() From {
            New DevExpress.Xpo.SortProperty("TypKontaktInfo", DevExpress.Xpo.DB.SortingDirection.Descending),
            New DevExpress.Xpo.SortProperty("Popis", DevExpress.Xpo.DB.SortingDirection.Descending)
        }

        For Each ii As tKontaktInfo In pomUloha.KontaktInfo
            ' Value holds the contact's Oid, which vymazTokena later matches to find the record to
            ' delete. vporadie gives the token's position in the sorted order.
            vToken = New TokenEditToken(New DataItemToken(ii.Popis, ii.Oid, ii.TypKontaktInfo, vporadie))
            ' Semicolons inside a description become spaces so that one contact cannot split into
            ' two tokens. For example, the contacts "a;b" and "c" give the text "a b;c".
            cely += IIf(vporadie > 0, ";"c, String.Empty).ToString() + ii.Popis.Replace(";", " ")
            TokenEdit1.Properties.Tokens.Add(vToken)
            vporadie += 1

        Next

        TokenEdit1.EditValue = cely
    End Sub

    ' Setting the item glyphs.
    Private Sub tokenEdit1_CustomDrawTokenGlyph(ByVal sender As Object, ByVal e As TokenEditCustomDrawTokenGlyphEventArgs) Handles TokenEdit1.CustomDrawTokenGlyph
        ' Only phone, e-mail and address types get an image. Setting Handled suppresses the
        ' default glyph for every token, so other types show none.
        Dim vDataItemToken As DataItemToken = TryCast(e.Value, DataItemToken)
        If vDataItemToken.Typ = eTypKontaktInfo.Telefon Then
            e.Cache.Paint.DrawImage(e.Graphics, My.Resources.Telephone, e.GlyphBounds, New Rectangle(Point.Empty, My.Resources.Telephone.Size), True)
        ElseIf vDataItemToken.Typ = eTypKontaktInfo.Eamil Then
            e.Cache.Paint.DrawImage(e.Graphics, My.Resources.Mail1, e.GlyphBounds, New Rectangle(Point.Empty, My.Resources.Mail1.Size), True)
        ElseIf vDataItemToken.Typ = eTypKontaktInfo.Adresa Then
            e.Cache.Paint.DrawImage(e.Graphics, My.Resources.BO_Address, e.GlyphBounds, New Rectangle(Point.Empty, My.Resources.BO_Address.Size), True)
        End If

        e.Handled = True
    End Sub

    Public Event Shown()

    ''' <summary>
    ''' Picks the first token whose text equals the caption. Because of Option Compare Text, that
    ''' match ignores case. Replace then strips every occurrence of the caption from the edit text.
    ''' Afterwards it deletes the first contact whose Oid string equals the token's value, with no
    ''' commit here.
    ''' </summary>
    Public Sub vymazTokena(ByVal contact As DataItemToken)
        Dim vToken As TokenEditToken = Nothing
        For Each pomToken As TokenEditToken In TokenEdit1.Properties.Tokens
            If pomToken.Value.ToString() = contact.Caption Then
                vToken = pomToken
                Exit For
            End If
        Next
        TokenEdit1.EditValue = TokenEdit1.EditValue.ToString().Replace(contact.Caption, String.Empty)
        TokenEdit1.Properties.Tokens.Remove(vToken)

        For Each ii As tKontaktInfo In DirectCast(pomParentObject, tUloha).KontaktInfo
            If ii.Oid.ToString() = contact.Value.ToString() Then
                ii.Delete()
                Exit For
            End If
        Next

    End Sub

    Private Sub TokenEdit1_Properties_BeforeShowPopupPanel(sender As Object, e As TokenEditBeforeShowPopupPanelEventArgs) Handles TokenEdit1.Properties.BeforeShowPopupPanel
        ' Passes this control along with the event data, so the flyout can work with the token
        ' being shown.
        obFlyoutPanel.ObnovUdaje(e, pomoAplikaciaWin, Me)

    End Sub

    Private Sub BDropDownButton1_Click(sender As Object, e As System.EventArgs) Handles BDropDownButton1.Click
        ' A plain click does the same as the menu's "add" item, tag 1.
        PridajTokens()

    End Sub

    Private Sub PridajTokens()
        Dim pomUloha As tUloha = pomParentObject
        Dim pomedit As New EditKontaktUdajeListBox(pomoAplikaciaWin, pomParentObject, MozemCommit, Me)
        pomedit.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs only after the user confirms. It clears the editor first and then deletes the records.
    ''' </summary>
    Private Sub OdstranAllTokens()
        If Info.Yn(My.Resources.Odstrániť_všetky_kontaktné_úda) Then
            TokenEdit1.Properties.Tokens.Clear()
            TokenEdit1.EditValue = String.Empty
            If (DirectCast(pomParentObject, tUloha).KontaktInfo IsNot Nothing) Then
                Dim vpoc As Integer = DirectCast(pomParentObject, tUloha).KontaktInfo.Count
                ' Each pass takes the item at index 0 and runs Count times, so it depends on every
                ' delete dropping that item from the collection. With three contacts, i counts 3,
                ' 2, 1.
                For i As Integer = vpoc To 1 Step -1
                    Dim tKnt As tKontaktInfo = DirectCast(pomParentObject, tUloha).KontaktInfo.Object(0)
                    tKnt._DeleteAndCommit(False)
                Next

            End If
        End If
    End Sub

    Private Sub uPanelTokenKC_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not lNewButtonMenuTrovy Is Nothing Then
            ' Unhooks the menu event so the menu object keeps no reference to this disposed
            ' control.
            RemoveHandler lNewButtonMenuTrovy.ClickMenuTokenu, AddressOf BarButtonItem2_ItemClick

        End If

    End Sub

    Private Sub TokenEdit1_Properties_TokenAdding(sender As Object, e As TokenEditTokenAddingEventArgs) Handles TokenEdit1.Properties.TokenAdding
        ' Any token addition reported here is cancelled, so tokens do not come from typing.
        e.Cancel = True
    End Sub

    Private Sub TokenEdit1_Properties_TokenRemoving(sender As Object, e As TokenEditTokenRemovingEventArgs) Handles TokenEdit1.Properties.TokenRemoving
        ' Any removal reported here is cancelled. Contacts are removed through vymazTokena or
        ' OdstranAllTokens instead.
        e.Cancel = True
    End Sub
End Class

''' <summary>
''' An immutable payload for one token, set only through the constructor.
''' </summary>
Public Class DataItemToken
    Private _caption As String
    Private _value As Object
    Private _eTypKontaktInfo As eTypKontaktInfo
    Private _porcislo As Integer

    Public Sub New(ByVal caption As String, ByVal value As Object, ByVal leTypKontaktInfo As eTypKontaktInfo, ByVal lporcislo As Integer)
        Me._caption = caption
        Me._value = value
        Me._eTypKontaktInfo = leTypKontaktInfo
        Me._porcislo = lporcislo
    End Sub

    ''' <summary>
    ''' The token editor shows this text, and vymazTokena compares against it.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Caption
    End Function

    Public ReadOnly Property PorCislo() As Integer
        Get
            Return Me._porcislo
        End Get
    End Property

    Public ReadOnly Property Typ() As eTypKontaktInfo
        Get
            Return Me._eTypKontaktInfo
        End Get
    End Property

    Public ReadOnly Property Caption() As String
        Get
            Return Me._caption
        End Get
    End Property

    Public ReadOnly Property Value() As Object
        Get
            Return Me._value
        End Get
    End Property
End Class

''' <summary>
''' Builds the two-item popup menu used by BDropDownButton1 and reports the clicked item by its Tag.
''' </summary>
Public Class PomButtonMenuToken
    Public BPopupMenu2 As New DevExpress.Utils.Menu.DXPopupMenu

    Public Event ClickMenuTokenu(ltag As Integer)

    Public Sub New()

        Dim it = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pridať_nové_kontaktné_údaje, AddressOf mymenu_Click, My.Resources.Action_New, Nothing, Nothing, Nothing)

        it.Tag = 1
        BPopupMenu2.Items.Add(it)

        Dim itemOdstran = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Odstrániť_všetky_kontaktné_úda0, AddressOf mymenu_Click, My.Resources.MenuBar_Delete, Nothing, Nothing, Nothing)

        itemOdstran.Tag = 22
        BPopupMenu2.Items.Add(itemOdstran)


    End Sub

    Private Sub mymenu_Click(sender As Object, e As EventArgs)
        ' Reads the tag late-bound from the sender. Items without a tag raise nothing, and the tag
        ' is converted to Integer for the event.
        Dim tag = sender.tag
        If Not tag Is Nothing Then
            RaiseEvent ClickMenuTokenu(tag)
        End If
        Return
    End Sub

End Class
