' Written from its caller (tKarta.OnSaved, tKarta.10.vb) and from Roofing's order tracking
' (002 FormSledovanieObjednavok, 014 parOasisZakaznickaUprava): for Roofing, the setting
' IcoPelvinoCZ holds the received-order (tDokladODPFV) document-type codes, ';'-separated.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tKarta

    ''' <summary>
    ''' Roofing only: after the card is saved, the tracked received orders with an item on this
    ''' card get their status worked out again from their items (as zmenStavObjPelmevex does).
    ''' Cancelled orders keep their status. An empty setting tracks every received order, as the
    ''' order-tracking screen does.
    ''' </summary>
    Private Sub ZmenStavObjRoofing()
        If Not oAplikaciaData.SpolocneAppData.Roofing Then Return

        Dim kriterium As CriteriaOperator = CriteriaOperator.Parse("StavOBJ <> ? And Polozky[SkladKarta.Oid = ?]", tDokladOPF.eStavObjednavky.Storno, Me.Oid)
        Dim patternKody As String = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IcoPelvinoCZ
        If patternKody.IsNotEmpty Then
            ' Same reading of the codes as FormSledovanieObjednavok.DajCriteriaTypovDokladov.
            If patternKody.Contains(";") AndAlso Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", patternKody)) Is Nothing Then
                Dim arrKody() As String = (From kod As String In patternKody.Split(";"c)
                                           Select trimKod = kod.Trim()
                                           Where trimKod.Length > 0).Distinct().ToArray()
                kriterium = CriteriaOperator.And(kriterium, New InOperator("Typ.Kod", arrKody))
            Else
                kriterium = CriteriaOperator.And(kriterium, CriteriaOperator.Parse("Typ.Kod = ?", patternKody))
            End If
        End If

        ' The card is already saved; the orders are changed and committed in a unit of work of their own.
        Using pUow As New UnitOfWorkEcoSun(oAplikaciaData)
            For Each objednavka As tDokladODPFV In New XPCollection(Of tDokladODPFV)(pUow, kriterium).ToList()
                objednavka.zmenStavObjPelmevex(True)
            Next
        End Using
    End Sub

End Class
