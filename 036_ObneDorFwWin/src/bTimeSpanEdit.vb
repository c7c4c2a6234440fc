''' <summary>
''' Exposes the editor's value as a number of hours. Reading it returns EditValue's TotalHours, or 0
''' if the conversion throws. Writing it stores TimeSpan.FromHours, so 1.5 becomes 1:30:00.
''' </summary>
Public Class bTimeSpanEdit
    Inherits DevExpress.XtraEditors.TimeSpanEdit

    Private _EditValueHours As Double

    Public Property EditValueHours As Double
        Get
            Try
                _EditValueHours = CType(MyBase.EditValue, TimeSpan).TotalHours
            Catch ex As Exception
                _EditValueHours = 0
            End Try
            Return _EditValueHours
        End Get
        Set(value As Double)
            _EditValueHours = value
            MyBase.EditValue = TimeSpan.FromHours(value)
        End Set
    End Property

End Class
