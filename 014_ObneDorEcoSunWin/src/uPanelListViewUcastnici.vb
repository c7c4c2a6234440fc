Imports System.Windows.Forms
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Public Class uPanelListViewUcastnici
    Inherits uPanelListView


#Region "Constructors"

    Public Sub New()
        ' Toto volanie je vyžadované pre Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region 'Constructors

#Region "Methods"


    'Toto je volané v momente Add a prida ten riadok do tabulky.
    Private Sub SetItem(ByVal Item As ListViewItem, ByVal lEditObject As XPObjectObneDor, ByRef NavratEditObject As XPObjectObneDor) _
        Handles ListViewSun.SetItem


        ' The edited object must be a tUcastnik. A linked user wins over a linked person; with
        ' neither, the item text and returned object stay unchanged.
        Dim lParentUcastnik As tUcastnik = CType(lEditObject, tUcastnik)
        If lParentUcastnik.Uzivatel IsNot Nothing Then
            NavratEditObject = lParentUcastnik.Uzivatel
            Dim Meno As String = String.Empty
            Meno = lParentUcastnik.Uzivatel.Meno & " " & lParentUcastnik.Uzivatel.Priezvisko
            If Not String.IsNullOrEmpty(Meno.Trim) Then
                Meno = String.Format("({0})", Meno.Trim)
            End If
            ' Example: login "ab" with names "A" and "B" gives "ab (A B)"; with both names blank
            ' the text is the login followed by two spaces.
            Item.Text = String.Format("{0} {1}", lParentUcastnik.Uzivatel.LoginMeno, Meno)
        ElseIf lParentUcastnik.Osoba IsNot Nothing Then
            NavratEditObject = lParentUcastnik.Osoba
            Item.Text = lParentUcastnik.Osoba.CeleMeno.Trim
        End If

    End Sub

    ''' <summary>
    ''' The context menu gets the entry as a menu item, while Load adds it as an editor button.
    ''' NechcemAddbutton suppresses both.
    ''' </summary>
    Private Sub EventCreatePopupMenu(ByVal aMenu As PopupMenu) Handles ListViewSun.EventCreatePopupMenu
        If NechcemAddbutton Then
            Return
        End If


        AddItemButtonsOrMenu(0)


    End Sub

    Private Sub AddButtons(ByVal ltext As String, ByVal lImage As Bitmap, ByVal lTag As String)
        Dim aButton As New EditorButton
        aButton = New EditorButton
        aButton.Kind = ButtonPredefines.Glyph
        aButton.Visible = True
        aButton.Image = lImage
        aButton.Enabled = True
        aButton.ToolTip = ltext
        aButton.Tag = lTag
        ButtonEditLv.Properties.Buttons.Add(aButton)
    End Sub


    Private Sub AddItemInMenu(ByVal ltext As String, ByVal lImage As Bitmap, ByVal lTag As String, Optional ByVal lBegcingroup As Boolean = False)
        Dim lButton As BarButtonItem
        lButton = New BarButtonItem(BBarManager1, ltext)
        lButton.Glyph = lImage
        lButton.Tag = lTag
        ListViewSun.aMenu.ItemLinks.Add(lButton, lBegcingroup)
    End Sub


    ''' <summary>
    ''' Any value other than 1 adds a menu item. The tags "30" and "B30" have to stay in step with
    ''' the cases of VolanieMenu.
    ''' </summary>
    Private Sub AddItemButtonsOrMenu(ByVal buttonOrMenu As Integer)
        Dim lTextAddVybrane As String = My.Resources.Pro_uPanelListViewUcastnici_PridatUcastnikov
        Dim lImageAddVybrane As Bitmap

        lImageAddVybrane = My.Resources.users1


        If buttonOrMenu = 1 Then
            AddButtons(lTextAddVybrane, lImageAddVybrane, "30")
        Else
            AddItemInMenu(lTextAddVybrane, lImageAddVybrane, "B30", False)
        End If

    End Sub

    Public Overrides Sub VolanieMenu(ByVal lButtonTag As Integer)
        MyBase.VolanieMenu(lButtonTag)


        ' The base handler runs first for every tag; other tags do nothing here.
        Select Case lButtonTag
            Case 10
                ShowZoznam(eTypUcastnika.Osoba)
            Case 20
                ShowZoznam(eTypUcastnika.Užívateľ)
            Case 30
                ShowListBox()
            Case Else
        End Select

    End Sub


    Private Sub ShowListBox()

        ' Editors are tied to the parent record, so without one only a warning is shown.
        If ParentObject IsNot Nothing Then
            Dim oEdit As New EditUcastniciListBox(oAplikaciaWin, ParentObject, MozemCommit, Me)
            oEdit.Show()
        Else
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie)

        End If
    End Sub


    Private Sub ShowZoznam(ByVal leTypUcastnika As eTypUcastnika)
        If ParentObject IsNot Nothing Then
            Dim oEdit As New EditUcastniciZoznam(oAplikaciaWin, ParentObject, leTypUcastnika, MozemCommit, Me)
            oEdit.Show()
        Else
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie)

        End If
    End Sub


    Private Sub uPanelListViewUcastnici_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            If NechcemAddbutton Then
                Return
            End If

            AddItemButtonsOrMenu(1)

        End If
    End Sub


    ''' <summary>
    ''' Double-clicking acts as the add-participants action.
    ''' </summary>
    Private Sub ListViewSun_Doubleclcik() Handles ListViewSun.Doubleclcik
        VolanieMenu(30)
    End Sub

    Private Sub ListViewSun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewSun.SelectedIndexChanged

    End Sub


#End Region 'Methods

End Class
