' Highlights grid rows in silver when they refer to the object held in vezobnyObj. SetRowStyle
' rebuilds the row format condition, and ZmenFarbuAktaulenVybranychPolDL fills in its filter
' expression.
Imports System.Drawing
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPolObj4Fa
    Inherits uPanelGrid

    Public styleCondition As bStyleFormatConditionStatic

    Public vezobnyObj As System.Guid = System.Guid.Empty
    Public typZObjed As Boolean = True 'typ do ktoreho objektu sa zobrazuju polozky

    Public Overrides Sub SetRowStyle()
        Me.GridView.FormatConditions.Clear()
        styleCondition = New bStyleFormatConditionStatic
        styleCondition.Appearance.Options.HighPriority = True
        ' This must run after styleCondition is created, because it writes to that object's
        ' Expression.
        Me.ZmenFarbuAktaulenVybranychPolDL()
        styleCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleCondition.Appearance.BackColor = Color.Silver
        styleCondition.Appearance.Options.UseBackColor = True
        styleCondition.ApplyToRow = True
        Me.AddFormatCondition(styleCondition)

    End Sub

    Public Sub ZmenFarbuAktaulenVybranychPolDL()
        ' With no object chosen, the rows are compared against the empty Guid.
        If (System.Guid.Empty).Equals(vezobnyObj) Then
            Me.styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Oid] = ? ", System.Guid.Empty).ToString()
        ElseIf Me.typZObjed = True Then
            ' Matches rows whose DokladOPF reference has the Oid of vezobnyObj, with the Guid
            ' passed in its string form.
            Me.styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "DokladOPF"), vezobnyObj.ToString()).ToString()
        Else
            Me.styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "DokladOPF"), vezobnyObj.ToString()).ToString()
        End If
    End Sub
End Class
End Namespace
