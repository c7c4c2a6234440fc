' Extends bButtonEdit so that pressing Ctrl+Enter while the editor is active replaces the typed
' text with the result of DataSpolFun.DoplnEanOver. That call uses the unit of work and the three
' type/string pairs supplied by Inicializacia, so Inicializacia must run first. Before the call,
' the control raises nacitajNeulozeneEany so a subscriber can fill neulozeneEany, which is then
' passed along. A click ends the pending edit on the binding manager.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

''' <summary>
''' Upravený ButtonEdit určený pre nápočet ean kodu
''' </summary>
<ToolboxBitmap(GetType(ButtonEdit))> _
<ToolboxItem(True)> _
Public Class bButtonEditEAN
    Inherits bButtonEdit
    Private Uow As UnitOfWorkSun
    Private dvojicaHlavnyEan As Tuple(Of Type, String)
    Private dvojicaVedlajsiEAN As Tuple(Of Type, String)
    Private dvojicaBalenieEAN As Tuple(Of Type, String)
    ''' <summary>
    ''' Read when Ctrl+Enter is handled; it is expected to be filled by a nacitajNeulozeneEany
    ''' subscriber, since this class never assigns it.
    ''' </summary>
    Public neulozeneEany As List(Of String)
    Public Event nacitajNeulozeneEany()

    Public Sub Inicializacia(ByVal pUow As UnitOfWorkSun, ByVal pDvojicaHlavnyEan As Tuple(Of Type, String), ByVal pDvojicaVedlajsiEAN As Tuple(Of Type, String), ByVal pDvojicaBalenieEAN As Tuple(Of Type, String))
        Uow = pUow
        dvojicaHlavnyEan = pDvojicaHlavnyEan
        dvojicaVedlajsiEAN = pDvojicaVedlajsiEAN
        dvojicaBalenieEAN = pDvojicaBalenieEAN
    End Sub

    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)
        ' Out flag for ProcessCmdKey; it stays False when the editor is not active, so the
        ' keystroke passes through unchanged.
        VyprazdnitBuffer = False
        If (IsEditorActive) Then
            VyprazdnitBuffer = True
            RaiseEvent nacitajNeulozeneEany()
            ' All three pairs are passed together as one array, in the order main, secondary,
            ' packaging.
            Text = DataSpolFun.DoplnEanOver(Uow, Text, neulozeneEany, {dvojicaHlavnyEan, dvojicaVedlajsiEAN, dvojicaBalenieEAN})
        End If
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            ' Matches exactly Ctrl+Enter; Ctrl+Shift+Enter and other combinations fall through.
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrlEnter(VyprazdnitBuffer)
        End Select

        If (VyprazdnitBuffer) Then
            ' Clearing the message and key before calling the base lets the base process Keys.None
            ' instead of Ctrl+Enter.
            msg = Nothing
            keyData = Keys.None
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub bButtonEditEAN_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.BindingManager.EndCurrentEdit()
    End Sub
End Class
