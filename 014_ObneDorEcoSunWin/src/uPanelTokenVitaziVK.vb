' Shows, as read-only tokens, the related organizations of a tPripad case whose VitazVK flag is
' set, and lets the user change that set only through a dialog, a clear-all menu item or
' VymazToken. InitAsParent must run before anything else, because every other method reads the
' stored parent and application. Every change rewrites the flags on the case and then rebuilds the
' token list from the case's collection through NaplnToken. The tokens carry DataItemTokenVitaziVK
' objects, and ButtonMenuTokenVitaziVK supplies the drop-down menu, whose item tags are passed
' back through ClickTokenMenu. With Option Compare Text, the string comparisons below ignore case.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelTokenVitaziVK
    Inherits bXtraUserControl

    Dim oAplikaciaWin As AplikaciaWin
    Dim oParentObject As XPObjectObneDor
    Public oFlyoutPanel As bFlyoutPanelVitaziVK
    Dim ButtonMenu As ButtonMenuTokenVitaziVK

    ''' <summary>
    ''' Setting this also disables the drop-down button, so the add and clear-all actions are
    ''' blocked while the editor is read-only.
    ''' </summary>
    Public Property [ReadOnly] As Boolean
        Get
            Return BTokenEditVitaziVK.ReadOnly
        End Get
        Set(value As Boolean)
            BTokenEditVitaziVK.ReadOnly = value
            BDropDownButtonVitaziVK.Enabled = Not value
        End Set
    End Property

    ''' <summary>
    ''' Stores the parent and application first, because NaplnToken, called through ObnovToken at
    ''' the end, reads them.
    ''' </summary>
    Public Sub InitAsParent(lParentObject As XPObjectObneDor, lAplikaciaWin As AplikaciaWin)
        Me.oAplikaciaWin = lAplikaciaWin
        Me.oParentObject = lParentObject
        oFlyoutPanel = New bFlyoutPanelVitaziVK

        Me.BTokenEditVitaziVK.Properties.PopupPanel = oFlyoutPanel
        Me.BTokenEditVitaziVK.Properties.PopupPanelOptions.ShowPopupPanel = True
        ButtonMenu = New ButtonMenuTokenVitaziVK
        AddHandler ButtonMenu.ClickTokenMenu, AddressOf ButtonMenu_ItemClick
        Me.BDropDownButtonVitaziVK.DropDownControl = ButtonMenu.Popup
        ObnovToken()

    End Sub

    ''' <summary>
    ''' The numbers match the Tag values set in ButtonMenuTokenVitaziVK: 1 adds and 2 clears all.
    ''' </summary>
    Private Sub ButtonMenu_ItemClick(KtoreMenu As Integer)
        Select Case KtoreMenu
            Case 1
                PridajToken()
            Case 2
                OdstranAllTokens()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the editor to token-list mode with ";" as the only separator, then rebuilds the
    ''' tokens.
    ''' </summary>
    Public Sub ObnovToken()
        BTokenEditVitaziVK.Properties.Tokens.Clear()
        BTokenEditVitaziVK.Properties.EditValueSeparatorChar = ";"c
        BTokenEditVitaziVK.Properties.DeleteTokenOnGlyphClick = DevExpress.Utils.DefaultBoolean.True
        BTokenEditVitaziVK.Properties.EditMode = TokenEditMode.TokenList
        BTokenEditVitaziVK.Properties.Separators.Clear()
        BTokenEditVitaziVK.Properties.Separators.Add(";")
        BTokenEditVitaziVK.Properties.ShowSeparators = True
        NaplnToken()
    End Sub

    Private Sub NaplnToken()
        ' The parent is converted to tPripad, so a parent of another type fails here at run time.
        Dim oPripad As tPripad = oParentObject
        Dim oTokenPridaj As DevExpress.XtraEditors.TokenEditToken
        Dim oNovyPrevAltName As String = String.Empty

        BTokenEditVitaziVK.Properties.Tokens.Clear()
        BTokenEditVitaziVK.EditValue = String.Empty
        ' i counts only the flagged organizations, so it gives each token's order number and
        ' decides whether a ";" goes before the next description.
        Dim i As Integer
        For Each oSuvisiaceOrg As tSuvisiacaOrganizacia In oPripad.SuvisiaceOrganizacie
            If oSuvisiaceOrg.VitazVK Then
                oTokenPridaj = VratNovyToken(BTokenEditVitaziVK.Properties.Tokens, oSuvisiaceOrg, i)
                oNovyPrevAltName &= IIf(i > 0, ";"c, String.Empty).ToString & oTokenPridaj.Description
                BTokenEditVitaziVK.Properties.Tokens.Add(oTokenPridaj)
                i = i + 1
            End If
        Next
        ' The joined text (for example "A;B") is assigned once, after all tokens exist.
        BTokenEditVitaziVK.EditValue = oNovyPrevAltName

    End Sub
    Private Function VratNovyToken(ZoznamExistujucich As DevExpress.XtraEditors.TokenEditTokenCollection, SuvisiacaOrganizacia As tSuvisiacaOrganizacia, Poradie As Integer) As DevExpress.XtraEditors.TokenEditToken
        ' A ";" inside a name is replaced by a space so it cannot split the joined edit value. A
        ' missing name falls back to a resource text.
        Dim oNovyNazov As String = If(Not SuvisiacaOrganizacia.CelyNazov Is Nothing, SuvisiacaOrganizacia.CelyNazov.Replace(";", " "), My.Resources.Pro_uPanelTokenVitaziVK_BezOrganizacie)
        Dim oNazovIndex As Integer = VratNovyTokenNazovIndex(ZoznamExistujucich, oNovyNazov, 0)
        If oNazovIndex > 0 Then
            oNovyNazov = String.Format("{0} ({1})", oNovyNazov, oNazovIndex.ToString)
        End If
        Return New DevExpress.XtraEditors.TokenEditToken(New DataItemTokenVitaziVK(oNovyNazov, SuvisiacaOrganizacia.Oid, Poradie))
    End Function

    ''' <summary>
    ''' Finds the first free numeric suffix by recursion. For example, if "Alfa" and "Alfa (1)"
    ''' exist, index 0 matches, index 1 matches, and index 2 finds no "Alfa (2)", so it returns 2. A
    ''' result of 0 means the plain name is free.
    ''' </summary>
    Private Function VratNovyTokenNazovIndex(ZoznamExistujucich As DevExpress.XtraEditors.TokenEditTokenCollection, Nazov As String, Index As Integer) As Integer
        Dim retIndex As Integer = Index
        Dim retNazov As String = Nazov
        Dim bolaZhoda As Boolean = False

        If Index > 0 Then
            retNazov = String.Format("{0} ({1})", retNazov, Index.ToString)
        End If
        For Each oToken As TokenEditToken In ZoznamExistujucich
            ' Because of Option Compare Text, "alfa" and "Alfa" count as the same name.
            If oToken.Description = retNazov Then
                bolaZhoda = True
                Exit For
            End If
        Next
        If bolaZhoda Then
            retIndex = VratNovyTokenNazovIndex(ZoznamExistujucich, Nazov, Index + 1)
        End If
        Return retIndex
    End Function

    Private Sub BTokenEditVitaziVK_CustomDrawTokenGlyph(sender As Object, e As TokenEditCustomDrawTokenGlyphEventArgs) Handles BTokenEditVitaziVK.CustomDrawTokenGlyph
        ' Scales the whole organization image into the glyph area. Handled stops the default glyph
        ' from being drawn.
        e.Cache.Paint.DrawImage(e.Graphics, My.Resources.BO_Organization, e.GlyphBounds,
                            New Rectangle(Point.Empty, My.Resources.BO_Organization.Size), True)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Matches the organization by the text form of its Oid, clears the flag on the first match
    ''' only, and rebuilds even if nothing matched.
    ''' </summary>
    Public Sub VymazToken(contact As DataItemTokenVitaziVK)
        Dim oPripad As tPripad = oParentObject
        For Each oSuvisiaceOrg As tSuvisiacaOrganizacia In oPripad.SuvisiaceOrganizacie
            If oSuvisiaceOrg.Oid.ToString = contact.Value.ToString Then
                oSuvisiaceOrg.VitazVK = False
                Exit For
            End If
        Next
        NaplnToken()
    End Sub

    Private Sub BTokenEditVitaziVK_Properties_BeforeShowPopupPanel(sender As Object, e As TokenEditBeforeShowPopupPanelEventArgs) Handles BTokenEditVitaziVK.Properties.BeforeShowPopupPanel
        oFlyoutPanel.ObnovUdaje(e, oAplikaciaWin, Me)
    End Sub

    Private Sub BDropDownButtonVitaziVK_Click(sender As Object, e As EventArgs) Handles BDropDownButtonVitaziVK.Click
        PridajToken()
    End Sub

    ''' <summary>
    ''' The dialog edits the case directly, so the tokens are rebuilt after it closes, whatever the
    ''' result.
    ''' </summary>
    Private Sub PridajToken()
        Dim oPripad As tPripad = oParentObject
        Dim ofrmEditTokenVitaziVK As New EditTokenVitaziVK(oAplikaciaWin, oPripad)
        ofrmEditTokenVitaziVK.ShowDialog()
        ObnovToken()
    End Sub

    Private Sub OdstranAllTokens()
        ' Nothing changes unless the user confirms.
        If Not Info.Yn(My.Resources.Pro_uPanelTokenVitaziVK_OdstranitVsetkychVitazov) Then Return

        ' The editor is cleared by hand rather than through NaplnToken, since no flag remains set.
        BTokenEditVitaziVK.Properties.Tokens.Clear()
        BTokenEditVitaziVK.EditValue = String.Empty
        Dim oPripad As tPripad = oParentObject
        For Each oSuvisiaceOrg As tSuvisiacaOrganizacia In oPripad.SuvisiaceOrganizacie
            oSuvisiaceOrg.VitazVK = False
        Next
    End Sub

    ''' <summary>
    ''' Detaches the menu event, which is only attached if InitAsParent ran.
    ''' </summary>
    Private Sub uPanelTokenKC_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If ButtonMenu IsNot Nothing Then
            RemoveHandler ButtonMenu.ClickTokenMenu, AddressOf ButtonMenu_ItemClick
        End If
    End Sub

    ''' <summary>
    ''' Tokens typed in or removed in the editor are always cancelled, so the list changes only
    ''' through the case data and NaplnToken.
    ''' </summary>
    Private Sub BTokenEditVitaziVK_Properties_TokenAdding(sender As Object, e As TokenEditTokenAddingEventArgs) Handles BTokenEditVitaziVK.Properties.TokenAdding
        e.Cancel = True
    End Sub

    Private Sub BTokenEditVitaziVK_Properties_TokenRemoving(sender As Object, e As TokenEditTokenRemovingEventArgs) Handles BTokenEditVitaziVK.Properties.TokenRemoving
        e.Cancel = True
    End Sub

End Class

''' <summary>
''' Token payload: the caption shown, the organization's Oid, which VymazToken compares as text, and
''' the order number.
''' </summary>
Public Class DataItemTokenVitaziVK
    Private _caption As String
    Private _value As Object
    Private _porcislo As Integer

    Public Sub New(ByVal caption As String, ByVal value As Object, ByVal lporcislo As Integer)
        _caption = caption
        _value = value
        _porcislo = lporcislo
    End Sub

    Public Overrides Function ToString() As String
        Return Me.Caption
    End Function

    Public ReadOnly Property PorCislo As Integer
        Get
            Return _porcislo
        End Get
    End Property
    Public ReadOnly Property Caption() As String
        Get
            Return _caption
        End Get
    End Property
    Public ReadOnly Property Value() As Object
        Get
            Return _value
        End Get
    End Property
End Class

Public Class ButtonMenuTokenVitaziVK

    Public Popup As DevExpress.Utils.Menu.DXPopupMenu
    ''' <summary>
    ''' Raised with the Tag of the clicked item.
    ''' </summary>
    Public Event ClickTokenMenu(ltag As Integer)

    Public Sub New()
        Popup = New DevExpress.Utils.Menu.DXPopupMenu
        Dim menuItem1 As New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pro_uPanelTokenVitaziVK_PridatVitaza, AddressOf Menu_Click, My.Resources.Action_New, Nothing, Nothing, Nothing)
        menuItem1.Tag = 1
        Popup.Items.Add(menuItem1)
        Dim menuItem2 As New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pro_uPanelTokenVitaziVK_MenuOdstranitVsetkychVitazov, AddressOf Menu_Click, My.Resources.MenuBar_Delete, Nothing, Nothing, Nothing)
        menuItem2.Tag = 2
        Popup.Items.Add(menuItem2)
    End Sub

    Private Sub Menu_Click(sender As Object, e As EventArgs)
        ' The tag is read late-bound from the sender. Items without a tag raise nothing.
        Dim ltag = sender.tag
        If ltag IsNot Nothing Then
            RaiseEvent ClickTokenMenu(ltag)
        End If
    End Sub
End Class
