' Adds a Combo-kind button at runtime to the base lookup editor. Its tooltip announces an IBAN
' check.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class bLookUpEditXnoBankUcet
    Inherits bLookUpEditXno

    Public WithEvents ButtonKontrola As EditorButton

    Public Sub New()
        MyBase.New()
        Me.ButtonKontrola = New EditorButton
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            ' Replaces the instance created in the constructor, so the button added to the editor
            ' is this new object.
            ButtonKontrola = New EditorButton
            ButtonKontrola.Kind = ButtonPredefines.Combo
            ButtonKontrola.ToolTip = My.Resources.Pro_bLookUpEditXnoBankUcet_KontrolaIBANNaFinancnejSprave
            Me.Properties.Buttons.Add(ButtonKontrola)
        End If


    End Sub

End Class
