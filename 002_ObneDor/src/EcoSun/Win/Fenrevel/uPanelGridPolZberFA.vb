' Shades grid rows silver when their ZbernyDL reference matches the Guid held in vezobnyDL.
' SetRowStyle clears the view's format conditions, builds one high-priority row condition and has
' ZmenFarbuAktaulenVybranychPolDL set its expression. That method can later be called on its own
' to retarget the same condition.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
    Public Class uPanelGridPolZberFA
        Inherits uPanelGrid

        ''' <summary>
        ''' Guid.Empty means no record is chosen.
        ''' </summary>
        Public vezobnyDL As Guid = Guid.Empty

        ''' <summary>
        ''' Returns Nothing in the designer or when no row is focused; otherwise the focused object.
        ''' </summary>
        Public ReadOnly Property EditPolozka() As tPol
            Get
                If Systemove.IsDesignMode = False Then
                    If FocusedObject Is Nothing Then
                        Return Nothing
                    Else
                        Return FocusedObject
                    End If
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public styleCondition As bStyleFormatConditionStatic

        Public Overrides Sub SetRowStyle()
            Me.GridView.FormatConditions.Clear()

            ' Shared with the method below, which only rewrites its expression.
            styleCondition = New bStyleFormatConditionStatic
            styleCondition.Appearance.Options.HighPriority = True

            ZmenFarbuAktaulenVybranychPolDL()

            styleCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            styleCondition.Appearance.BackColor = Color.Silver
            styleCondition.Appearance.Options.UseBackColor = True
            styleCondition.ApplyToRow = True
            Me.AddFormatCondition(styleCondition)
        End Sub

        Public Sub ZmenFarbuAktaulenVybranychPolDL()
            Dim mGuidNull As Guid = Guid.Empty
            ' With no Guid, the expression compares Oid to Guid.Empty.
            If mGuidNull.Equals(vezobnyDL) = True Then
                ' nevieme ziskat Guid 
                styleCondition.Expression = CriteriaOperator.Parse("[Oid] = ? ", Guid.Empty).ToString

            Else
                ' The Guid is passed to the parameter as text.
                styleCondition.Expression = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "ZbernyDL"), vezobnyDL.ToString).ToString

            End If
        End Sub
    End Class
End Namespace
