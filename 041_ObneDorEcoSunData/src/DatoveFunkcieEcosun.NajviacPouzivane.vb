' Written from its caller (DatoveFunkcieEcosun.VytvorTypDokladu): NajviacPouzivaneDphPlenenie sets a
' document type's default VAT supply for one VAT kind. The document type is found by its Kod, its
' movement type by the part of that Kod before the dash (100-00 -> 100), the supply by its Kod; the
' default is the link of that movement type and supply (tDphPlneniePreTyp, made by PridajDphPlnenie).
' A default already set is kept unless lPrepisat is True.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    Private Shared Sub NajviacPouzivaneDphPlenenie(ByVal zoznamDphPlnenie As XPCollectionSun(Of tDphPlnenie), ByVal zoznamTypPohybu As XPCollectionSun(Of tTypPohybu), ByVal lAplikaciaData As AplikaciaData, ByVal lTypDph As eDphTyp1, ByVal lKodTypuDokladu As String, ByVal lKodDphPlnenia As String, ByVal lPrepisat As Boolean)
        Dim UnitOfWork1 As UnitOfWorkEcoSun = DirectCast(zoznamDphPlnenie.Session, UnitOfWorkEcoSun)
        Dim lKodPohybu As String = lKodTypuDokladu.Split("-"c)(0)
        Dim lDokladTyp As tDokladTyp = UnitOfWork1.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", lKodTypuDokladu))
        Dim lDphPlnenia As tDphPlnenie = DirectCast(zoznamDphPlnenie.NajdiObjekt(CriteriaOperator.Parse("Kod=?", lKodDphPlnenia)), tDphPlnenie)
        Dim lTypPohybu As tTypPohybu = DirectCast(zoznamTypPohybu.NajdiObjekt(CriteriaOperator.Parse("Kod=?", lKodPohybu)), tTypPohybu)
        If lDokladTyp Is Nothing OrElse lDphPlnenia Is Nothing OrElse lTypPohybu Is Nothing Then Exit Sub

        Dim lDphPlneniePreTyp As tDphPlneniePreTyp = UnitOfWork1.FindObject(Of tDphPlneniePreTyp)(CriteriaOperator.Parse("PohybTyp=? and PlnenieDph=?", lTypPohybu, lDphPlnenia))
        If lDphPlneniePreTyp Is Nothing Then Exit Sub

        Select Case lTypDph
            Case eDphTyp1.Nulová
                If lPrepisat OrElse lDokladTyp.DphPlnenieNulova Is Nothing Then lDokladTyp.DphPlnenieNulova = lDphPlneniePreTyp
            Case eDphTyp1.Základná_Znížená
                If lPrepisat OrElse lDokladTyp.DphPlnenieZakladZnizen Is Nothing Then lDokladTyp.DphPlnenieZakladZnizen = lDphPlneniePreTyp
            Case eDphTyp1.Základná_Znížená_2
                If lPrepisat OrElse lDokladTyp.DphPlnenieZakladZnizen2 Is Nothing Then lDokladTyp.DphPlnenieZakladZnizen2 = lDphPlneniePreTyp
        End Select
        UnitOfWork1.CommitChanges()
    End Sub
End Class
