' Provides a user control for choosing e-mail recipients as tokens in a DevExpress TokenEdit,
' whose EditValue is the BindingList ListTokenu holding mail-contact entities or plain address
' strings. InitAsParent must run first: it stores the organization, unit of work and application,
' binds the list, attaches the flyout popup and loads the organization's mail contacts as tokens.
' NaplnZoznamzListu then registers extra addresses through EmailTokenHelper and picks a default
' selection by order or invoice flag and operating unit. dajVybraneEmailyZoznam turns the
' selection into a semicolon-separated string. EmailTokenHelper avoids duplicates by matching
' entities on Oid and plain strings case-insensitively.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports System.Text
Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.Xpo
Imports System.Collections.Generic
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports ObneDor.Fw.Data

Public Class uPanelTokenEmailAdresy
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Private pomoAplikaciaWin As AplikaciaWin
    Public lOrganizacia As tOrganizacia
    ''' <summary>
    ''' Has to be assigned before InitAsParent, which hands it to the editor as its popup panel;
    ''' BeforeShowPopupPanel also calls into it.
    ''' </summary>
    Public obFlyoutPanel As bFlyoutPanelEmail
    Private isMessageModified As Boolean
    Private oUnitofwork As UnitOfWorkEcoSun
    ''' <summary>
    ''' Not used here except to pass it on to the EditEmailListBox dialog.
    ''' </summary>
    Public queryOrg As XPQuery(Of tOrganizacia)
    Private oEmailTokenhelper As EmailTokenHelper
    ''' <summary>
    ''' Last known editor size, so each SizeChanged can work out the height difference.
    ''' </summary>
    Dim sendToEditSize As Size = Size.Empty
    ''' <summary>
    ''' The selected recipients: tKomunikacneCislo entities or address strings, bound as the
    ''' editor's EditValue.
    ''' </summary>
    Private WithEvents ListTokenu As New BindingList(Of Object)

#Region "Shown Event"

    Public Event Shown()

#End Region

    ''' <summary>
    ''' Sets up shared state and the editor binding, then fills the token list; the other methods
    ''' depend on oUnitofwork and lOrganizacia set here.
    ''' </summary>
    Public Sub InitAsParent(ByVal lParentObject As tOrganizacia, lunitofwork As UnitOfWorkEcoSun, ByVal lAplikaciaWin As AplikaciaWin, ByVal nazovTlacitka As String)
        pomoAplikaciaWin = lAplikaciaWin
        lOrganizacia = lParentObject
        oUnitofwork = lunitofwork
        Me.BDropDownButton1.Text = nazovTlacitka

        ' The value type is set to BindingList before EditValue is assigned, so the editor treats
        ' ListTokenu as its collection of selected values.
        TokenEdit1.Properties.EditValueType = TokenEditValueType.BindingList


        TokenEdit1.EditValue = ListTokenu
        TokenEdit1.Properties.PopupPanel = obFlyoutPanel
        TokenEdit1.Properties.PopupPanelOptions.ShowPopupPanel = True

        ' The starting size is stored before any resize, so the first SizeChanged delta is
        ' measured against it.
        sendToEditSize = TokenEdit1.Size
        Call obnovTokenEdit()
    End Sub

