' Lets the order editor build order lines from chosen price offers. The button handler lists
' offers that are not yet marked as handled, narrowed to the chosen organization if one is set.
' For each offer picked, it gathers item oids through VratOidPoloziek and resolves a warehouse. It
' then creates the order lines and marks the offer "V". VAT and totals are recalculated once,
' after all offers.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Map
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditODPFV
        Inherits EditDokladExterny

        ''' <summary>
        ''' Holds organization, card and item oids and a quantity in the card's unit, on top of the
        ''' inherited detail parameters.
        ''' </summary>
        Friend Class ParametreObjednavkyZRezervacie
            Inherits EditDetailParametre
            Public OrganizaciaOid As Guid
            Public KartaOid As Guid
            Public MnozstvoVKartovejMJ As Decimal
            Public PolozkaOid As Guid
        End Class

        ''' <summary>
        ''' When focused is True every item of the offer is returned; otherwise only items with
        ''' VyberTemp set, so three items with one flagged yield one oid.
        ''' </summary>
        Public Function VratOidPoloziek(ByVal lobj As tDokladCP, ByVal focused As Boolean) As List(Of Guid)
            ' zisti oid vybranych poloziek podla focused
            Dim lPol1 As List(Of tPol)
            If focused Then
                lPol1 = (From p As tPol In lobj.Polozky Select p).ToList
            Else
                lPol1 = (From p As tPol In lobj.Polozky Where p.VyberTemp Select p).ToList
            End If

            ' oid poloziek
            Dim lobj_Oids As New List(Of Guid)
            For Each pol As tPol In lPol1
                lobj_Oids.Add(pol.Oid)
            Next

            Return lobj_Oids
        End Function

        Private Sub BSimpleButtonVybavitCP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybavitCP.Click

            ' z cenovej ponuky vytvor Objednavku FA ak su polozky
            Dim crit As CriteriaOperator = CriteriaOperator.Parse("(IsNull(Vybavena) or Vybavena=?)", "")
            ' With an organization chosen the filter keeps only its offers; otherwise unhandled
            ' offers of every organization are listed.
            If BSearchLookUpEditOrganizacia.EditValue IsNot Nothing Then
                crit = CriteriaOperator.Parse("(IsNull(Vybavena) or Vybavena=?) and Organizacia=?", "", BSearchLookUpEditOrganizacia.EditValue)
            End If
            Dim frmVyber As New GridVyberCenovychPonuk(led.Uow, AplikaciaWin, crit, "Výber z cenových ponúk", EditMod, led)
            ' Cancelling the picker leaves the document unchanged.
            If frmVyber.ShowDialog <> DialogResult.OK Then Exit Sub

            For Each ponukaIterator As KeyValuePair(Of tDokladCP, Boolean) In VratVybraneCenovePonuky(frmVyber)

                ' The offer is fetched through the editor's unit of work so its "V" mark is made
                ' on that session's object; if it cannot be found the offer is skipped.
                Dim ponuka As tDokladCP = CType(led.Uow.GetObjectByOid(ponukaIterator.Key), tDokladCP)
                If ponuka Is Nothing Then Continue For

                ' spracovanie poloziek
                Dim selectedPonukaOidPoloziek As New ArrayList
                For Each polOid As Guid In VratOidPoloziek(ponukaIterator.Key, ponukaIterator.Value)
                    selectedPonukaOidPoloziek.Add(polOid)
                Next

                Dim objednaneZatial = SpolFunES.ZistiPolozkyBezSkladu(ponuka)
                Dim sklad As tSklad = Nothing
                ' The warehouse comes from the first item whose card has one; other items'
                ' warehouses are not compared.
                Dim polozkaSoSkladom As tPolCPCD = ponuka.Polozky.Cast(Of tPolCPCD)().FirstOrDefault(Function(p) p IsNot Nothing AndAlso p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Sklad IsNot Nothing)
                If polozkaSoSkladom IsNot Nothing Then
                    sklad = polozkaSoSkladom.SkladKarta.Sklad
                End If
                ' The user is asked only when ZistiPolozkyBezSkladu returns true and no item
                ' supplied a warehouse; cancelling that dialog skips this offer silently.
                If objednaneZatial AndAlso sklad Is Nothing Then
                    Using frmCP As New GenerovanieDokladCP(AplikaciaWin, Me, ponuka)
                        If frmCP.ShowDialog <> DialogResult.OK Then Continue For
                        sklad = frmCP.VybranySklad
                    End Using
                End If

                ' An offer without a warehouse is not marked "V", so it stays selectable next
                ' time.
                If sklad Is Nothing Then
                    Info.Vystraha("Nie je možné vytvoriť objednávku z cenovej ponuky, pretože na položkách nie je určený sklad.")
                Else
                    TryCast(EditObject, tDokladODPFV).VytvorObjednavkuZPoloziek(ponuka, False, sklad, selectedPonukaOidPoloziek)
                    ponuka.Vybavena = "V"
                End If

            Next
            ' Runs once after the loop, even when no offer produced lines.
            TryCast(EditObject, tDokladODPFV).AktualizujDPHaSumar()
        End Sub

    End Class
End Namespace
