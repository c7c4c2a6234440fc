''' <summary>
''' A grid format condition the framework itself adds (not one the user defined): its Tag is the shared
''' StaticConditionTag, by which OdstranStaticke finds and removes all such conditions at once.
''' </summary>
Public Class bStyleFormatConditionStatic
    Inherits DevExpress.XtraGrid.StyleFormatCondition

    ''' <summary>The marker object held in Tag of every static condition.</summary>
    Public Shared ReadOnly StaticConditionTag As New Object

    Public Sub New()
        MyBase.New()
        Tag = StaticConditionTag
    End Sub
End Class
