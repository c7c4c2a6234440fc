Imports DevExpress.Xpo

' Written from its caller: 014 FormGenerovaniePlanuVydajaMaterialu (plan of material issues to the production
' departments) takes, per material and department, what was already issued since the last upload of the line
' stocks. The only link from a stock document to a department is the document's Oddelenie; the departments of
' the production plan (tStupenPravo) are matched to it by name, as the upload of the line stocks matches them.
Partial Public Class tKarta

    ''' <summary>
    ''' Quantity of this card issued (Vydaj of the document items) on documents dated from odDatumu on whose
    ''' department has the name of the given one (no department: documents without a department).
    ''' </summary>
    Public Function PohybZaXDniZaOddelenie(odDatumu As Date, oddelenie As tStupenPravo) As Decimal
        Dim kartaOid As Guid = Oid
        Dim nazovOddelenia As String = oddelenie?.Nazov
        Dim polozky As List(Of tPolFS) = New XPQuery(Of tPolFS)(Uow).Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso
                                                                             p.DokladFS.Datum >= odDatumu).ToList()
        Return polozky.Where(Function(p) String.Equals(p.DokladFS.Oddelenie?.Nazov, nazovOddelenia)).Sum(Function(p) p.Vydaj)
    End Function

End Class
