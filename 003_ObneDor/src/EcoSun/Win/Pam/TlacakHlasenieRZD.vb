' Declares the designer half of a partial class derived from ObneDor.EcoSun.Win.TlacakEcoSun, with
' its editor and layout controls, a few private state fields, and a Dispose override that releases
' the component container before handing off to the base class.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakHlasenieRZD
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' The designer registers components in this container. It can still be Nothing, so Dispose
    ''' checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents BCalcEditHlasenieRiadok11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHlasenieRiadok12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutGroupDodatocneHlasenie2018 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutHlasenieRiadok1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutHlasenieRiadok2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BComboBoxEditRok As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditRiad01a As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciRiadok_1a As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZiadamVratit As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupAkoVratit As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditIban As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem

    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData

    ''' <summary>
    ''' An XPO LINQ source over tPamMzdyVypocet. Queries built from it run only when they are
    ''' enumerated.
    ''' </summary>
    Private dcx_pmv As DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)
    Private lObdobia As String
    ''' <summary>
    ''' This public list is declared without New, so it stays Nothing until some code assigns it.
    ''' </summary>
    Public DetiHlaseniaNaDu As List(Of PrilohaDetiNaHlaseni)

    Private oReportParObj As ReportParObjEcoSun

    ''' <summary>
    ''' The debugger steps over this generated method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which happens on an explicit
        ' Dispose call and not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths and always comes last.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
