' Extends EditZamestnanec with a method that returns early when the given lookup has no data
' source.
Imports ObneDor.Fw.Win

Partial Public Class EditZamestnanec
    Inherits _frmEditDetail

    Private Sub NastavFilterPodlaOrganizacie(LookUp As bGridLookUpEditXno, Nastav As Boolean)
        If LookUp.Properties.DataSource Is Nothing Then Return
    End Sub

End Class
