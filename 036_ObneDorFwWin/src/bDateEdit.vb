' Provides the framework's date editor. Outside design mode, the constructor sets a date mask that
' begins with the weekday, holiday and week-number display, a minimum date, Enter-to-next-control
' and focus colouring. It also hooks the process-wide default tooltip controller so the field name
' can be shown. OnCreateControl later adjusts the mask and null handling once the control exists,
' and remembered values pass through ControlsHodnoty as invariant-culture text. A separate module
' can make Enter in the mask box move focus the way Tab does.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.DateEdit)), System.ComponentModel.ToolboxItem(True)>
Public Class bDateEdit
    Inherits DevExpress.XtraEditors.DateEdit
    Implements IHodnotaPamatat, IEnterKlaves

    ''' <summary>
    ''' Created only outside design mode, so HodnotaUloz and HodnotaNacitaj need a runtime instance.
    ''' </summary>
    Private Property Hodnoty() As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    Property HodnotaAutomatickyPamatat As Boolean = False Implements IHodnotaPamatat.HodnotaAutomatickyPamatat



    ''' <summary>
    ''' Shared default controller. The handler added in the constructor is removed on Disposed so
    ''' that the shared controller stops calling into, and referencing, a disposed editor.
    ''' </summary>
    Private defController As DevExpress.Utils.ToolTipController

    Public Property EnterStop() As Boolean Implements IEnterKlaves.EnterStop
    Public Property EnterIndex() As Integer Implements IEnterKlaves.EnterIndex

    Private Sub bDateEdit_CloseUp(sender As Object, e As CloseUpEventArgs) Handles Me.CloseUp
        ' A cancelled popup discards the picked value and raises NoEscape on the detail form.
        ' LostFocus clears the flag, so it lasts only while this editor keeps focus.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim oFrm As Form
            oFrm = Me.FindForm
            If Not IsNothing(oFrm) Then
                If TypeOf oFrm Is _frmEditDetail Then
                    DirectCast(oFrm, _frmEditDetail).NoEscape = True
                End If
            End If
        End If
    End Sub
    Private Sub bDateEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim oFrm As Form
        oFrm = Me.FindForm
        If Not IsNothing(oFrm) Then
            If TypeOf oFrm Is _frmEditDetail Then
                DirectCast(oFrm, _frmEditDetail).NoEscape = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Monitorovanie Keydown a prekonvertovanie kláves na TAB
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub bTextEdit_Keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        SpolFun.ModifyUpDown(e, NoUpAndDown)
    End Sub

    Private _NoUpAndDown As Boolean = False
    ''' <summary>
    ''' Implementuje, či sa do kontrolu možnu vkladať  šipky Up a Down
    ''' </summary>
    ''' <value>True, keď sa nemá možnosť vkladať šipky</value>
    ''' <returns>True, keď sa nemá možnosť vkladať šipky</returns>
    ''' <remarks>
    ''' Užvate riešuje problém s klávesami ktoré vkladajú šipky
    ''' </remarks>
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal Value As Boolean)
            _NoUpAndDown = Value
        End Set
    End Property


    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' OnCreateControl runs when the control is created, so any NoUpAndDown value set before
        ' that point is overwritten with True.
        _NoUpAndDown = True
        ' When telvinor.dat exists in the startup folder, the mask and display drop the day-name
        ' prefix set in the constructor and use plain dd.MM.yyyy.
        If My.Computer.FileSystem.FileExists((IO.Path.Combine(Application.StartupPath, "telvinor.dat"))) Then
            CType(Me.Properties, RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
            CType(Me.Properties, RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy"
            Me.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        End If
        ' Replaces the NullDate assigned in the constructor, because this method runs later.
        Me.Properties.NullDate = Nothing
        Me.Properties.NullDateCalendarValue = DateTime.MinValue
        Me.Properties.CalendarView = CalendarView.Vista
        SpolFun.SetReadonlyColors(Me, False)
    End Sub

    Public Sub New()
        MyBase.New()

        ' In design mode none of these defaults are applied, and Hodnoty stays Nothing.
        If Not Systemove.IsDesignMode() Then

            Me.EnterMoveNextControl = True

            CType(Me.Properties, RepositoryItemTextEdit).AllowNullInput = DefaultBoolean.True
            Me.Properties.NullDate = New DateTime
            Me.Properties.HighlightHolidays = True
            Me.Properties.ShowWeekNumbers = True
            CType(Me.Properties, RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
            ' ddd is the abbreviated day name of the current culture, so the text begins with the
            ' weekday.
            CType(Me.Properties, RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
            Me.Properties.DisplayFormat.FormatType = FormatType.DateTime
            Me.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.Properties.MinValue = Data.Konstanty.MsSqlMinDate

            Hodnoty = New ControlsHodnoty(Me)

            Me.defController = DevExpress.Utils.ToolTipController.DefaultController

            ' Vytvorenie ToolTipController a SuperTip
            Dim mSuperTip = New DevExpress.Utils.SuperToolTip()
            Me.ToolTipController = defController
            Me.SuperTip = mSuperTip

            ' The shared controller raises GetActiveObjectInfo for whichever control it is
            ' serving. The handler does not read the event arguments; it just passes this editor
            ' to ToolTipHelper.
            AddHandler Me.defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        ' Invariant culture fixes the stored text format (MM/dd/yyyy HH:mm:ss), and HodnotaNacitaj
        ' parses with the same culture, so a value saved under one regional setting reads back
        ' correctly under another.
        Hodnoty.HodnotaUloz(Convert.ToString(Me.DateTime, System.Globalization.CultureInfo.InvariantCulture))
    End Sub

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        EditValue = Convert.ToDateTime(Hodnoty.HodnotaNacitaj(Me.EditValue), System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)

        If IsNothing(Me.ToolTipController) Then
            Exit Sub
        End If
        ToolTipHelper.ZobrazNazovPola(Me)

    End Sub
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(Me.defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub


End Class

Public Module bDateEditExtensions
    ''' <summary>
    ''' Removing each handler before adding it keeps exactly one subscription however often this is
    ''' called. Nothing is wired while MaskBox is still Nothing.
    ''' </summary>
    Public Sub EnableEnterAsTab(edit As bDateEdit)
        If edit.MaskBox IsNot Nothing Then
            RemoveHandler edit.MaskBox.PreviewKeyDown, AddressOf OnMaskBoxPreviewKeyDown
            AddHandler edit.MaskBox.PreviewKeyDown, AddressOf OnMaskBoxPreviewKeyDown

            RemoveHandler edit.MaskBox.KeyPress, AddressOf OnMaskBoxKeyPress
            AddHandler edit.MaskBox.KeyPress, AddressOf OnMaskBoxKeyPress
        End If
    End Sub
    Private Sub OnMaskBoxPreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as an input key lets it reach normal key handling. Focus then moves
            ' forward to the next tab-stop control, wrapping past the last one.
            e.IsInputKey = True
            Dim dd As Control = TryCast(sender, Control)
            dd?.Parent?.SelectNextControl(dd.Parent, True, True, True, True)
        End If
    End Sub
    Private Sub OnMaskBoxKeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ChrW(System.Windows.Forms.Keys.Enter) Then
            ' Swallows the Enter character so it is not typed into the mask.
            e.Handled = True
        End If
    End Sub
End Module
