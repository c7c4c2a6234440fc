Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.ObneDor.SelneRix.Win
Partial Public Class parCrmXapi
    Inherits ObneDor.SelneRix.Win._parSelneRix

    Friend WithEvents layDaktelaLogDetailDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroupDaktela As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlGroupXapi As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroupYeaster As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditUstredne As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemUstredne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditYeasterURL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditYeasterHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditYeasterMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditYeasterPort As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditYeasterCdrURL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditYeasterCdrHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditYeasterCdrMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditYeasterCdrPort As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditYeastar As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditYeastarSledovatZmeskaneHovory As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditYeastarZapisovatDoVykazu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditYeastarOknoPoZlozeni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditYeastarPopupOkno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BCalcEditYeastarRefreshInterval As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' The combo box can only be filled after InitializeComponent, because that call creates
    ''' BImageComboBoxEditUstredne.
    ''' </summary>
    Public Sub New(lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)
        InitializeComponent()
        FillImageComboBoxFromEnum(BImageComboBoxEditUstredne, GetType(eTypUstredne))
    End Sub

    ''' <summary>
    ''' The list is cleared first, so calling this again replaces the items instead of adding a
    ''' second copy of them.
    ''' </summary>
    Private Sub FillImageComboBoxFromEnum(combo As ImageComboBoxEdit, enumType As Type)
        combo.Properties.Items.Clear()

        ' Each item stores the enum value itself as its value, so EditValue has to be compared
        ' with eTypUstredne members, not with plain integers. The -1 image index means no image is
        ' shown.
        For Each value As [Enum] In [Enum].GetValues(enumType)
            combo.Properties.Items.Add(
            New ImageComboBoxItem(GetDescription(value), value, -1))
        Next
    End Sub

    ''' <summary>
    ''' Falls back to the member name when there is no DescriptionAttribute. Values come from
    ''' Enum.GetValues, so each one is a defined member and ToString gives a field name to look up.
    ''' </summary>
    Private Function GetDescription(value As [Enum]) As String
        Dim field = value.GetType().GetField(value.ToString())
        Dim attr = CType(Attribute.GetCustomAttribute(field, GetType(DescriptionAttribute)), DescriptionAttribute)
        Return If(attr IsNot Nothing, attr.Description, value.ToString())
    End Function

    ''' <summary>
    ''' This is Shared, so it can be called without opening the panel. A missing unit of work gives
    ''' False instead of an exception.
    ''' </summary>
    Public Shared Function MozemPonukatPosielanieSMS(lUow As UnitOfWorkSelneRix) As Boolean
        If lUow Is Nothing Then Return False
        ' Whether SMS can be offered depends only on CrmDaktelaNazovInstancie. The result is
        ' returned by assigning it to the function name.
        MozemPonukatPosielanieSMS = lUow.AplikaciaDataSelneRix.Nastavenia.Global.CrmDaktelaNazovInstancie.IsNotEmpty
    End Function

    ''' <summary>
    ''' The server text is copied into the global settings without any check, including when it is
    ''' empty. This always returns True, so this panel never stops the settings from being
    ''' confirmed.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Me.ParentFormSelneRix.AplikaciaDataSelneRix.Nastavenia.Global.CrmXapiServer = Me.BTextEditXapiServer.Text
        Return True
    End Function


End Class
End Namespace
