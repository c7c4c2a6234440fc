' Opens a modal purchase-selection dialog for one item, returning silently without a stock card or
' with the purchases service off, then checking the named right; the organization comes from the
' item's parent document.
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

Module VyberNakupovUi
    ''' <summary>
    ''' Vyber nakupov z odberatelskeho a prijmoveho dokladu a z paragonu
    ''' </summary>
    ''' <param name="app"></param>
    ''' <param name="pol">Polozka </param>
    ''' <remarks></remarks>
    Public Sub Otvor(ByVal app As Fw.Win.AplikaciaWin,
                   ByVal pol As tPol, owner As System.Windows.Forms.IWin32Window)

        Dim uow As UnitOfWorkEcoSun = pol.Uow

        If pol.SkladKarta Is Nothing OrElse Not NakupySluzba.Zapnute(uow) Then Return

        NakupySluzba.OverPravo(uow, "FENREVEL_NakupyVyber")

        Dim org As tOrganizacia
        ' Any item that is not a tPolFS is cast as a tParagonPol, so another item type raises an
        ' invalid cast here.
        If TypeOf pol Is tPolFS Then
            org = CType(CType(pol, tPolFS).DokladFS, tDokladFenrevelShop).Organizacia
        Else
            org = CType(CType(pol, tParagonPol).Paragon, tDokladFenrevelShop).Organizacia
        End If

        'potrebujem dialog
        Using frm As NakupyVyberDialog = New NakupyVyberDialog(app, pol, org)
            frm.ShowDialog(owner)
        End Using

    End Sub

End Module

End Namespace
