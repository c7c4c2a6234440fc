' Designer-generated part of an edit form derived from _frmEditDetail. It declares the form's
' buttons, text edit, lookup edit, label and layout items as fields, and adds two private fields.
' Its Dispose override releases the designer's component container before handing off to the base
' class's disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMobilnaAplikaciaN
    Inherits _frmEditDetail

    'Na uvoľnenie sa používa metóda Dispose (nezrušiť).
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the container throws, so base
        ' cleanup is never skipped.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing if the designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Vyžaduje tento kód Návrhára formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class bind with Handles clauses, and
    ''' assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents BSimpleButtonLoadApkFolder As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditXmlDir As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonLoadXmlDir As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTestXml As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGenXml As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonGenDefValues As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrintQrCodes As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSetCommon As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditRok As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemRok As ObneDor.Fw.Win.bLayoutControlItem

    Private _validating As Boolean

    ''' <summary>
    ''' DebuggerBrowsable Never hides this field from the debugger's variable windows.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _GlobalneParametre As ObneDor.Fw.Data.tNastaveniaGlobal

End Class
