' Base class for report helpers. It stores the button IDs that a helper serves and a link back to
' the open SnapPreview, and it offers VolajMetodu as an overridable action that does nothing in
' the base class.
Imports DevExpress.Snap
Imports System.Drawing.Printing
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraReports.UI

Public Class SnapHelperBase

    Public idTlace As Integer
    Public VolanyPanel As uPanelGrid
    Public ZoznamID(0) As eIDTlacitka
    Public NadpisSnapu As String
    ''' <summary>
    ''' SnapPreview's helper constructor sets this to the preview window, and the link is set back
    ''' to Nothing when that window closes.
    ''' </summary>
    Public oSnapPreview As SnapPreview

    Public Sub New(ByVal leIDTlacitka() As eIDTlacitka)

        ZoznamID = leIDTlacitka

    End Sub

    Public Overridable Sub VolajMetodu(ByVal IdMetody As eIDTlacitka, ByVal SnapControl1 As SnapControl)

    End Sub


End Class
