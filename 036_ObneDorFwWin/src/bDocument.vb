' Declares bDocument, a tabbed-view Document subclass that only calls the base constructor, and
' bDocumentEmpty, a class made of public string fields with no behavior.
Imports DevExpress.XtraBars.Docking.Helpers
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.Utils.Text

Public Class bDocument
    Inherits Document

    ' ========================================================================
    Public Sub New()
        MyBase.New()
    End Sub
End Class

' --------------------------------------------------------------------------
Public Class bDocumentEmpty
    Public Name As String
    Public NadpisOkna As String
    Public RozlozenieOkna As String
    Public Rok As String                             ' AKO uR.rok
    Public Rot As String                             ' AKO uR.rot
    Public OidZdroja As String
    Public KeyOkna As String

    ' moje povinne polia
    ' -----------------------
    Public PomParam As String                        ' AKO uR.vrv
End Class
