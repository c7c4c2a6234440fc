Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' s13g002f: members of the document window that its halves use and no part holds.
''' </summary>
Partial Public Class EditDoklad

    ''' <summary>The organisation's "Poznámka k zákazke" contracts, looked up when the person panel is set up. Kept as set.</summary>
    Private PoznamkaKZakazke As XPCollectionSun

    ''' <summary>
    ''' Shows in pBTextEditCennikyOrganizacie the names of the price lists assigned to the document's organisation (its
    ''' tCennikOrganizacia rows), the invalid ones left out; empty without an organisation. Run after the organisation
    ''' changes and when the document is shown.
    ''' </summary>
    Private Sub ZobrazCennikyOrganizacie()
        If pBTextEditCennikyOrganizacie Is Nothing Then Exit Sub
        Dim nazvy As New List(Of String)
        Dim lOrganizacia As tOrganizacia = led?.Organizacia
        If lOrganizacia IsNot Nothing Then
            For Each co As tCennikOrganizacia In New XPCollection(Of tCennikOrganizacia)(EditUnitOfWork, CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia.Oid))
                If co.Cennik IsNot Nothing AndAlso co.Cennik.Platnost <> tCennik.ePlatnost.Neplatný AndAlso Not nazvy.Contains(co.Cennik.Nazov) Then nazvy.Add(co.Cennik.Nazov)
            Next
        End If
        pBTextEditCennikyOrganizacie.EditValue = String.Join(", ", nazvy)
    End Sub

End Class
End Namespace
