' Turns the DevExpress calculator editor into a numeric field that keeps its value through a
' ControlsHodnoty helper, shows a field-name tooltip from the shared default ToolTipController,
' and selects its whole text when entered. The constructors set up the tooltip handler, the value
' helper and the focus colour, but only outside design mode. OnCreateControl then decides whether
' the calculator button is shown and applies read-only colours, and disposal removes the tooltip
' handler again. SetFormat, SetFormatInteger, NastavZaokruhlenie and the
' ZobrazovatNulyZaDesCiarkou setter all write mask or format properties, so a later call
' overwrites the properties it shares with an earlier one.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask

<ToolboxBitmap(GetType(DevExpress.XtraEditors.CalcEdit))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bCalcEdit : Inherits DevExpress.XtraEditors.CalcEdit : Implements IHodnotaPamatat, IEnterKlaves

    ''' <summary>
    ''' Kept so that Page_Disposed unsubscribes from the same shared controller that
    ''' InitNewProperties subscribed to; it stays Nothing in design mode, which is why disposal
    ''' checks it.
    ''' </summary>
    Private defController As ToolTipController
    ''' <summary>
    ''' Assigned only in InitNewProperties outside design mode, so HodnotaUloz and HodnotaNacitaj
    ''' work only on a runtime instance.
    ''' </summary>
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Private _zobrazovatNulyZaDesCiarkou As Boolean = False
    Public Property ZobrazovatNulyZaDesCiarkou As Boolean
        Get
            Return _zobrazovatNulyZaDesCiarkou
        End Get
        Set(value As Boolean)
            _zobrazovatNulyZaDesCiarkou = value
            ' Only True changes the format; setting False keeps the current one. Example: with
            ' Precision 2 the substring is "00", giving "#0.00", so 5 shows as 5.00. A Precision
            ' longer than the literal makes Substring throw.
            If value Then
                SetFormat("#0." & "0000000000000000000000".Substring(0, Properties.Precision))
            End If
        End Set
    End Property

    Private _nezobrazovatNulu As Boolean = False
    Public Property NezobrazovatNulu As Boolean
        Get
            Return _nezobrazovatNulu
        End Get
        Set(value As Boolean)
            _nezobrazovatNulu = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True, so the calculator button stays hidden unless this is set to False or the
    ''' application switch turns it on before the control is created.
    ''' </summary>
    Private _NezobrazovatKalkulacku As Boolean = True
    Public Property NezobrazovatKalkulacku As Boolean
        Get
            Return _NezobrazovatKalkulacku
        End Get
        Set(value As Boolean)
            _NezobrazovatKalkulacku = value
        End Set
    End Property

    Private _nemenitDisabledColor As Boolean = False
    Public Property NemenitDisabledColor As Boolean
        Get
            Return _nemenitDisabledColor
        End Get
        Set(value As Boolean)
            _nemenitDisabledColor = value
        End Set
    End Property

    Private _enterStop As Boolean
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(value As Boolean)
            _enterStop = value
        End Set
    End Property

    Private _enterIndex As Integer
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(value As Integer)
            _enterIndex = value
        End Set
    End Property

    Public Sub New()
        MyBase.New
        InitNewProperties()
    End Sub

    Public Sub New(ByVal in_ZobrazovatNulyZaDesCiarkou As Boolean)
        MyBase.New
        ' Assigned before InitNewProperties runs, so passing True applies the trailing-zero format
        ' and also skips the focused back-colour setup there.
        Me.ZobrazovatNulyZaDesCiarkou = in_ZobrazovatNulyZaDesCiarkou
        InitNewProperties()
    End Sub

    Private Sub InitNewProperties()
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Me.EnterMoveNextControl = True
            defController = ToolTipController.DefaultController
            Hodnoty = New ControlsHodnoty(Me)
            Dim lSuperTip As SuperToolTip = New SuperToolTip
            Me.ToolTipController = defController
            Me.SuperTip = lSuperTip
            ' The default controller is shared by the whole application and outlives this control,
            ' so Page_Disposed must remove this handler.
            AddHandler defController.GetActiveObjectInfo, New ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)

            If Not ZobrazovatNulyZaDesCiarkou Then
                Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
                Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok
            End If
        End If
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Me.IsDesignMode Then
            ' The application-wide switch overrides the property and forces the button on.
            If ObneDor.Fw.Base.AplikaciaBase.ZobrazitKalkulacku Then
                NezobrazovatKalkulacku = False
            End If
            If NezobrazovatKalkulacku Then
                ' Hides only the first button; any others keep their visibility.
                If Me.Properties.Buttons.Count > 0 Then
                    Me.Properties.Buttons(0).Visible = False
                End If
            Else
                ' A button is added only when none exists, so a repeated OnCreateControl does not
                ' stack buttons; its kind is the integer cast exactly as written.
                If Me.Properties.Buttons.Count = 0 Then
                    Dim lButton As New DevExpress.XtraEditors.Controls.EditorButton
                    lButton.Kind = CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)
                    lButton.IsDefaultButton = True
                    Me.Properties.Buttons.Add(lButton)
                End If
            End If
        End If

        ' Runs on every control creation, including in design mode, unless the caller opts out.
        If Not NemenitDisabledColor Then
            SpolFun.SetReadonlyColors(Me, False)
        End If
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        Me.SelectAll()
        isGetFocus = True
    End Sub

    ''' <summary>
    ''' Set by OnGotFocus and cleared by the first OnMouseUp that follows.
    ''' </summary>
    Dim isGetFocus As Boolean = False

    Protected Overrides Sub OnMouseUp(e As Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' When a mouse click gives the control focus, the mouse-up would otherwise replace the
        ' selection made in OnGotFocus. The flag limits the reselect to that first mouse-up, so
        ' later clicks can still place the caret.
        If isGetFocus Then
            Me.SelectAll()
            isGetFocus = False
        End If
    End Sub

    Public Sub SetFormatInteger()
        Me.Properties.Mask.MaskType = MaskType.RegEx
        ' Accepts one or more digits, optionally followed by \R. and any number of further digits;
        ' this replaces whatever mask was set earlier.
        Me.Properties.Mask.EditMask = "\d+(\R.\d{0,})?"
    End Sub

    ''' <summary>
    ''' Display and edit use the same numeric format string, so the value looks the same whether or
    ''' not the field has focus.
    ''' </summary>
    Public Sub SetFormat(ByVal FormatString As String)
        Me.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Properties.DisplayFormat.FormatString = FormatString
        Me.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Properties.EditFormat.FormatString = FormatString
    End Sub

    Public Sub SetReadOnly()
        Me.Properties.ReadOnly = True
        Me.TabStop = False
    End Sub

    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Hodnoty.HodnotaUloz(EditValue)
    End Sub

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        ' The helper returns text. Anything that does not parse as a Decimal in the current
        ' culture, empty text included, resets the editor to zero instead of keeping its current
        ' value.
        Dim value As String = Hodnoty.HodnotaNacitaj(EditValue)
        Dim decx As Decimal
        If Decimal.TryParse(value, decx) Then
            EditValue = decx
        Else
            EditValue = Decimal.Zero
        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        If Not IsNothing(defController) Then
            ' A new delegate built for the same method and instance compares equal, so this
            ' removes the handler added in InitNewProperties.
            RemoveHandler defController.GetActiveObjectInfo, New ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)
        End If
    End Sub

    Private Sub bCalcEdit_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        ' The non-short-circuit And evaluates IsPopupOpen even for keys other than Escape.
        If e.KeyCode = Windows.Forms.Keys.Escape And IsPopupOpen Then
            Dim frm As Form = FindForm()
            ' Sets NoEscape on the hosting _frmEditDetail before the popup closes.
            If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
                CType(frm, _frmEditDetail).NoEscape = True
            End If
            ClosePopup()
        End If
        ' Called for every key, with True always passed as the second argument.
        SpolFun.ModifyUpDown(e, True)
    End Sub

    Public Sub NastavZaokruhlenie(lZokruhlovanie As ObneDor.Fw.Data.eZaokruhlenie, Optional DoplnokMasky As String = "")
        ' Carries the decimal count from the Select to the suffix format built below.
        Dim cisiel As Integer = 0
        Select Case lZokruhlovanie
            ' All four whole-number variants give the same "n0" mask; they differ only in the enum
            ' value.
            Case ObneDor.Fw.Data.eZaokruhlenie.cele_Close
                cisiel = 0
                Properties.Mask.EditMask = "n0"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.Cele_Dole
                cisiel = 0
                Properties.Mask.EditMask = "n0"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.Cele_Hore
                cisiel = 0
                Properties.Mask.EditMask = "n0"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.Cele
                cisiel = 0
                Properties.Mask.EditMask = "n0"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.zobrazovat1desatinne
                cisiel = 1
                Properties.Mask.EditMask = "n1"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.form
                cisiel = 2
                Properties.Mask.EditMask = "n2"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.formulare
                cisiel = 3
                Properties.Mask.EditMask = "n3"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.formulare_4
                cisiel = 4
                Properties.Mask.EditMask = "n4"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.formulare_5
                cisiel = 5
                Properties.Mask.EditMask = "n5"
                Properties.Mask.UseMaskAsDisplayFormat = True
            Case ObneDor.Fw.Data.eZaokruhlenie.formulare_6
                cisiel = 6
                Properties.Mask.EditMask = "n6"
                Properties.Mask.UseMaskAsDisplayFormat = True
            ' Values not listed fall back to two decimals.
            Case Else
                cisiel = 2
                Properties.Mask.EditMask = "n2"
                Properties.Mask.UseMaskAsDisplayFormat = True
        End Select

        ' A suffix turns off the mask-as-display and replaces the display format string, while the
        ' edit mask chosen above stays in place.
        If Not String.IsNullOrEmpty(DoplnokMasky) Then
            Properties.Mask.UseMaskAsDisplayFormat = False
            Dim format As String = ""
            If cisiel > 0 Then
                ' Example: cisiel 2 with suffix "kg" builds "{#,##0:#,##0.00 \kg}".
                format = "{#,##0:#,##0." & StrDup(cisiel, "0") & " \" & DoplnokMasky & "}"
            Else
                ' With no decimals, suffix "kg" builds "{#,##0:#,##0 \kg }", which has a space
                ' before the closing brace.
                format = "{#,##0:#,##0 \" & DoplnokMasky & " }"
            End If
            Properties.DisplayFormat.FormatString = format
        End If

    End Sub

End Class
