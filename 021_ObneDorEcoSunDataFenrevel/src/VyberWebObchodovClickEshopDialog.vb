' Shows a modal dialog with one checked combo box listing web shops read through its own unit of
' work, plus OK and Cancel buttons. The constructor builds the layout first and binds data second,
' because BindData assigns to the combo created in BuildUi. SelectWebshops is the usual entry
' point: it shows the form, then reads the cancel flag and the checked items while the form still
' exists inside its Using block. Checked items come back as tWebObchod objects, or are loaded by
' key in the same unit of work when the combo holds plain key values.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Dialog na výber viacerých ClickEshop obchodov. Výsledok je vo vlastnosti <see cref="SelectedWebShops"/>.
''' </summary>
Public Class VyberWebObchodovClickEshopDialog

    ''' <summary>
    ''' Application object, also passed to the base form; BindData takes AplikaciaData from it to
    ''' open the unit of work.
    ''' </summary>
    Private ReadOnly _app As AplikaciaWin
    ''' <summary>
    ''' Unit of work that loads the listed shops; TryResolveWebShop looks keys up through it, so
    ''' objects from both paths belong to the same session.
    ''' </summary>
    Private _uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Set to True only by the Cancel button and to False by OK; closing the window any other way
    ''' leaves it False, which is why SelectWebshops also checks the dialog result.
    ''' </summary>
    Public Property Canceled As Boolean = False

    ''' <summary>
    ''' Recomputed from the current check states on each read, not cached.
    ''' </summary>
    Public ReadOnly Property SelectedWebShops As List(Of tWebObchod)
        Get
            Return GetCheckedWebShops()
        End Get
    End Property

    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        Me._app = pAppWin
        Me.Text = "Vyber ClickEshop obchodov"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Width = 600
        Me.Height = 430
        BuildUi()
        BindData()
    End Sub

    ''' <summary>
    ''' Otvorí dialog a vráti dvojicu: canceled a zoznam vybraných obchodov.
    ''' </summary>
    Public Shared Function SelectWebshops(pAppWin As AplikaciaWin, Optional owner As System.Windows.Forms.IWin32Window = Nothing) As (Boolean, List(Of tWebObchod))
        Using frm As New VyberWebObchodovClickEshopDialog(pAppWin)
            Dim res As DialogResult
            If owner Is Nothing Then
                res = frm.ShowDialog()
            Else
                res = frm.ShowDialog(owner)
            End If

            ' The flag is True when Cancel was pressed or the result is anything but OK; closing
            ' through the title bar gives Cancel and so True. The list is read here, before Using
            ' disposes the form, and is returned even when the flag is True.
            Return (frm.Canceled OrElse res <> DialogResult.OK, frm.SelectedWebShops)
        End Using
    End Function

    Private Sub BuildUi()
        layoutMain = New bLayoutControl With {.Dock = DockStyle.Fill}
        rootMain = New bLayoutControlGroup With {.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True, .GroupBordersVisible = False}
        layoutMain.Root = rootMain
        Me.Controls.Add(layoutMain)

        layoutInner = New bLayoutControl()
        groupInner = New bLayoutControlGroup() With {.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True, .GroupBordersVisible = False}
        layoutInner.Root = groupInner

        checked = New bCheckedComboBoxEditXpc() With {.EnterMoveNextControl = True, .NoUpAndDown = False, .NoCriteriaAutoHodnota = False, .HodnotaAutomatickyPamatat = False, .DajLenPrezeranie = False}
        checked.Properties.IncrementalSearch = True
        checked.Properties.AppearanceFocused.BackColor = Color.FromArgb(248, 248, 223)
        checked.Properties.AppearanceFocused.Options.UseBackColor = True
        checked.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
        ' Items show Nazov and carry Oid as their value, so an item's Value may be a key rather
        ' than an object; GetCheckedWebShops handles both.
        checked.Properties.DisplayMember = "Nazov"
        checked.Properties.ValueMember = "Oid"

        btnOk = New bSimpleButton() With {.Text = "OK"}
        btnCancel = New SimpleButton() With {.Text = "Zrušiť"}

        AddHandler btnOk.Click, AddressOf OnOk
        AddHandler btnCancel.Click, AddressOf OnCancel

        Dim lciWebshops As bLayoutControlItem = New bLayoutControlItem With {.Control = checked, .Text = "Vybrané ClickEshopy", .TextSize = New Size(99, 13)}
        Dim esFiller As New EmptySpaceItem
        Dim lciOk As bLayoutControlItem = New bLayoutControlItem With {.Control = btnOk}
        Dim lciCancel As bLayoutControlItem = New bLayoutControlItem With {.Control = btnCancel}
        Dim esFiller2 As New bEmptySpaceItem
        With groupInner
            .Add(lciWebshops)
            .Add(esFiller)
            .Add(esFiller2)
            .Add(lciOk)
            .Add(lciCancel)
        End With

        ' Custom constraints fix the row height at 24 pixels while the width may grow from 200 to
        ' any size.
        lciWebshops.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciWebshops.MinSize = New Size(200, 24)
        lciWebshops.MaxSize = New Size(Integer.MaxValue, 24)

        Dim lciInner As bLayoutControlItem = New bLayoutControlItem With {.Control = layoutInner}
        rootMain.Add(lciInner)
    End Sub

    Private Sub BindData()
        ' Created once per dialog and kept in _uow, so key lookups made when SelectedWebShops is
        ' read after closing use the same session.
        _uow = New UnitOfWorkEcoSun(_app.AplikaciaData)
        ' Len ClickEshop obchody
        Dim webShops = New XPCollectionSun(Of tWebObchod)(_uow, CriteriaOperator.Parse("Typ = ?", 14), False)
        checked.Properties.DataSource = webShops
    End Sub

    Private Sub OnOk(sender As Object, e As EventArgs)
        Me.Canceled = False
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OnCancel(sender As Object, e As EventArgs)
        Me.Canceled = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function GetCheckedWebShops() As List(Of tWebObchod)
        Dim result As New List(Of tWebObchod)()
        Try
            ' Only items whose state is Checked and whose Value is not Nothing are taken;
            ' Unchecked and Indeterminate items are skipped.
            For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In checked.Properties.Items
                If item.CheckState = CheckState.Checked AndAlso item.Value IsNot Nothing Then
                    Dim wo = TryCast(item.Value, tWebObchod)
                    If wo IsNot Nothing Then
                        result.Add(wo)
                    Else
                        ' hodnoty môžu byť uložené ako primárny kľúč alebo GUID; pokúsi sa ich resolvnúť
                        result.Add(TryResolveWebShop(item.Value))
                    End If
                End If
            Next
        Catch
        End Try
        Return result
    End Function

    Private Function TryResolveWebShop(value As Object) As tWebObchod
        ' jednoduchý fallback na resolve podľa hodnoty (ak je zaznamenaná ako string alebo primary key)
        If value Is Nothing Then Return Nothing
        ' Tries key forms in order: a boxed Integer, a boxed Guid, then the text parsed as Integer
        ' and then as Guid. For example the string "42" is not an Integer, so it is parsed and
        ' loaded with key 42; text matching neither form yields Nothing.
        If TypeOf value Is Integer Then
            Return _uow.GetObjectByKey(Of tWebObchod)(CInt(value))
        ElseIf TypeOf value Is Guid Then
            Return _uow.GetObjectByKey(Of tWebObchod)(DirectCast(value, Guid))
        End If
        Dim s = value.ToString()
        Dim i As Integer
        If Integer.TryParse(s, i) Then
            Return _uow.GetObjectByKey(Of tWebObchod)(i)
        End If
        Dim g As Guid
        If Guid.TryParse(s, g) Then
            Return _uow.GetObjectByKey(Of tWebObchod)(g)
        End If
        Return Nothing
    End Function
End Class
