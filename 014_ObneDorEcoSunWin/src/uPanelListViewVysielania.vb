' Lists devices linked through tSuvisiaceZariadenie records and labels LED and LCD devices with
' their category, name and location. Option Compare Text makes those category checks
' case-insensitive. When NechcemAddbutton is False, one add command is offered in two places: as
' an editor button when the panel loads, and as a popup menu entry when the menu is built. Tag 30
' in VolanieMenu, which a double-click also triggers, opens EditVysielaniaListBox for the current
' ParentObject.
Option Compare Text

Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class uPanelListViewVysielania
    Inherits uPanelListView


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub SetItem(Item As System.Windows.Forms.ListViewItem, lEditObject As XPObjectObneDor, ByRef NavratEditObject As XPObjectObneDor) Handles ListViewSun.SetItem

        Dim lVysielanie As tSuvisiaceZariadenie = lEditObject
        Dim Lzariadenie As tZariadenie = lVysielanie.Zariadenie
        Dim lUmiestnenie As String = String.Empty
        ' Records without a device, and devices outside the LED and LCD categories, keep the item
        ' text the list view already set.
        If Lzariadenie Is Nothing Then Exit Sub

        If Lzariadenie IsNot Nothing AndAlso Lzariadenie.Kategoria IsNot Nothing Then
            If Lzariadenie.Kategoria.Nazov = "LED" Or Lzariadenie.Kategoria.Nazov = "LCD" Then
                Dim lNazov As String = String.Empty
                If Lzariadenie.Umiestnenie IsNot Nothing AndAlso Lzariadenie.Umiestnenie.Popis IsNot Nothing Then
                    lUmiestnenie = Lzariadenie.Umiestnenie.Popis
                    lNazov = Lzariadenie.Nazov & " " + lUmiestnenie
                Else
                    lNazov = Lzariadenie.Nazov
                End If
                If Not String.IsNullOrEmpty(lNazov.Trim) Then
                    ' Example: a device with Nazov 'Panel' in category 'LED' and location 'Hall'
                    ' gives '(LED) Panel Hall'. A blank result gets no category prefix.
                    lNazov = String.Format("({0}) {1}", Lzariadenie.Kategoria.Nazov, lNazov.Trim())
                End If
                Item.Text = lNazov
            End If
        End If

    End Sub

    Private Sub EventCreatePopupMenu(aMenu As PopupMenu) Handles ListViewSun.EventCreatePopupMenu

        If NechcemAddbutton = False Then

            AddItemButtonsOrMenu(buttonOrMenu:=0)

        End If

    End Sub

    Private Sub AddButtons(ltext As String, lImage As Bitmap, lTag As String)
        ' doplnenie buttonov
        Dim lNewButtonMail As New EditorButton

        lNewButtonMail = New EditorButton
        lNewButtonMail.Kind = ButtonPredefines.Glyph
        lNewButtonMail.Visible = True
        lNewButtonMail.Image = lImage
        lNewButtonMail.Enabled = True
        lNewButtonMail.ToolTip = ltext
        lNewButtonMail.Tag = lTag
        ButtonEditLv.Properties.Buttons.Add(lNewButtonMail)

        ' Each added glyph button hides the first three buttons of the editor, so only the buttons
        ' appended after them stay visible.
        ButtonEditLv.Properties.Buttons(0).Visible = False
        ButtonEditLv.Properties.Buttons(1).Visible = False
        ButtonEditLv.Properties.Buttons(2).Visible = False

    End Sub

    Private Sub AddItemInMenu(ltext As String, lImage As Bitmap, lTag As String, Optional lBegcingroup As Boolean = False)
        ' doplnenie itemov do popup menu
        Dim lNewItem As New BarButtonItem(BBarManager1, ltext)
        lNewItem.Glyph = lImage
        lNewItem.Tag = lTag
        ListViewSun.aMenu.ItemLinks.Add(lNewItem, lBegcingroup)
    End Sub

    Private Sub AddItemButtonsOrMenu(buttonOrMenu As Integer)

        Dim lText As String = My.Resources.Pro_uPanelListViewVysielania_PridatVysielanie
        Dim lImage As Bitmap = My.Resources.MedialnyPanel

        ' A value of 1 appends an editor button tagged 30; any other value adds a popup menu item
        ' tagged B30.
        If buttonOrMenu = 1 Then
            AddButtons(lText, lImage, "30")
        Else
            AddItemInMenu(lText, lImage, "B30")
        End If

    End Sub

    Public Overrides Sub VolanieMenu(lButtonTag As Integer)

        MyBase.VolanieMenu(lButtonTag)

        Select Case lButtonTag

            Case 10

            Case 20

            Case 30
                ShowListBox()
        End Select

    End Sub

    Private Sub ShowListBox()

        ' The form needs the parent record; without one, only a warning is shown.
        If ParentObject IsNot Nothing Then

            ' The form receives the application, the parent, the commit permission and this panel
            ' itself.
            Dim lFrm As EditVysielaniaListBox = New EditVysielaniaListBox(oAplikaciaWin, ParentObject, MozemCommit, Me)
            lFrm.Show()
        Else
            Info.Vystraha({My.Resources.Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie})
        End If

    End Sub

    Private Sub uPanelListViewUcastnici_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not Systemove.IsDesignMode Then

            If NechcemAddbutton = False Then
                AddItemButtonsOrMenu(buttonOrMenu:=1)
            End If

        End If


    End Sub

    Private Sub ListViewSun_Doubleclcik() Handles ListViewSun.Doubleclcik
        VolanieMenu(30)
    End Sub


End Class
