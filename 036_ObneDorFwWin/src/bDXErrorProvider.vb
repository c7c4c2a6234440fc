' Extends the DevExpress error and validation providers. After the base class records an error for
' a control, the message is also shown as a tooltip hint beside that control when the control's
' form is of a known editor-form type. bDXErrorProvider shows hints only on forms derived from
' _frmEditDetail, and only when it was built with application data whose user setting enables
' them. bDXValidationProvider shows hints on forms derived from bXtraFormParam that have a ToolTip
' controller. It also offers ValidateEx, which runs all rules and lists the failures of visible
' controls in a dialog that is built once and reused.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base.Localizer

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider)), System.ComponentModel.ToolboxItem(True)>
Public Class bDXErrorProvider
    Inherits DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider

    ''' <summary>
    ''' Stays Nothing with the parameterless constructor, and in that case no hint is shown.
    ''' </summary>
    Private oAplikaciaData As Data.AplikaciaData = Nothing

    ''' <summary>
    ''' konštruktor 
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' konštruktor pre aplikaciu 
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As Data.AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Protected Overrides Sub SetErrorInfo(
        ByVal control As System.Windows.Forms.Control,
        ByVal errorText As String,
        ByVal errorType As DevExpress.XtraEditors.DXErrorProvider.ErrorType)
        MyBase.SetErrorInfo(control, errorText, errorType)

        ' With no application data the null-conditional chain yields Nothing, and comparing
        ' Nothing with True does not give True, so the block is skipped.
        If oAplikaciaData?.NastaveniaFw.Uzivatel.ZobrazitValidaciu = True Then
            If Not String.IsNullOrEmpty(errorText) Then
                ' The hint is placed at the control's location, converted to screen coordinates
                ' through its parent, and carries the icon for the error type.
                If Not control Is Nothing AndAlso control.FindForm()?.GetType.IsSubclassOf(GetType(_frmEditDetail)) Then
                    Dim showArgs As New ToolTipControllerShowEventArgs()
                    showArgs.ToolTipImage = GetErrorIconInternal(errorType)
                    showArgs.ToolTip = errorText
                    showArgs.SelectedControl = control
                    DirectCast(control?.FindForm(), _frmEditDetail)?.ToolTip?.ShowHint(showArgs, control.Parent.PointToScreen(control.Location))
                End If
            End If
        End If
    End Sub
End Class

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider)), System.ComponentModel.ToolboxItem(True)>
Public Class bDXValidationProvider
    Inherits DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

    Private oAplikaciaData As Data.AplikaciaData = Nothing

    Private _formErrorList As frmDialogList
    ''' <summary>
    ''' Built on first access with its caption, description and close permission, and with the
    ''' progress bar hidden. Later calls return the same dialog, and its list is cleared before each
    ''' use.
    ''' </summary>
    Public ReadOnly Property FormErrorList As frmDialogList
        Get
            If _formErrorList Is Nothing Then
                _formErrorList = New frmDialogList()
                _formErrorList.lblPopis.Text = My.Resources.Boli_porušené_nasledovné_pravi
                _formErrorList.PovolitClose = True
                _formErrorList.ProgressBarControl.Visible = False
                _formErrorList.Text = My.Resources.Porušené_pravidlá
            End If

            Return _formErrorList
        End Get
    End Property

    ''' <summary>
    ''' konštruktor 
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' konštruktor pre aplikaciu 
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As Data.AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Protected Overrides Sub SetControlError(
        ByVal control As System.Windows.Forms.Control,
        ByVal errorText As String,
        ByVal errorType As DevExpress.XtraEditors.DXErrorProvider.ErrorType)

        MyBase.SetControlError(control, errorText, errorType)

        If Not String.IsNullOrEmpty(errorText) Then
            ' Nullable result: Nothing when the control or its form is missing, otherwise whether
            ' the form derives from bXtraFormParam. The outer test lets Nothing through, but the
            ' inner test requires a value, so a hint appears only for a True result when a ToolTip
            ' controller is present.
            Dim jeObdobneForm = control?.FindForm()?.GetType.IsSubclassOf(GetType(bXtraFormParam))
            If Not jeObdobneForm.HasValue OrElse jeObdobneForm Then
                If jeObdobneForm.HasValue AndAlso Not DirectCast(control.FindForm(), bXtraFormParam).ToolTip Is Nothing Then
                    Dim showArgs As New ToolTipControllerShowEventArgs()
                    showArgs.ToolTip = errorText
                    showArgs.SelectedControl = control
                    DirectCast(control?.FindForm(), bXtraFormParam).ToolTip?.ShowHint(showArgs,
                             control.Parent.PointToScreen(control.Location))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Metóda je na setovanie pravidla pre konrolované  položky pre validáciu 
    ''' neviditelné položky sa nekontrolujú 
    ''' </summary>
    Public Overrides Sub SetValidationRule(ByVal control As System.Windows.Forms.Control, ByVal rule As DevExpress.XtraEditors.DXErrorProvider.ValidationRuleBase)
        MyBase.SetValidationRule(control, rule)
    End Sub

    ''' <summary>
    ''' Ochana pre pravidlo datum Od datum Do a prípranu chybu vracia cez referenciu v parametri
    ''' </summary>
    ''' <param name="lDatumKon"></param>
    ''' <param name="lDatumZac"></param>
    ''' <param name="shouldReturn"></param>
    Public Sub KontrolaHranicDatumov(ByVal lDatumKon As Object, lDatumZac As Object, ByRef shouldReturn As Boolean)
        shouldReturn = False
        If lDatumKon Is Nothing Then : Exit Sub : End If
        If DirectCast(lDatumKon, Date).Equals(Date.MinValue) Then : Exit Sub : End If
        If lDatumZac Is Nothing Then : shouldReturn = True : Exit Sub : End If
        If DirectCast(lDatumKon, Date) < DirectCast(lDatumZac, Date) Then : shouldReturn = True : Exit Sub : End If
        ' A MinValue start never lies after the end date, so it passes the comparison above and is
        ' caught here instead.
        If DirectCast(lDatumZac, Date).Equals(Date.MinValue) Then : shouldReturn = True : Exit Sub : End If
    End Sub

    ''' <summary>
    ''' Rozšírená validácia, ktorá ukazuje Chybovu hlasku v zozname odtiaľto sa môže voláť namiesto základnej validácie Validate
    ''' </summary>
    ''' <returns></returns>
    Public Function ValidateEx() As Boolean
        ' Runs every registered rule through the base Validate. On failure the list is shown
        ' modally before False is returned.
        If MyBase.Validate() = False Then
            UkazZoznamPorusenychPravidiel()
            Return False
        End If
        Return True
    End Function

    Private Sub UkazZoznamPorusenychPravidiel()
        Dim bolaChyba As Boolean = False
        Dim invalidControls = GetInvalidControls()
        If invalidControls.Count > 0 Then
            FormErrorList.VymazZoznam()
            For Each oControl In invalidControls
                ' Hidden invalid controls are left out, so when all of them are hidden no dialog
                ' appears, yet ValidateEx still returns False.
                If oControl.Visible Then
                    Dim oPravidlo = GetValidationRule(oControl)
                    ' ErrorText is the message this control's rule stored during the validation
                    ' pass that just ran.
                    FormErrorList.RiadokPridaj(oPravidlo.ErrorType, oPravidlo.ErrorText, String.Empty)
                    bolaChyba = True
                End If

            Next
            If bolaChyba Then
                FormErrorList.ShowDialog()
            End If
        End If
    End Sub
End Class
