' A scheduler control that keeps OptionsBehavior.UseAsyncMode switched off. It clears the option
' in the constructor, and again whenever the options report a change to that property or a change
' with no property name.
Imports System.ComponentModel
Imports DevExpress.XtraScheduler

<System.Drawing.ToolboxBitmapAttribute(GetType(SchedulerControl)), System.ComponentModel.ToolboxItem(True)> Public Class bSchedulerControl
    Inherits DevExpress.XtraScheduler.SchedulerControl

    Private nastavujeAsyncMode As Boolean

    Public Sub New()
        MyBase.New()
        AddHandler CType(Me.OptionsBehavior, INotifyPropertyChanged).PropertyChanged, AddressOf OptionsBehavior_PropertyChanged
        VypniAsyncMode()
    End Sub

    Private Sub OptionsBehavior_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        If String.IsNullOrEmpty(e.PropertyName) OrElse e.PropertyName = "UseAsyncMode" Then
            VypniAsyncMode()
        End If
    End Sub

    Private Sub VypniAsyncMode()
        If nastavujeAsyncMode OrElse Me.OptionsBehavior Is Nothing OrElse Not Me.OptionsBehavior.UseAsyncMode Then Return

        ' The flag stops re-entry, since setting UseAsyncMode raises PropertyChanged, which calls
        ' this method again. Finally resets the flag even if the setter throws.
        nastavujeAsyncMode = True
        Try
            Me.OptionsBehavior.UseAsyncMode = False
        Finally
            nastavujeAsyncMode = False
        End Try
    End Sub
End Class