#Region "TokenEdit 'To' handlers"

    Private Sub edtTo_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TokenEdit1.SizeChanged
        Dim newSize As Size = DirectCast(sender, TokenEdit).Size
        ' The control grows or shrinks by the editor's height change; for example, if the editor
        ' goes from 20 to 40 pixels as tokens wrap, the control grows by 20.
        Me.Height += newSize.Height - sendToEditSize.Height
        sendToEditSize = newSize
    End Sub

    Private Sub edtTo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TokenEdit1.EditValueChanged
        isMessageModified = True
    End Sub

    ''' <summary>
    ''' Rebuilds the selection. obj True picks contacts flagged for orders and False picks those
    ''' flagged for invoices; a non-Nothing prevadzka also limits them to that operating unit.
    ''' </summary>
    Public Sub NaplnZoznamzListu(ByVal listek As List(Of String), ByVal prevadzka As tPrevadzka, ByVal obj As Boolean)

        If oEmailTokenhelper Is Nothing Then oEmailTokenhelper = New EmailTokenHelper

        ' The helper adds tokens for the given addresses that are not yet in the editor; the
        ' selection itself is cleared and rebuilt below from the editor's tokens.
        If oEmailTokenhelper IsNot Nothing Then Call oEmailTokenhelper.NaplnZoznamzListu(listek, TokenEdit1, ListTokenu, oUnitofwork)

        Dim value As BindingList(Of Object) = DirectCast(TokenEdit1.EditValue, BindingList(Of Object))
        value.Clear()

        Dim uOrganizaciaExchange As tKomunikacneCislo = Nothing
        ' Example: with obj True and a prevadzka of Id 5, a contact with MailObjednavky set and
        ' Prevadzka Id 5 passes, while one with Prevadzka Id 7 fails.
        Dim filterRule = Function(komunikacneCislo As tKomunikacneCislo) As Boolean
                             If obj Then
                                 Dim filter = (komunikacneCislo.MailObjednavky)

                                 If (filter) And (prevadzka IsNot Nothing) Then
                                     filter = (prevadzka.IdPrevadzky = komunikacneCislo.Prevadzka?.IdPrevadzky)
                                 End If

                                 Return filter
                             Else
                                 Dim filter = (komunikacneCislo.MailFaktury)

                                 If (filter) And (prevadzka IsNot Nothing) Then
                                     filter = (prevadzka.IdPrevadzky = komunikacneCislo.Prevadzka?.IdPrevadzky)
                                 End If

                                 Return filter
                             End If

                         End Function

        ' First pass applies the full rule and also notes whether the organization's own Mail
        ' object is among the tokens, for the last fallback.
        For Each token As TokenEditToken In TokenEdit1.Properties.Tokens
            If TypeOf token.Value Is tKomunikacneCislo Then
                Dim komunikacneCislo As tKomunikacneCislo = token.Value
                If lOrganizacia IsNot Nothing Then
                    If komunikacneCislo Is lOrganizacia.Mail Then
                        uOrganizaciaExchange = lOrganizacia.Mail
                    End If
                End If

                If filterRule(komunikacneCislo) Then value.Add(token.Value)
            End If
        Next

        ' Second pass drops the operating-unit condition and keeps only the order or invoice flag.
        If value.Count = 0 Then

            For Each token As TokenEditToken In TokenEdit1.Properties.Tokens
                If TypeOf token.Value Is tKomunikacneCislo Then
                    Dim komunikacneCislo As tKomunikacneCislo = token.Value
                    If obj Then
                        If komunikacneCislo.MailObjednavky Then value.Add(token.Value)
                    Else
                        If komunikacneCislo.MailFaktury Then value.Add(token.Value)
                    End If

                End If
            Next
        End If

        ' Ak neexistuje ani jeden mail, tak sa pouzije email organizacie
        If value.Count = 0 Then

            ' Last resort: the organization's own mail if it is one of the tokens, otherwise the
            ' first token of any kind; with no tokens, the selection stays empty.
            If uOrganizaciaExchange IsNot Nothing Then
                value.Add(uOrganizaciaExchange)

            ElseIf TokenEdit1.Properties.Tokens.Count > 0 Then
                value.Add(TokenEdit1.Properties.Tokens(0).Value)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects text that Retazce does not accept as an address. For accepted text with no value
    ''' yet, it looks for a stored contact of mail type with that number, so the token carries the
    ''' entity instead of bare text.
    ''' </summary>
    Private Sub edtTo_ValidateToken(ByVal sender As Object, ByVal e As TokenEditValidateTokenEventArgs) Handles TokenEdit1.ValidateToken
        e.IsValid = Retazce.IsMailAddressValid(e.Description)

        If e.IsValid And e.Value Is Nothing Then
            ' Criteria read: Cislo equals the typed text and TypCisla.TypID equals the mail type.
            Dim lprilmail As tKomunikacneCislo = oUnitofwork.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse(String.Format("{0} = ? and {1}.{2} = ?", "Cislo", "TypCisla", "TypID"), e.Description, eTypCisla.Mail))

            If lprilmail IsNot Nothing Then
                e.Value = lprilmail
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the organization's tokens again without clearing the existing ones.
    ''' </summary>
    Public Sub obnovTokenEdit()
        InitializeHistory()
    End Sub

    ''' <summary>
    ''' Every token gets the Mail1 resource image as its glyph; setting Handled stops the default
    ''' drawing.
    ''' </summary>
    Private Sub tokenEdit1_CustomDrawTokenGlyph(ByVal sender As Object, ByVal e As TokenEditCustomDrawTokenGlyphEventArgs) Handles TokenEdit1.CustomDrawTokenGlyph
        Dim token As DataItemToken = TryCast(e.Value, DataItemToken)
        e.Cache.Paint.DrawImage(e.Graphics, My.Resources.Mail1, e.GlyphBounds, _
            New Rectangle(Point.Empty, My.Resources.Mail1.Size), True)
        e.Handled = True
    End Sub

    Private Sub BDropDownButton1_Click(sender As Object, e As EventArgs) Handles BDropDownButton1.Click
        PridajTokens()
    End Sub

    ''' <summary>
    ''' The dialog gets the editor itself, so it works directly on its tokens; the call blocks until
    ''' the dialog closes.
    ''' </summary>
    Private Sub PridajTokens()
        Dim okno As New EditEmailListBox(pomoAplikaciaWin, lOrganizacia, TokenEdit1, queryOrg)
        okno.ShowDialog()
    End Sub

    ''' <summary>
    ''' The sorting and criteria are set on the organization's KomunikacnyZoznam collection itself.
    ''' They stay in effect for anything else that enumerates it afterwards.
    ''' </summary>
    Private Sub InitializeHistory()

        ' populate TokenEdit with Tokens based on history items
        If lOrganizacia IsNot Nothing Then
            Dim tok As TokenEditToken
            Dim ksort As New SortingCollection()
            ksort.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Descending))
            lOrganizacia.KomunikacnyZoznam.Sorting = ksort
            lOrganizacia.KomunikacnyZoznam.Criteria = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "TypCisla", "TypID"), eTypCisla.Mail)
            For Each historyItem As tKomunikacneCislo In lOrganizacia.KomunikacnyZoznam
                ' Token text is the number (the address) and the value is the entity, which the
                ' helper later matches on Oid.
                tok = New TokenEditToken(historyItem.Cislo, historyItem)
                TokenEdit1.Properties.Tokens.Add(tok)
            Next
        End If
    End Sub

    ' Converts e-mail address, defined as "name (e-mail address)" to a string, containing valid 
    ' e-mail address, i.e. "name (address)" -> "name_address_"
    Private Function GetValue(ByVal value As String) As String
        ' Each comma-separated part is trimmed, converted and followed by ", ", so the result ends
        ' with a trailing separator.
        If String.IsNullOrEmpty(value) Then Return Nothing

        Dim result As New StringBuilder()
        For Each s As String In value.Split(","c)
            result.Append(GetEmailAddress(s.Trim()))
            result.Append(", ")
        Next s
        Return result.ToString()
    End Function

