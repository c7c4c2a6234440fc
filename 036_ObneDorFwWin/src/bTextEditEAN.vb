' A text edit that fills in an EAN code on Ctrl+Enter or Ctrl+Tab, but only while its editor is
' active. Init must be called first to supply the unit of work, the type and the column, which
' DataSpolFun.DoplnEanOver receives together with the current text. The string it returns replaces
' the text.
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
#If Not ERPVyrobaStudioServer Then
#End If

''' <summary>
''' Textedit ktory generuje EAN kod v pripade, ze je aktivny - ctrl + Enter alebo ctrl + Tab
''' </summary>
<ToolboxBitmap(GetType(DevExpress.XtraEditors.TextEdit))> <Global.System.ComponentModel.ToolboxItem(True)>
Public Class bTextEditEAN
    Inherits bTextEdit

    Private typKdesaHlada As Type
    Private uow As UnitOfWorkSun
    Private stlpec As String

    Public Sub New()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Control Or Keys.Enter
                GenerujNovyEAN(VyprazdnitBuffer)
            Case Keys.Control Or Keys.Tab
                GenerujNovyEAN(VyprazdnitBuffer)
        End Select
        ' After a code is generated, the message and key are cleared before the base call, so the
        ' shortcut itself is not processed further, for example Ctrl+Tab moving focus.
        If VyprazdnitBuffer = True Then
            msg = Nothing
            keyData = Keys.None
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub GenerujNovyEAN(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False

        ' Outside active editing the flag stays False and the keys reach the base unchanged.
        If Me.IsEditorActive = False Then Exit Sub
        VyprazdnitBuffer = True
        ' The type and column are passed as a one-element array of type/column pairs.
        Dim Locdc As Tuple(Of Type, String) = New Tuple(Of Type, String)(typKdesaHlada, stlpec)
        Me.Text = DataSpolFun.DoplnEanOver(uow, Me.Text, Nothing, {Locdc})
    End Sub

    Public Sub Init(puow As UnitOfWorkSun, ptypKdesaHlada As Type, pstlpec As String)
        typKdesaHlada = ptypKdesaHlada
        uow = puow
        stlpec = pstlpec
    End Sub

    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub

        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

End Class
