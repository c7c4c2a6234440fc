' A borderless, transparent radio group that can save and restore its selected index through
' ControlsHodnoty under IHodnotaPamatat. It also shows field-name tooltips through the shared
' default tooltip controller. The constructor creates Hodnoty before any save or load can run. The
' GetActiveObjectInfo handler is removed on Disposed because the controller is shared.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
<System.Drawing.ToolboxBitmapAttribute(GetType(RadioGroup)), System.ComponentModel.ToolboxItem(True)> Public Class bRadioGroup
    Inherits RadioGroup
    Implements IHodnotaPamatat
    Dim defController As ToolTipController
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Property HodnotaAutomatickyPamatat As Boolean = False Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
    Public Sub New()
        Me.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColor = Color.Transparent
        ' Hodnoty receives this control, and all later saves and loads go through this one
        ' instance.
        Me.Hodnoty = New ControlsHodnoty(Me)

        defController = ToolTipController.DefaultController
        Dim SuperTip1 As New SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = SuperTip1
        AddHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
    End Sub
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Hodnoty.HodnotaUloz(Me.SelectedIndex)
    End Sub
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        Dim zobrazeny As Object
        ' The current index is passed in together with the request. The returned object is
        ' converted with CInt, so a Nothing result selects index 0 and a non-numeric value throws.
        zobrazeny = Hodnoty.HodnotaNacitaj(Me.SelectedIndex)
        Me.SelectedIndex = CInt(zobrazeny)
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub
    ''' <summary>
    ''' The default controller is shared by every control using it, so leaving the handler attached
    ''' would keep this instance reachable after disposal.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
        End If
    End Sub
End Class
