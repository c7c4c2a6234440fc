Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Položka objektu podmienok
''' </summary>
''' <remarks></remarks>
Public Class ItemCondition
    ''' <summary>
    ''' This wraps a grid StyleFormatCondition so that a list can display it through ToString.
    ''' </summary>
    Private fcondition As StyleFormatCondition
    ''' <summary>
    ''' Názov pre objekt podmienok
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ConditionsName As String = My.Resources.Resources._Formátovacie_podmienky
    ''' <summary>
    ''' Konsturktor
    ''' </summary>
    ''' <param name="fcondition">Podmienka do položky objektu podmienok</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal fcondition As StyleFormatCondition)
        Me.fcondition = fcondition
    End Sub
    ''' <summary>
    ''' Zobrazí popis podmienky (do listview)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        If (fcondition.Condition <> FormatConditionEnum.None) Then

            If fcondition.Condition = FormatConditionEnum.Between OrElse _
               fcondition.Condition = FormatConditionEnum.NotBetween Then
                ' Range conditions show both bounds, e.g. Between with 10 and 20 gives "Between
                ' 10, 20".
                Return String.Format("{0} {1}, {2}", fcondition.Condition, fcondition.Value1, fcondition.Value2)
            Else
                Return String.Format("{0} {1}", fcondition.Condition, fcondition.Value1)
            End If
        Else
            ' A condition of type None has no values to show, so its position in the view is shown
            ' instead.
            Return String.Format(My.Resources.Resources.Podmienka_Index_0, Me.Index)
        End If
    End Function
    ''' <summary>
    ''' Dá index podmienky v objekte podmienok
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Index() As Integer
        Get
            ' The index is looked up through the column's view, so fcondition.Column must be set.
            ' IndexOf gives -1 when the condition is not in that view.
            Return fcondition.Column.View.FormatConditions.IndexOf(fcondition)
        End Get
    End Property
    ''' <summary>
    ''' Vráti podmienku vo varcholovom poli
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Condition() As StyleFormatCondition
        Get
            Return fcondition
        End Get
    End Property
End Class
''' <summary>
''' Objekt podmienok
''' </summary>
''' <remarks></remarks>
Public Class ItemExpressionCondition
    Private fcondition As StyleFormatCondition
    Public Sub New(ByVal fcondition As StyleFormatCondition)
        Me.fcondition = fcondition
    End Sub
    ''' <summary>
    ''' Testuje či ide o podmienku s výrazom
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsExpressionCondition() As Boolean
        Get
            ' Only Expression-type conditions count; every other FormatConditionEnum value gives
            ' False.
            Return (fcondition.Condition = FormatConditionEnum.Expression)
        End Get
    End Property
    ''' <summary>
    ''' Zobrazí popis podmienky (do listview)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        ' An empty expression is shown as a numbered placeholder; otherwise the raw expression
        ' text is shown.
        If fcondition.Expression = String.Empty Then
            Return String.Format(My.Resources.Resources.Prázdna_podmienka_0, Me.Index)
        Else
            Return fcondition.Expression
        End If

    End Function
    ''' <summary>
    ''' Dá index podmienky v objekte podmienok
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Index() As Integer
        Get
            ' The index comes from the owning Collection rather than a column, so no column is
            ' needed here.
            Return fcondition.Collection.IndexOf(fcondition)
        End Get
    End Property
    ''' <summary>
    ''' Vráti podmienku vo varcholovom poli
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Condition() As StyleFormatCondition
        Get
            Return fcondition
        End Get
    End Property
End Class
