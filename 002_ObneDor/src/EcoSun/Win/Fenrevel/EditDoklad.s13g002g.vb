Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    ''' <summary>
    ''' The job notes (cases named "Poznámka k zákazke") of the document's organisation; InitPanelOsoba fills it when the
    ''' organisation changes. In none of EditDoklad's files; kept as set.
    ''' </summary>
    Protected PoznamkaKZakazke As Fw.Data.XPCollectionSun

    ''' <summary>
    ''' Shows the price lists assigned to the document's organisation (their names, comma separated) in the read-only field
    ''' beside the organisation (EditVE/EditODPFV hand it over as pBTextEditCennikyOrganizacie); its layout item is shown
    ''' only when the organisation has some. Called after each change of the organisation. In none of EditDoklad's files.
    ''' </summary>
    Private Sub ZobrazCennikyOrganizacie()
        If pBTextEditCennikyOrganizacie Is Nothing Then Exit Sub
        Dim lOrganizacia As tOrganizacia = TryCast(led?.Organizacia, tOrganizacia)
        Dim lNazvy As New List(Of String)
        If lOrganizacia IsNot Nothing Then
            lNazvy = (From co In New XPQuery(Of tCennikOrganizacia)(EditUnitOfWork)
                      Where co.Organizacia.Oid = lOrganizacia.Oid AndAlso co.Cennik IsNot Nothing
                      Select co.Cennik.Nazov).ToList().Distinct().ToList()
        End If
        pBTextEditCennikyOrganizacie.EditValue = String.Join(", ", lNazvy)
        If pBLayoutControlItemCennikyOrganizacie IsNot Nothing Then
            pBLayoutControlItemCennikyOrganizacie.ContentVisible = lNazvy.Count > 0
        End If
    End Sub
End Class
End Namespace
