' Shows the devices related to a parent record in two list views, one for the LED category and one
' for the LCD category, with a button that opens an edit window for the same parent. InitAsParent
' must run first: it stores the parent and binds both list views to it with the same detail member
' and image list. Each list view then raises SetItem per row, and the matching handler rewrites
' the row text for its own category. Option Compare Text makes the category name checks
' case-insensitive.
Option Compare Text

Public Class uPanelListViewMiestoVysielania
    Inherits Fw.Win.bPanelData

    ''' <summary>
    ''' Set only by InitAsParent and read by the button handler, so it is Nothing until InitAsParent
    ''' has run.
    ''' </summary>
    Public Property ParentObject As Fw.Data.XPObjectObneDor


    Public ReadOnly Property AplikaciaWin As Fw.Win.AplikaciaWin
        Get
            ' Works only while the panel sits on a bXtraForm, since it reads the application from
            ' the containing form.
            Return CType(FindForm(), Fw.Win.bXtraForm).AplikaciaWin
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.

        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Rewrites an LED list row; rows whose device is missing, has no category, or belongs to
    ''' another category keep their text unchanged.
    ''' </summary>
    Private Sub SetItemLED(ByVal Item As System.Windows.Forms.ListViewItem, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByRef NavratEditObject As Fw.Data.XPObjectObneDor) Handles BListViewLED.SetItem
        Dim lSuvisiaceZariadenie As EcoSun.Data.tSuvisiaceZariadenie
        Dim vUmiestnenie As String = String.Empty
        ' Implicit conversion: the edited object must be a tSuvisiaceZariadenie or the assignment
        ' fails at run time.
        lSuvisiaceZariadenie = lEditObject

        Dim lZariadenie As EcoSun.Data.tZariadenie
        lZariadenie = lSuvisiaceZariadenie.Zariadenie

        If lZariadenie Is Nothing Then
            Return
        End If

        If Not lZariadenie Is Nothing AndAlso Not lZariadenie.Kategoria Is Nothing Then
            If lZariadenie.Kategoria.Nazov = "LED" Then

                Dim vZariadenie As String = String.Empty

                If Not lZariadenie.Umiestnenie Is Nothing AndAlso Not lZariadenie.Umiestnenie.Popis Is Nothing Then
                    vUmiestnenie = lZariadenie.Umiestnenie.Popis
                    vZariadenie = lZariadenie.Nazov & " " & vUmiestnenie
                Else
                    vZariadenie = lZariadenie.Nazov
                End If

                ' Example: name "Panel" and location "Vchod" give "(LED) Panel Vchod"; a name that
                ' trims to empty gets no category prefix.
                If Not String.IsNullOrEmpty(vZariadenie.Trim) Then
                    vZariadenie = "(" & lZariadenie.Kategoria.Nazov & ") " & vZariadenie.Trim
                End If

                Item.Text = vZariadenie
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same text rules as SetItemLED, applied to devices whose category is LCD.
    ''' </summary>
    Private Sub SetItemLCD(ByVal Item As System.Windows.Forms.ListViewItem, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByRef NavratEditObject As Fw.Data.XPObjectObneDor) Handles BListViewLCD.SetItem
        Dim lSuvisiaceZariadenie As EcoSun.Data.tSuvisiaceZariadenie
        Dim vUmiestnenie As String = String.Empty
        lSuvisiaceZariadenie = lEditObject

        Dim lZariadenie As EcoSun.Data.tZariadenie
        lZariadenie = lSuvisiaceZariadenie.Zariadenie

        If lZariadenie Is Nothing Then
            Return
        End If

        If Not lZariadenie Is Nothing AndAlso Not lZariadenie.Kategoria Is Nothing Then
            If lZariadenie.Kategoria.Nazov = "LCD" Then

                Dim vZariadenie As String = String.Empty

                If (Not lZariadenie.Umiestnenie Is Nothing) AndAlso (Not lZariadenie.Umiestnenie.Popis Is Nothing) Then
                    vUmiestnenie = lZariadenie.Umiestnenie.Popis
                    vZariadenie = lZariadenie.Nazov & " " & vUmiestnenie
                Else
                    vZariadenie = lZariadenie.Nazov
                End If

                If Not String.IsNullOrEmpty(vZariadenie.Trim) Then
                    vZariadenie = "(" & lZariadenie.Kategoria.Nazov & ") " & vZariadenie.Trim
                End If

                Item.Text = vZariadenie
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both list views share the parent, detail member and image list, and each is filled from the
    ''' collection using the device name path.
    ''' </summary>
    Public Sub InitAsParent(ByVal lParentObject As Fw.Data.XPObjectObneDor, ByVal detailMember As String, ByVal editForm As System.Type, ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        ParentObject = lParentObject
        BListViewLED.ParentObject = lParentObject
        BListViewLED.DetailMember = detailMember
        BListViewLED.SmallImageList = ImageList1
        BListViewLED.FillListItemFromColletion("Zariadenie.Nazov")
        BListViewLED.oaplikaciaWin = lAplikaciaWin

        BListViewLCD.ParentObject = lParentObject
        BListViewLCD.DetailMember = detailMember
        BListViewLCD.SmallImageList = ImageList1
        BListViewLCD.FillListItemFromColletion("Zariadenie.Nazov")
        BListViewLCD.oaplikaciaWin = lAplikaciaWin
    End Sub

    Private Sub BSimpleButtonMV_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMV.Click
        Dim lEditVysielaniaListBox As EditVysielaniaListBox
        ' Passes the stored parent and this panel, so InitAsParent must have run before the button
        ' is clicked.
        lEditVysielaniaListBox = New EditVysielaniaListBox(AplikaciaWin, ParentObject, True, Me)
        lEditVysielaniaListBox.Show()
    End Sub
End Class
