Imports System.Data.Common
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditCestovnePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps a finalizer-driven call from touching managed components, and
        ' components stays Nothing when the designer adds no non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whether or not components existed, so the base form always releases its own
        ' handles.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCalcEditCenaPalivaSDph As bCalcEdit
    Friend WithEvents BLookUpEditSadzbaDPHPalivo As bLookUpEdit
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup

    ''' <summary>
    ''' These fields are plain Private without WithEvents, so no Handles clause can attach to them,
    ''' and they are not reachable from outside the form.
    ''' </summary>
    Private LparamCestovnehoPravo As NastavenieCestovnehoPravo
    Private pomOdkaz As ObneDor.EcoSun.Data.tVycisleniePravo
    Private SuborPreOdkladanie As String


    ''' <summary>
    ''' XpView1 is not WithEvents either, so any handlers for its events would have to be attached
    ''' with AddHandler.
    ''' </summary>
    Private XpView1 As DevExpress.Xpo.XPView
    ''' <summary>
    ''' Typed as Object, so member calls on BPopupMenu2 bind late and are checked only at run time.
    ''' </summary>
    Private BPopupMenu2 As Object
End Class
