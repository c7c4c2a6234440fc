' Defines a grid panel that extends the framework grid panel, implements the fiscal form
' interface, and releases its component container when disposed.
Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridVe
        Inherits ObneDor.Fw.Win.uPanelGrid
        Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

        'Required by the Component Designer

        Public SomVinomOkne As Boolean = False

        Private RobimStornoDokladu As Boolean = False
        Private RobimStornoDokladuMinRok As Boolean = False


        Public Sub New()
            InitializeComponent()
        End Sub

        'Component overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Components are released only on explicit disposal, not during finalization, and only
            ' when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class
End Namespace
