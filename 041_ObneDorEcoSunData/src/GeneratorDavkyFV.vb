' Picks issued-invoice documents that still wait for invoice posting and runs them through the
' GeneratorDavkyFS batch pipeline. Only the document filter and the place where rounding
' differences are booked are changed.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data.SbSkladForm
Imports ObneDor.Fw.Data
Imports System.Linq

Public Class GeneratorDavkyFV
    Inherits GeneratorDavkyFS

#Region "Vlastnosti a atributy"

    Public Overrides Property PriebehText As String = "Generovanie dávky faktúr vystavených"

    Public Overrides Property GenFaSkl As eFaSkl = eFaSkl.FA

    Public Overrides Property Modul As eDennikModul = eDennikModul.FV
#End Region

#Region "Konštruktor"
    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub

#End Region

#Region "Subs a funkcie"
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' Uses the same conditions as for received invoices, applied to tDokladVE: ZauctFa False,
        ' FA set, and the type not marked NeuctovatFA = True.
        QVsetkyDoklady = New XPQuery(Of tDokladVE)(uow).
                Where(Function(doklad) _
                      (doklad.ZauctFa = False And DirectCast(doklad, tDokladFS).FA = True) _
                      And (doklad.Typ.NeuctovatFA Is Nothing Or doklad.Typ.NeuctovatFA = False) _
                      )
        Return MyBase.VyberDokladovPreGenerovanie()
    End Function


    Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
        ' For issued invoices, the difference goes on the credit (DL) side against RozdUcetVyst.
        SpracujRozdiel(dendok, eMdDl.DL, gdo.RozdUcetVyst)
    End Sub
#End Region

End Class
