' Declares the panel's state flags and prefix, builds its designer controls on construction, and
' frees the designer component container on dispose.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'Required by the Windows Form Designer

    Public JeSkladNeviazany As Boolean = True
    Private lSomKatalog As Boolean = False
    Private uzNastartoval As Boolean = False
    Private lPrefix As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base dispose run even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
