' Base for per-screen report helpers: it stores the button ids, target panel, title and
' user-directory prefix. Its two overridable hooks do nothing or return an empty file name until a
' subclass overrides them.
Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid

Public Class ReportHelperBase
    Public idTlace As Integer
    Public VolanyPanel As uPanelGrid
    Public ZoznamID(0) As eIDTlacitka
    Public NadpisReportu As String
    Public NerobZakladne As Boolean = True
    Public oReportPreview As frmReportPreview
    Public eAkeZaznamyGridu As eAkeZaznamyGridu
    Public PrefixUserDir As String

    ''' <summary>
    ''' Replaces the one-element default array with the caller's array.
    ''' </summary>
    Public Sub New(leIDTlacitka() As eIDTlacitka)
        ZoznamID = leIDTlacitka
    End Sub

    Public Overridable Sub VolajMetodu(ByVal IdMetody As eIDTlacitka, ByVal Report1 As rptData)

    End Sub

    Public Overridable Function DajNazovExpFile(ByVal IdMetody As eIDTlacitka, ByVal Report1 As rptData) As String
        Return ""
    End Function
End Class