#End Region

    Private Function GetEmailAddress(ByVal value As String) As String
        If Retazce.IsMailAddressValid(value) Then Return value
        Return FormatEmail(value)
    End Function

    ''' <summary>
    ''' Example: "Jan (jan)" becomes "Jan_jan)" after the first replace and "Jan_jan_" after the
    ''' second; any remaining spaces become underscores.
    ''' </summary>
    Private Function FormatEmail(ByVal value As String) As String
        Dim sb As New StringBuilder(value)
        sb.Replace(" (", "_")
        sb.Replace(")"c, "_"c)
        sb.Replace(" "c, "_"c)
        Return sb.ToString()
    End Function

    Private Sub edtTo_BeforeShowPopupPanel(ByVal sender As Object, ByVal e As TokenEditBeforeShowPopupPanelEventArgs) Handles TokenEdit1.BeforeShowPopupPanel
        ' Lets the flyout refresh its content from the event arguments just before it opens.
        obFlyoutPanel.ObnovUdaje(e, pomoAplikaciaWin)
    End Sub

    ''' <summary>
    ''' Items are joined with a trailing ";" after each one. Strings count only if they contain "@",
    ''' entities always add their Cislo, and an empty list gives an empty string.
    ''' </summary>
    Public Function dajVybraneEmailyZoznam() As String

        Dim adresyEmail As New System.Text.StringBuilder
        If ListTokenu IsNot Nothing Then
            For Each item As Object In ListTokenu
                If TypeOf (item) Is System.String AndAlso item.ToString.Contains("@") Then
                    adresyEmail.Append(item)
                    adresyEmail.Append(";")
                ElseIf TypeOf (item) Is tKomunikacneCislo Then
                    adresyEmail.Append(CType((item), tKomunikacneCislo).Cislo)
                    adresyEmail.Append(";")
                ElseIf TypeOf (item) Is TokenEditToken AndAlso
                        CType((item), TokenEditToken).Value.ToString.Contains("@") Then
                    adresyEmail.Append(CType((item), TokenEditToken).Value.ToString)
                    adresyEmail.Append(";")
                End If
            Next
        End If

        Return adresyEmail.ToString

    End Function
