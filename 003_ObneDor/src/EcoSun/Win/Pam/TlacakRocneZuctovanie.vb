' Holds a class whose parameterless constructor runs the base constructor, then
' InitializeComponent.
Namespace EcoSun.Win.Pam
Public Class TlacakRocneZuctovanie
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
End Class
End Namespace
