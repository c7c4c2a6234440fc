' Enum-backed image combo box that adds a list of disabled values, helpers that add, remove,
' rename or refill items by enum value, saving and restoring its value through ControlsHodnoty,
' and binding against a _frmEditDetail. The list disabledItems is shared by NastavDisabledItem,
' NastavEnabledItem and the change and draw handlers. KeysPopup is set by the popup overrides and
' read by the key handler. Items must be filled first with ResetEnum or SetParams, because the
' disable, enable and rename helpers act only on values already present in Items.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Xml.Linq
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports System.Drawing
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports System.Linq

<ToolboxBitmap(GetType(ImageComboBoxEdit))> _
<ToolboxItem(True)> _
Public Class bImageComboBoxEdit
    Inherits DevExpress.XtraEditors.ImageComboBoxEdit
    Implements IHodnotaPamatat, IEnterKlaves

    ''' <summary>
    ''' Keeps the shared default controller so Page_Disposed can detach the handler added in the
    ''' constructor.
    ''' </summary>
    Private defController As ToolTipController

    ' hodnota
    Private _hodnotaAutomatickyPamatat As Boolean = False
    ''' <summary>
    ''' Holds the ToString form of each disabled value, so an enum value matches by its name;
    ''' NastavDisabledItem keeps it free of duplicates.
    ''' </summary>
    Private disabledItems As List(Of String) = New List(Of String)

    ' interface IHodnotaPamatat
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    ' HodnotaAutomatickyPamatat je property
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(ByVal value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property


    ''' <summary>
    ''' Cancels any change whose new value's string is in disabledItems, so a greyed item cannot be
    ''' selected; a change to Nothing always passes.
    ''' </summary>
    Private Sub Properties_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles MyBase.EditValueChanging
        If Not disabledItems Is Nothing Then
            If Not e.NewValue Is Nothing Then
                If disabledItems.Contains(e.NewValue.ToString) Then
                    CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disabled items are only painted Silver here; what stops them from being chosen is the cancel
    ''' in Properties_EditValueChanging.
    ''' </summary>
    Private Sub Properties_DrawItem(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles MyBase.DrawItem
        If Not disabledItems Is Nothing Then
            Dim lItem As ImageComboBoxItem
            ' e.Index is used directly as the position in Properties.Items.
            lItem = Properties.Items(e.Index)
            If disabledItems.Contains(lItem.Value.ToString) Then
                e.Appearance.ForeColor = Color.Silver
            End If
        End If
    End Sub

    ''' <summary> 
    ''' Aktuálnu hodnotu nám zapise do Section pre prislúchajúce Forms
    ''' </summary> 
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        ' Hodnoty is created only in the constructor's non-design-mode branch.
        Hodnoty.HodnotaUloz(EditValue)
    End Sub

    ''' <summary> 
    ''' Aktuálnu hodnotu načitá zo zálohovanej Secrion pre prislúchajúce Forms
    ''' </summary> 
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        Dim vypnuty As Boolean

        ' The control is made visible for the read and hidden again afterwards, so its Visible
        ' state is the same on return.
        vypnuty = Not Visible
        If vypnuty Then
            Visible = True
        End If
        ' A value is restored only when EditValue already holds an enum, because the target type
        ' is taken from it; a Nothing EditValue makes the condition false.
        If EditValue?.GetType.IsEnum Then
            Try
                ' If the stored text does not parse into that enum type, the exception is
                ' swallowed and EditValue keeps its current value.
                EditValue = [Enum].Parse(EditValue.GetType, Hodnoty.HodnotaNacitaj(EditValue))
            Catch ex As Exception
            End Try
        End If
        If vypnuty Then
            Visible = False
        End If
    End Sub

    Private _enterStop As Boolean
    ''' <summary>
    ''' EnterStop zabránni prechodu s posunom.
    ''' </summary>
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(ByVal value As Boolean)
            _enterStop = value
        End Set
    End Property

    Private _enterIndex As Integer
    ''' <summary>
    ''' Poradie pri prechádzaní s Entar. Ak je rovná zálohe funkcionalita preskakivanie nemení.
    ''' </summary>
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(ByVal value As Integer)
            _enterIndex = value
        End Set
    End Property

    ''' <summary>
    ''' For each given value, removes the first item with that Value; Exit For leaves the loop right
    ''' after Remove, so the changed collection is not enumerated further. Values not found are
    ''' ignored.
    ''' </summary>
    Public Sub OdstranItem(ByVal ParamArray zoznamEnum() As [Enum])
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection

        If Not zoznamEnum Is Nothing Then
            itemy = Properties.Items
            For Each enumOddelit As [Enum] In zoznamEnum
                For Each item As ImageComboBoxItem In itemy
                    If item.Value = enumOddelit Then
                        itemy.Remove(item)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    Public Sub OdstranItem(ByVal itemEnum As [Enum])
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection

        If Not itemEnum Is Nothing Then
            itemy = Properties.Items
            For Each item As ImageComboBoxItem In itemy
                If item.Value = itemEnum Then
                    itemy.Remove(item)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the value only if no item already has it; the new item gets a Value and nothing else.
    ''' </summary>
    Public Sub PridajItem(ByVal itemEnum As [Enum])
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection
        Dim lItem As ImageComboBoxItem

        If Not itemEnum Is Nothing Then
            itemy = Properties.Items
            For Each item As ImageComboBoxItem In itemy
                If item.Value = itemEnum Then Exit Sub
            Next
            lItem = New ImageComboBoxItem
            lItem.Value = itemEnum
            itemy.Add(lItem)
        End If
    End Sub

    ''' <summary>
    ''' PremenujItem zmení políčka v ComboBoxe. Indexovanie ZoznamEnum a ZoznamNazvov si musí zodpovedať.
    ''' </summary>
    ''' <param name="zoznamEnum"></param>
    ''' <param name="ZoznamNazvov"></param>
    ''' <remarks></remarks>
    Public Sub PremenujItem(ByVal zoznamEnum() As [Enum], ByVal ZoznamNazvov() As String)
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection
        ' ind starts at -1 and is raised before use, so the first enum maps to ZoznamNazvov(0). It
        ' advances for every entry, even ones without a matching item, which keeps both arrays
        ' aligned; the name array is read only when a match is found.
        Dim ind As Integer = -1
        If Not zoznamEnum Is Nothing Then
            itemy = Properties.Items
            For Each enumModif As [Enum] In zoznamEnum
                ind += 1
                For Each item As ImageComboBoxItem In itemy
                    If item.Value = enumModif Then
                        item.Description = ZoznamNazvov(ind)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary> 
    ''' ResetEnum naplní default Enumeračné položky
    ''' </summary> 
    Public Sub ResetEnum(ByVal e As Type)
        ' disabledItems is not cleared, so a refilled value with the same name stays disabled.
        Properties.Items.Clear()
        Properties.Items.AddEnum(e)

        PrelozEnumPolozky()

    End Sub

    ''' <summary> 
    ''' PrekladajEnumPolozky prekladá položky Enumu a jeho popis z class PouziEnumPopis (len anglické) 
    ''' </summary> 
    Private Sub PrelozEnumPolozky()
        ' Descriptions are rewritten only under an English UI culture; otherwise the ones from
        ' AddEnum stay.
        If Not System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
            Return
        End If

        Dim converter As New ObneDor.Fw.Data.EnumConverterFwData
        Dim item As ImageComboBoxItem
        Dim enumItem As [Enum]

        For Each item In Properties.Items
            enumItem = TryCast(item.Value, [Enum])
            If enumItem Is Nothing Then Continue For

            ' The DescriptionEN attribute comes first. If it is missing or equals the enum name,
            ' the converter's text is used instead. The description is replaced only when the
            ' result is non-empty and differs from the name: a value Aktivny with DescriptionEN
            ' "Active" shows "Active".
            Dim vystupAnglickejPopis As String = ObneDor.Fw.Data.EnumHelper.GetCustomAttribute(enumItem, False, GetType(ObneDor.Fw.Data.DescriptionEN))

            If String.IsNullOrEmpty(vystupAnglickejPopis) OrElse vystupAnglickejPopis = enumItem.ToString() Then
                vystupAnglickejPopis = converter.Format(String.Empty, enumItem, converter)
            End If

            If Not String.IsNullOrEmpty(vystupAnglickejPopis) AndAlso vystupAnglickejPopis <> enumItem.ToString() Then
                item.Description = vystupAnglickejPopis
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only values present in Items are recorded; others are ignored.
    ''' </summary>
    Public Sub NastavDisabledItem(ParamArray zoznamEnum() As [Enum])
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection

        If Not zoznamEnum Is Nothing Then
            itemy = Properties.Items
            For Each enumOddelit As [Enum] In zoznamEnum
                For Each item As ImageComboBoxItem In itemy
                    If item.Value = enumOddelit Then
                        If Not disabledItems.Contains(item.Value.ToString) Then disabledItems.Add(item.Value.ToString)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes the string form of each given value that is present in Items; List.Remove removes
    ''' one entry, which is enough because no duplicates are stored.
    ''' </summary>
    Public Sub NastavEnabledItem(ParamArray zoznamEnum() As [Enum])
        Dim itemy As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection

        If Not zoznamEnum Is Nothing Then
            itemy = Properties.Items
            For Each enumOddelit As [Enum] In zoznamEnum
                For Each item As ImageComboBoxItem In itemy
                    If item.Value = enumOddelit Then
                        disabledItems.Remove(item.Value.ToString)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Refills the items from in_Enum and binds EditValue to in_ColumnToBind on EditCollection.
    ''' Existing bindings are cleared first, all of them and not only EditValue. It then seeds
    ''' EditValue from EditObject.
    ''' </summary>
    Public Sub SetParams(ByRef in_Me As _frmEditDetail, ByVal in_ColumnToBind As String, ByVal in_Enum As Type, Optional ByVal in_AppointmentsLabel As Boolean = False)
        Properties.Items.Clear()
        Properties.Items.AddEnum(in_Enum)
        PrelozEnumPolozky()

        If Not Information.IsNothing(in_Me) Then
            If Not Information.IsNothing(in_Me.EditCollection) Then
                If DataBindings.Count > 0 Then
                    DataBindings.Clear()
                End If

                DataBindings.Add("EditValue", in_Me.EditCollection, in_ColumnToBind)
            End If
        End If

        If Not Information.IsNothing(in_Me) Then
            If Not Information.IsNothing(in_Me.EditObject) Then

                ' One level of nesting is followed: "Osoba.Pohlavie" reads Osoba and then Pohlavie
                ' on the result. Segments after the second are ignored, and a Nothing intermediate
                ' leaves EditValue unchanged.
                Dim objSplit As String() = in_ColumnToBind.Split(".")
                If objSplit.Length > 1 Then
                    Dim ob As Object = in_Me.EditObject.GetMemberValue(objSplit(0))
                    If Not Information.IsNothing(ob) Then
                        EditValue = ob.GetMemberValue(objSplit(1))
                    End If
                Else
                    EditValue = in_Me.EditObject.GetMemberValue(in_ColumnToBind)
                End If
            End If
        End If

        ToolTip = My.Resources.Vyberte_požadovaný_údaj_zo_zoz
        Properties.ShowPopupShadow = True

        ' Setting the row count to the item count lets the whole list show without scrolling.
        Properties.DropDownRows = Properties.Items.Count
    End Sub

    ''' <summary>
    ''' In design mode none of this runs, so Hodnoty stays unset and no tooltip handler is attached.
    ''' </summary>
    Public Sub New()

        If Not Systemove.IsDesignMode Then
            ' The wheel is off by default; the MouseDown handler turns it on and the Closed
            ' handler turns it off again.
            Me.Properties.AllowMouseWheel = False
            Hodnoty = New ControlsHodnoty(Me)
            Me.EnterMoveNextControl = True

            defController = ToolTipController.DefaultController
            Dim lSuperTip As SuperToolTip = New SuperToolTip()

            Me.ToolTipController = defController
            Me.SuperTip = lSuperTip

            ' The event belongs to the shared default controller, so this instance's handler runs
            ' for each object-info request that controller makes.
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl

            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)

        ' Does nothing when no ToolTipController is assigned to this control.
        If Information.IsNothing(ToolTipController) Then
            Return
        End If

        ToolTipHelper.ZobrazNazovPola(Me)

    End Sub

    Private Sub bImageComboBoxEdit_CloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp

        ' On a cancelled close, the value picked in the popup is discarded and a hosting
        ' _frmEditDetail gets NoEscape = True. It stays True until this editor loses focus.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False

            Dim frm As Windows.Forms.Form = Me.FindForm
            If Not Information.IsNothing(frm) Then
                If TypeOf frm Is _frmEditDetail Then
                    CType(frm, _frmEditDetail).NoEscape = True
                End If
            End If
        End If

    End Sub

    Private Sub bImageComboBoxEdit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Dim frm As Windows.Forms.Form = Me.FindForm
        If Not Information.IsNothing(frm) Then
            If TypeOf frm Is _frmEditDetail Then
                CType(frm, _frmEditDetail).NoEscape = False
            End If
        End If


    End Sub

    Private Sub Page_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Not Information.IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If

    End Sub

    ''' <summary>
    ''' True from OnPopupShown until OnPopupClosed.
    ''' </summary>
    Dim KeysPopup As Boolean = False

    ''' <summary> 
    ''' zachytáva keys a volá
    ''' </summary> 
    Private Sub bTextEdit_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Space is consumed. When the popup is closed it opens the popup; when the popup is open
        ' it sends Enter to accept the highlighted row. Other keys reach SpolFun.ModifyUpDown only
        ' while the popup is closed.
        Select Case e.KeyCode

            Case Windows.Forms.Keys.Space
                e.Handled = True

                If Not KeysPopup Then
                    ShowPopup()
                Else
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If

            Case Else
                If Not KeysPopup Then
                    SpolFun.ModifyUpDown(e, NoUpAndDown)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Defaults to True and is passed to SpolFun.ModifyUpDown for keys pressed while the popup is
    ''' closed.
    ''' </summary>
    Private _NoUpAndDown As Boolean = True
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub

    ''' <summary>
    ''' The flag is cleared before the base handler runs.
    ''' </summary>
    Protected Overrides Sub OnPopupClosed(ByVal closeMode As PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub

#Region "Hack pri zatváraní Escape keď je zvolený popup"

    Private Sub bLookUpEditBase_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        Properties.AllowMouseWheel = True
    End Sub

    Private Sub bLookUpEditBase_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles Me.Closed
        Properties.AllowMouseWheel = False
    End Sub

#End Region

End Class
