' Shows the variant cards of a catalog card, using the parent object as a tKatalog. Before an
' append or clone, it blocks editing under a variant card. When Norlazo is set, it also lets the
' user pick performance norms for the parent product. PredEditForm stores the picked norms in a
' field, and PredEditFormCreate reads that field back. It turns the norms into a name, an average
' pieces-per-hour and a weighted rate, and hands them to the edit form.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridKatalogVariant
    Inherits uPanelGrid


    ''' <summary>
    ''' Stays Nothing when the product has no norms or the dialog is cancelled. Becomes an empty
    ''' list when OK is pressed with nothing picked.
    ''' </summary>
    Private VykonoveNormy As List(Of tVykonovaNorma)


    Private Function VyberVN() As Boolean
        VykonoveNormy = Nothing
        Dim qVN As New XPQuery(Of tVykonovaNorma)(Uow)

        ' When no norm exists for the product, the edit goes ahead without a dialog and without a
        ' summary.
        If qVN.Where(Function(norma) norma.Vyrobok.Oid = CType(ParentObject, tKatalog).Oid).Count = 0 Then Return True

        Dim BolInit As Boolean

        Dim FP As New GridFormParametre With {.RezimFormu = eFormRezim.Multiselect, .PanelRezim = ePanelRezim.Vyber,
                                              .PomocnyObjekt = ParentObject}
        Dim GVVN As New GridVyberVykonoveNormy(oAplikaciaWin, FP)
        ' On cancel the function result keeps its default False, so the caller stops the edit.
        If GVVN.ShowDialog() = Windows.Forms.DialogResult.OK Then
            VyberVN = True

            VykonoveNormy = New List(Of tVykonovaNorma)
            ' Uses the multiselect list if it has entries, otherwise falls back to the single
            ' selected row.
            If GVVN.PanelGridVN.VybranyObjectMulti IsNot Nothing AndAlso
               GVVN.PanelGridVN.VybranyObjectMulti.Count > 0 Then

                For Each locNorma As tVykonovaNorma In GVVN.PanelGridVN.VybranyObjectMulti
                    VykonoveNormy.Add(locNorma)
                Next
            Else
                Dim locNorma As tVykonovaNorma = CType(GVVN.PanelGridVN.VybranyObject, tVykonovaNorma)
                If locNorma IsNot Nothing Then VykonoveNormy.Add(locNorma)
            End If

        End If

    End Function

    Private Sub uPanelGridKatalogVariant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
    End Sub

    Private Sub uPanelGridKatalogVariant_PredEditForm(ByVal EditMod As EditMod, ByRef nespusti As Boolean) _
        Handles Me.PredEditForm
        If CType(ParentObject, tKatalog).VariantTyp = tKatalog.eVariantTyp.Variant Then
            Info.Zakaz("K variantným kartám nie je možné dopisovať varianty")
            nespusti = True
        End If
        ' The variant-card check above does not exit, so the norm dialog can still open for an
        ' append.
        If EditMod = EditMod.Append Or EditMod = EditMod.Clone Then
            If oAplikaciaData.SpolocneAppData.Norlazo AndAlso Not VyberVN() Then
                nespusti = True
                Exit Sub
            End If
        End If
    End Sub


    Private Sub uPanelGridKatalogVariant_PredEditFormCreate(ByVal EDP As EditDetailParametre) _
        Handles Me.PredEditFormCreate


        If VykonoveNormy IsNot Nothing AndAlso VykonoveNormy.Count > 0 Then
            Dim PKVS As New PomKatalogVariantSumar
            Dim locNazovVariant As String = String.Empty
            Dim SumaCena As Decimal
            Dim SumaKumulativnaKusyZaHod As Decimal

            For Each lNorma In VykonoveNormy
                If lNorma.Operacia Is Nothing Then Continue For
                locNazovVariant &= lNorma.Operacia.Nazov.Trim & "; "
                If lNorma.Operacia.Trieda IsNot Nothing Then
                    SumaCena += lNorma.KusyZaHod * lNorma.Operacia.Trieda.Sadzba
                    SumaKumulativnaKusyZaHod += lNorma.KusyZaHod
                End If
            Next

            ' Removes the trailing "; " left by the loop.
            PKVS.VariantNazov = locNazovVariant.Trim({";"c, " "c})
            ' The average counts every norm, but the sums skip norms without an operation or
            ' class. For 10 pcs/h at rate 5 and 30 pcs/h at rate 7: the price is (50+210)/40 = 6.5
            ' and the average is 20.
            PKVS.VariantKusyZaHod = VykonoveNormy.Average(Function(x) x.KusyZaHod)
            PKVS.VariantCena = If(SumaKumulativnaKusyZaHod <> 0, SumaCena / SumaKumulativnaKusyZaHod, 0)

            EDP.PomocnyObjekt = PKVS
        End If

        ' With LorreRex the summary is replaced by True, and EditForm is left unchanged.
        If oAplikaciaData.SpolocneAppData.LorreRex Then
            EDP.PomocnyObjekt = True
        Else
            EditForm = GetType(EditKatalogVariant)
        End If
    End Sub

    Public Class PomKatalogVariantSumar
        Public VariantNazov As String
        Public VariantKusyZaHod As Decimal
        Public VariantCena As Decimal
    End Class
End Class
End Namespace
