' Declares the designer half of a panel derived from uPanelEmpty. It holds the layout item fields,
' six column-name constants, a decimal format string and the private state the panel works on:
' DataTables, a unit of work, a dictionary of NapocetHK values keyed by integer, period parameters
' and an analytic account. Dispose releases the designer container before handing off to the base
' panel.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelHlKnihaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing is True) and
            ' only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Vyžaduje písací stroj Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemVyberObdobia As bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobie1 As bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobie2 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupFilter As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem

    ''' <summary>
    ''' These Friend constants let code elsewhere in the assembly refer to the same six text keys
    ''' without repeating the literals.
    ''' </summary>
    Friend Const COLUMN_0_NAME As String = "IDe"
    Friend Const COLUMN_1_NAME As String = "Mesiac"
    Friend Const COLUMN_2_NAME As String = "MaDat"
    Friend Const COLUMN_3_NAME As String = "Dal"
    Friend Const COLUMN_4_NAME As String = "Rozdiel"
    Friend Const COLUMN_5_NAME As String = "Zostatok"
    ''' <summary>
    ''' The format part after the colon keeps a leading space, so 1234.5 renders as " 1,234.50",
    ''' with separators that depend on the culture.
    ''' </summary>
    Private Const FormatPoliDecimal As String = "{0: #,##0.00}"
    Private dt As DataTable

    Private Uow As UnitOfWorkEcoSun
    Private HkDict As Dictionary(Of Integer, NapocetHK)
    Public AplikaciaWin As AplikaciaWin
    Private TypPrehladuHK As eTypPrehladuHK
    Public oHS As tHS

    Private oParamObjekt As ObneDor.Fw.Data.ParametreObdobiaPreUow

    Private lucet As ObneDor.EcoSun.Data.tUcetAnalytika
    Private CisloUctu As String

    ' na zistenie či sa vôbec zmeni obdobie , lebo ak nie tak nemá zmysel odchytávať
    '-je to aktívne AZ keď naozaj aj aktivuje myšou obdobie
    Private dtObd As DataTable

End Class
End Namespace
