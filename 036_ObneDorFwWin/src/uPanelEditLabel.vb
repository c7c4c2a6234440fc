' Label panel whose constructor only runs InitializeComponent.
Imports System.Windows.Forms

Public Class uPanelEditLabel

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
