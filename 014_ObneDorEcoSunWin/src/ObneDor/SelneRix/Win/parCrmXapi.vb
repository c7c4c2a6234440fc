' A settings panel that fills a combo box with every eTypUstredne value, each labelled by its
' Description attribute, and copies the Xapi server text box into the global settings when
' validated. A shared helper reports whether the CrmDaktelaNazovInstancie setting is non-empty.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parCrmXapi
    Inherits _parSelneRix


    Public Sub New(lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)
        InitializeComponent()
        ' This must follow InitializeComponent, which creates the combo box.
        FillImageComboBoxFromEnum(BImageComboBoxEditUstredne, GetType(eTypUstredne))
    End Sub

    Private Sub FillImageComboBoxFromEnum(combo As ImageComboBoxEdit, enumType As Type)
        ' Clearing first keeps repeated calls from adding duplicate items.
        combo.Properties.Items.Clear()

        For Each value As [Enum] In [Enum].GetValues(enumType)
            ' The enum value itself is stored as the item value, and the image index -1 means no
            ' image is shown.
            combo.Properties.Items.Add(
            New ImageComboBoxItem(GetDescription(value), value, -1))
        Next
    End Sub

    Private Function GetDescription(value As [Enum]) As String
        Dim field = value.GetType().GetField(value.ToString())
        Dim attr = CType(Attribute.GetCustomAttribute(field, GetType(DescriptionAttribute)), DescriptionAttribute)
        ' Members without a Description attribute fall back to their enum name.
        Return If(attr IsNot Nothing, attr.Description, value.ToString())
    End Function

    Public Shared Function MozemPonukatPosielanieSMS(lUow As UnitOfWorkSelneRix) As Boolean
        ' A missing unit of work yields False instead of throwing.
        If lUow Is Nothing Then Return False
        MozemPonukatPosielanieSMS = lUow.AplikaciaDataSelneRix.Nastavenia.Global.CrmDaktelaNazovInstancie.IsNotEmpty
    End Function

    ''' <summary>
    ''' The method never rejects input: it stores the text unchecked and always returns True.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Me.ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.CrmXapiServer = Me.BTextEditXapiServer.Text
        Return True
    End Function


End Class
End Namespace
