Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditPol

        ''' <summary>
        ''' s15g002n, written from its caller (VratenieObalov: a packaging line with a negative quantity on a credit-note
        ''' DL; after the call the quantity keeps only what was not assigned, and the original-invoice field is cleared):
        ''' the packaging the document's organisation received on delivery notes dated pOd..pDo (newest first) is matched
        ''' to the returned quantity; for each such line a return line of the same card is added to the document with the
        ''' quantity taken from it (negative), its price and the number of its document (CisloPovodnejFA). Returns the
        ''' number of lines added.
        ''' </summary>
        Private Function VratPolozkyObalovParameterDobaSledovania(pObal As tPol, pOd As Date, pDo As Date) As Integer
            Dim zostava As Decimal = -pObal.Vydaj
            If zostava <= 0 OrElse pObal.SkladKarta Is Nothing Then Return 0
            Dim kartaOid As Guid = pObal.SkladKarta.Oid
            Dim orgOid As Guid = DirectCast(ParentDoklad, tDokladFenrevelShop).Organizacia.Oid
            Dim doDatum As Date = pDo.Date.AddDays(1)
            Dim vydane = New XPQuery(Of tPolFS)(EditUnitOfWork).Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.DokladFS.Organizacia.Oid = orgOid AndAlso
                p.DokladFS.DL AndAlso Not p.DokladFS.Dobropis AndAlso p.Vydaj > 0 AndAlso p.DokladFS.Datum >= pOd.Date AndAlso p.DokladFS.Datum < doDatum).ToList().
                OrderByDescending(Function(p) p.DokladFS.Datum).ToList()
            Dim pocet As Integer = 0
            For Each zdroj As tPolFS In vydane
                If zostava <= 0 Then Exit For
                Dim mnozstvo As Decimal = Math.Min(zostava, zdroj.Vydaj)
                Dim vratenie As tPol = CType(Activator.CreateInstance(Me.EditObject.GetType, EditUnitOfWork), tPol)
                vratenie.SetDokladFenrevel(ParentDoklad)
                vratenie.SkladKarta = zdroj.SkladKarta
                vratenie.MJ = zdroj.MJ
                vratenie.Vydaj = -mnozstvo
                vratenie.CenaBezDph = zdroj.CenaBezDph
                vratenie.CisloPovodnejFA = zdroj.DokladFS.Cislo.ToString
                ParentDoklad.PolozkyBase.Add(vratenie)
                vratenie.Prepocet()
                zostava -= mnozstvo
                pocet += 1
            Next
            Return pocet
        End Function

    End Class
End Namespace
