' s16 g003j: the two row filters PripravPotvrdenieNaNemocDavku passes to Vyp.FindAll (AddressOf JvsPredVypl/JvsPoVypl)
' and no part holds. Vyp's rows (Rok, Mesiac, VymeriavaciZakladNPZamestnanec, PriemerNaNahradu) split at the period
' being paid (the accounting month): the assessment bases before it fill the form's first row, those from it on the
' second; with no base before and rows after (a new employment) the form gets the expected income. The rows are of an
' anonymous type: taken as Object, their members read late-bound.
Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam

        Private Function JvsPredVypl(ByVal riadok As Object) As Boolean
            Return CInt(riadok.Rok) * 12 + CInt(riadok.Mesiac) < CInt(uow.AplikaciaData.ROT.AppRok.Rok) * 12 + CInt(uow.AplikaciaData.ROT.Obdobie)
        End Function

        Private Function JvsPoVypl(ByVal riadok As Object) As Boolean
            Return Not JvsPredVypl(riadok)
        End Function

    End Class
End Namespace
