' Grid panel that colours the row whose Oid equals GroupOid blue on a light blue background, then
' applies the base row styling.
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu

  Public Class uPanelGridZdrojUD
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public GroupOid As Guid
    Public RefMember As String

    Public Overrides Sub SetRowStyle()
      ' Clearing first keeps repeated calls from stacking up duplicate conditions.
      Me.GridView.FormatConditions.Clear()
      Dim cond As New ObneDor.Fw.Win.bStyleFormatConditionStatic
      ' Turning the criterion back into text writes GroupOid into the expression as a literal
      ' value.
      cond.Expression = CriteriaOperator.Parse("Oid=?", Me.GroupOid).ToString
      cond.Condition = FormatConditionEnum.Expression
      cond.Appearance.ForeColor = Color.Blue
      cond.Appearance.BackColor = Color.FromArgb(224, 235, 255)
      cond.Appearance.Options.UseForeColor = True
      cond.Appearance.Options.UseBackColor = True
      cond.ApplyToRow = True
      Me.AddFormatCondition(cond)

      MyBase.SetRowStyle()
    End Sub

  End Class

End Namespace
