' Seeds one tDphPlneniePreTyp record that pairs a tTypPohybu and a tDphPlnenie, each found by Kod
' in the given collections, under a fixed Oid. The lookup tries the Oid first, then the pair, and
' creates a record only if both fail, committing through the collection's unit of work.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class DatoveFunkcieEcosun

    Private Shared Sub PridajDphPlnenie(ByVal zoznamDphPlnenie As XPCollectionSun(Of tDphPlnenie), ByVal zoznamTypPohybu As XPCollectionSun(Of tTypPohybu), ByVal lAplikaciaData As AplikaciaData, ByVal lKodPohybu As String, ByVal lKodDphPlnenia As String, ByVal lOid As String)
        Dim UnitOfWork1 As UnitOfWorkEcoSun = DirectCast(zoznamDphPlnenie.Session, UnitOfWorkEcoSun)
        Dim lDphPlnenia As tDphPlnenie = DirectCast(zoznamDphPlnenie.NajdiObjekt(CriteriaOperator.Parse("Kod=?", lKodDphPlnenia)), tDphPlnenie)
        Dim lTypPohybu As tTypPohybu = DirectCast(zoznamTypPohybu.NajdiObjekt(CriteriaOperator.Parse("Kod=?", lKodPohybu)), tTypPohybu)
        ' If either code is not found, nothing is written.
        If lTypPohybu IsNot Nothing And lDphPlnenia IsNot Nothing Then
            ' Guid.Parse throws FormatException if lOid is not a valid GUID.
            Dim lDphPlneniePreTyp As tDphPlneniePreTyp = UnitOfWork1.GetObjectByKey(Of tDphPlneniePreTyp)(Guid.Parse(lOid))
            If lDphPlneniePreTyp Is Nothing Then
                ' A record already holding this pair under another Oid is left unchanged, so no
                ' duplicate pair is created.
                lDphPlneniePreTyp = UnitOfWork1.FindObject(Of tDphPlneniePreTyp)(CriteriaOperator.Parse("PohybTyp=? and PlnenieDph=?", lTypPohybu, lDphPlnenia))
                If lDphPlneniePreTyp Is Nothing Then
                    lDphPlneniePreTyp = New tDphPlneniePreTyp(UnitOfWork1)
                    lDphPlneniePreTyp.PohybTyp = lTypPohybu
                    lDphPlneniePreTyp.PlnenieDph = lDphPlnenia
                    lDphPlneniePreTyp.Oid = Guid.Parse(lOid)
                    lDphPlneniePreTyp.Nemenit = True
                    UnitOfWork1.CommitChanges()
                End If
            Else
                ' A record found by Oid is repointed to the looked-up pair and marked Nemenit.
                lDphPlneniePreTyp.PohybTyp = lTypPohybu
                lDphPlneniePreTyp.PlnenieDph = lDphPlnenia
                lDphPlneniePreTyp.Nemenit = True
                UnitOfWork1.CommitChanges()
            End If
        End If
    End Sub
End Class
