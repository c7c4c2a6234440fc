' Picks received-invoice documents that still wait for invoice posting and passes them to the
' shared GeneratorDavkyFS batch pipeline. It changes only three things: the document filter, the
' side and account for rounding differences, and how contra lines are summed.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data.SbBanka
Imports ObneDor.Fw.Data
Imports System.Linq


Public Class GeneratorDavkyFD
    Inherits GeneratorDavkyFS

#Region "Vlastnosti a atributy"
    Public Overrides Property PriebehText As String = "Generovanie dávky faktúr prijatých"

    Public Overrides Property GenFaSkl As GeneratorDavkyFS.eFaSkl = GeneratorDavkyFS.eFaSkl.FA

    Public Overrides Property Modul As eDennikModul = eDennikModul.FD
#End Region

#Region "Konštruktor"
    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub
#End Region

#Region "Subs a funkcie"

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' Keeps documents with ZauctFa False and FA set, whose type has NeuctovatFA unset or
        ' False. A type with NeuctovatFA Nothing still qualifies; only True excludes it. The base
        ' call then works from this query.
        QVsetkyDoklady = New XPQuery(Of tDokladPE)(uow).
            Where(Function(doklad) _
                  (doklad.ZauctFa = False And DirectCast(doklad, tDokladFS).FA = True) _
                  And (doklad.Typ.NeuctovatFA Is Nothing Or doklad.Typ.NeuctovatFA = False) _
                  )
        Return MyBase.VyberDokladovPreGenerovanie()
    End Function

    Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
        ' For received invoices, the difference is booked on the debit (MD) side against
        ' RozdUcetPrij.
        SpracujRozdiel(dendok, eMdDl.MD, gdo.RozdUcetPrij)
    End Sub

    Protected Overrides Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of GeneratorDavky.KontaciaSum)
        ' Ak sa položky faktúr nemajú zlučovať
        If oAplikaciaData.Nastavenia.GlobalOasis.GenDavNezlucovatPolozkyFA Then
            Return GeneratorDavky.DajKontacieCore(kontacie)
        End If

        Return MyBase.DajKontacieSumovane(kontacie)
    End Function


#End Region

End Class
