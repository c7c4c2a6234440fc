' Wraps the DevExpress check box so it can remember and restore its checked state through a
' ControlsHodnoty helper and take part in Enter-key navigation. Outside design mode the
' constructor sets up the helper, the shared default tooltip controller and the focus colours. The
' GetActiveObjectInfo handler it adds is removed again on Disposed, so the shared controller no
' longer holds a delegate to the disposed editor. HodnotaUloz and HodnotaNacitaj both need
' Hodnoty, which is created only when the constructor runs outside design mode.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

''' <summary>
''' Komponent pre zatrhnutie
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmap(GetType(CheckEdit)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bCheckEdit
    Inherits DevExpress.XtraEditors.CheckEdit
    Implements IHodnotaPamatat
    Implements IEnterKlaves
    ''' <summary>
    ''' Vygeneruje Tooltip
    ''' </summary>
    ''' <remarks></remarks>
    Private defController As DevExpress.Utils.ToolTipController
    ''' <summary>
    ''' Kolekcia hodnôt pre CheckEdit
    ''' </summary>
    ''' <remarks></remarks>
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    ''' <summary>
    ''' Metóda na uloženie hodnoty
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        ' Saves the Boolean Checked state rather than EditValue, so only True or False is handed
        ' to the helper.
        Me.Hodnoty.HodnotaUloz(Me.Checked)
    End Sub
    ''' <summary>
    ''' Metóda na získanie hodnoty
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        ' Whatever the helper returns goes through Convert.ToBoolean, so a stored "True" checks
        ' the box and Nothing unchecks it. A value Convert cannot read as a Boolean throws here.
        Me.Checked = Convert.ToBoolean(Me.Hodnoty.HodnotaNacitaj(Me.EditValue))
    End Sub
    Public Property HodnotaAutomatickyPamatat As Boolean = False Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
    Sub New()
        ' In the designer the helper, tooltip wiring and colours are skipped, so Hodnoty stays
        ' Nothing there.
        If Not Systemove.IsDesignMode Then
            EnterMoveNextControl = True
            ' Keeps black text while disabled instead of the skin's greyed-out colour.
            Me.Properties.AppearanceDisabled.ForeColor = Color.Black
            Me.Hodnoty = New ControlsHodnoty(Me)
            Dim lSuperTip As New DevExpress.Utils.SuperToolTip
            defController = DevExpress.Utils.ToolTipController.DefaultController
            Me.ToolTipController = defController
            Me.SuperTip = lSuperTip
            ' The handler is attached to the application-wide default controller, not to an
            ' instance owned by this control, which is why Page_Disposed has to detach it.
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Read-only colours are applied once the base has created the control.
        SpolFun.SetReadonlyColors(Me, False)
    End Sub
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        ' Skips the field-name tooltip if this editor's controller has been cleared.
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' defController is Nothing when the constructor ran in design mode, so there is nothing to
        ' detach.
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If

    End Sub

End Class
