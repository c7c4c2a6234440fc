' Declares part of the panel user control: its constructor, public record and level fields, two
' private flags, and disposal of its component container.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Public RecordId As Guid = New Guid()
    Public Level As Integer = 0

    Private IsChangingValue As Boolean = False
    Private lProgramablyChanging As Boolean = False

    ''' <summary>
    ''' Creates the designer-built child controls; without this call the panel shows nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base control is still disposed if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
