' Mirrors the received-invoice generator for issued advance invoices. It uses the PDFV module and
' tDokladPDFV documents. Differences go to the credit side on the issued-invoice account.
Imports DevExpress.Xpo

Public Class GeneratorDavkyPDFV
    Inherits GeneratorDavkyFS

    Public Overrides Property PriebehText As String = "Generovanie dávky preddavkových faktúr vystavených"

    Public Overrides Property GenFaSkl As eFaSkl = eFaSkl.FA

    Public Overrides Property Modul As eDennikModul = eDennikModul.PDFV

    Sub New(ByVal gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)

        ' The same selection as for received invoices: unposted FA documents, filtered by the
        ' type's NeuctovatFA flag.
        QVsetkyDoklady = From doklad In New XPQuery(Of tDokladPDFV)(uow)
            Where
                doklad.ZauctFa = False And
                doklad.FA = True And
                If(doklad.Typ.NeuctovatFA = True Or doklad.Typ.NeuctovatFA = Nothing, False, True)

        Return MyBase.VyberDokladovPreGenerovanie()
    End Function

    Protected Overrides Sub KorekciaRozdielu(ByVal dendok As tDennikDoklad)
        ' DL side and RozdUcetVyst here, where the received variant uses MD and RozdUcetPrij.
        SpracujRozdiel(dendok, eMdDl.DL, gdo.RozdUcetVyst)
    End Sub
End Class
