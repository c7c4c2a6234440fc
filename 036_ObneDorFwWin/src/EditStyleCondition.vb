' Form hosting an expression-conditions editor, which is bound to a DevExpress grid view when one
' is passed in.
Imports DevExpress.XtraGrid.Views.Grid


Public Class EditStyleCondition

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Sub New(ByVal view As GridView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Unlike the parameterless constructor, this one hands the grid view to the editor.
        ExpressionConditionsEditor1.Init(view)
    End Sub

    Private Sub EditStyleCondition_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
End Class
