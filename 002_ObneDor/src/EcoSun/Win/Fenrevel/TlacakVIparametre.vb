' Designer half of the TlacakVIparametre form, which inherits TlacakBaseFenrevel and implements
' iTlacDokladu. It declares the layout-hosted editors and the button, plus two private fields, and
' releases the designer's component container on disposal.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Drawing.Drawing2D

Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakVIparametre

    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of the partial class bind to these
    ''' controls, and reassigning a field rebinds its handlers.
    ''' </summary>
    Friend WithEvents BSpinEditPocKopii As bSpinEdit
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BRadioGroupMnozstvoAlkoholu As bRadioGroup
    Friend WithEvents SeparatorControl21 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents layMnozstvoAlkoholu As bLayoutControlItem
    Friend WithEvents BCheckEditPodpisNajomcu As bCheckEdit
    Friend WithEvents BCheckEditPodpisDopravcu As bCheckEdit
    Friend WithEvents BSimpleButtonOdoslatDokumentNaPodpis As bSimpleButton
    Friend WithEvents BLayoutControlItemOdoslatDokumentNaPodpis As bLayoutControlItem
    Friend WithEvents BLayoutControlItemPodpisDopravcu As bLayoutControlItem
    Friend WithEvents BLayoutControlItemPodpisNajomcu As bLayoutControlItem

    Dim ParaTlaDoklo As tParTlacDokladInterny

    ''' <summary>
    ''' Private field that stays Nothing until other code in the class assigns it.
    ''' </summary>
    Dim kdeUmiestniPodpisNaDoklade As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not on finalization, and the base
        ' call always runs afterwards.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