End Class

''' <summary>
''' Holds no state; every method works only on the editor, list and unit of work passed in.
''' </summary>
Public Class EmailTokenHelper
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Only strings containing "@" are used. Each is looked up as a stored mail contact, and a
    ''' result of Nothing sends it down the plain-string path.
    ''' </summary>
    Public Sub NaplnZoznamzListu(ByVal listek As List(Of String), TokenEdit As TokenEdit, ByVal ListTokena As BindingList(Of Object), ByVal oUnitofwork As UnitOfWorkEcoSun)
        Dim modelan As tKomunikacneCislo

        For Each myString As String In listek
            If myString.ToString.Contains("@") Then
                modelan = oUnitofwork.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse(String.Format("{0} = ? and {1}.{2} = ?", "Cislo", "TypCisla", "TypID"), myString, eTypCisla.Mail))

                NaplnZoznamzListuHodnotu(TokenEdit, ListTokena, modelan, myString)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds the value to the editor as a new token if no token matches. If a token already matches,
    ''' it adds that token's existing value to the list unless the list already has it, so neither
    ''' side gets duplicates.
    ''' </summary>
    Public Sub NaplnZoznamzListuHodnotu(TokenEdit As TokenEdit, ByVal ListTokena As BindingList(Of Object), lkomcislo As tKomunikacneCislo, lString As String)
        Dim token As TokenEditToken
        Dim lresultToken As Object = Nothing

        If lkomcislo IsNot Nothing Then
            lresultToken = ZistiCiexistujetoken(lkomcislo, TokenEdit)

            If lresultToken Is Nothing Then
                ' vytvor novy token v TokenEdit
                token = New TokenEditToken(lString, lkomcislo)

                'zaradne do TokenEditu, toto nesmie byt vo Workeru

                TokenEdit.Properties.Tokens.Add(token)

                ' The token's value goes into the list, not the token, so list entries are
                ' entities or strings just like EditValue.
                ListTokena.Add(token.Value)
            Else
                ' token v TokenEdit existuje
                ' Prida do zoznamu value, ktory nakopiroval z TokenEditu
                If ZistiCiexistujeVListe(lkomcislo, ListTokena) Is Nothing Then
                    ListTokena.Add(lresultToken)
                End If

            End If
        Else
            ' Without an entity, the address text is both the token's text and its value.
            lresultToken = ZistiCiexistujetoken(lString, TokenEdit)
            If lresultToken Is Nothing Then

                token = New TokenEditToken(lString, lString)

                TokenEdit.Properties.Tokens.Add(token)

                ListTokena.Add(token.Value)

            Else
                ' token v TokenEdit existuje
                ' Prida do zoznamu value, ktory nakopiroval z TokenEditu
                If ZistiCiexistujeVListe(lString, ListTokena) Is Nothing Then
                    ListTokena.Add(lresultToken)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Compares case-insensitively by upper-casing both sides; items that are not address strings
    ''' are read as entities and matched on their Cislo.
    ''' </summary>
    Private Function ZistiCiexistujeVListe(ByVal lstremail As String, ByVal ListTokena As BindingList(Of Object)) As Object
        Dim lprilmail As Object = Nothing

        For Each item As Object In ListTokena
            If TypeOf (item) Is System.String AndAlso item.ToString.Contains("@") Then
                If item.ToString.ToUpper.Equals(lstremail.ToUpper) Then
                    lprilmail = item
                    Exit For
                End If
            Else
                If CType((item), tKomunikacneCislo).Cislo.ToUpper.Equals(lstremail.ToUpper) Then
                    lprilmail = item
                    Exit For
                End If
            End If
        Next

        Return lprilmail
    End Function


    ''' <summary>
    ''' Matches only entities, by Oid; address strings in the list are skipped.
    ''' </summary>
    Private Function ZistiCiexistujeVListe(ByVal lkomcislo As tKomunikacneCislo, ByVal ListTokena As BindingList(Of Object)) As Object
        Dim lprilmail As Object = Nothing

        For Each item As Object In ListTokena
            If TypeOf (item) Is System.String AndAlso item.ToString.Contains("@") Then
            Else
                If CType((item), tKomunikacneCislo).Oid.Equals(lkomcislo.Oid) Then
                    lprilmail = item
                    Exit For
                End If
            End If
        Next

        Return lprilmail
    End Function

    ''' <summary>
    ''' Matches token values of either kind against the text case-insensitively and returns the
    ''' value, not the token.
    ''' </summary>
    Private Function ZistiCiexistujetoken(ByVal lstremail As String, TokenEdit As TokenEdit) As Object
        Dim lprilmail As Object = Nothing

        For Each item As TokenEditToken In TokenEdit.Properties.Tokens
            If TypeOf (item.Value) Is tKomunikacneCislo Then
                If CType(item.Value, tKomunikacneCislo).Cislo.ToUpper.Equals(lstremail.ToUpper) Then
                    lprilmail = item.Value
                    Exit For
                End If
            ElseIf TypeOf (item.Value) Is String Then
                If item.Value.ToString.ToUpper.Equals(lstremail.ToUpper) Then
                    lprilmail = item.Value
                    Exit For
                End If
            End If
        Next

        Return lprilmail
    End Function

    ''' <summary>
    ''' Matches only entity-valued tokens, by Oid, so a plain-string token with the same address
    ''' does not count.
    ''' </summary>
    Private Function ZistiCiexistujetoken(ByVal lkomcislo As tKomunikacneCislo, TokenEdit As TokenEdit) As Object
        Dim lprilmail As Object = Nothing

        For Each item As TokenEditToken In TokenEdit.Properties.Tokens
            If TypeOf (item.Value) Is tKomunikacneCislo Then
                If CType(item.Value, tKomunikacneCislo).Oid.Equals(lkomcislo.Oid) Then
                    lprilmail = item.Value
                    Exit For
                End If
            End If
        Next

        Return lprilmail
    End Function
End Class
