' Generates the internal-receipt warehouse batch through the GeneratorDavkyFS pipeline. It takes
' unposted tDokladPI documents and numbers them with CisdokPI unless the mode is per-document. It
' builds notes by grouping mode and passes rounding differences to the shared warehouse handler.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data.SbBanka
Imports ObneDor.Fw.Data
Imports System.Linq

Public Class GeneratorDavkyPI
    Inherits GeneratorDavkyFS

#Region "Vlastnosti a atributy"
    Public Overrides Property PriebehText As String = "Generovanie dávky príjmu interného"

    Public Overrides Property GenFaSkl As GeneratorDavkyFS.eFaSkl = GeneratorDavkyFS.eFaSkl.Skl

    Public Overrides Property Modul As eDennikModul = eDennikModul.PI

#End Region

#Region "Konštruktor"

    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)

        ' Only the grouped modes override CisloDokladu. PoDokladoch keeps the value from the base
        ' constructor.
        If gdo.SkladDoklad <> eGenerSkladDoklad.PoDokladoch Then CisloDokladu = gdo.CisdokPI
    End Sub
#End Region

#Region "Subs a funkcie"
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' A document qualifies when it is not posted to the warehouse, DL is True, and its type is
        ' not flagged NeuctovatSkl = True. A Nothing flag still qualifies.
        QVsetkyDoklady = New XPQuery(Of tDokladPI)(uow).
                Where(Function(doklad) _
                      (doklad.ZauctSkl = False And DirectCast(doklad, tDokladFS).DL = True) _
                      And (doklad.Typ.NeuctovatSkl Is Nothing Or doklad.Typ.NeuctovatSkl = False) _
                      )

        Return MyBase.VyberDokladovPreGenerovanie()
    End Function

    Protected Overrides Function DajPoznamku(zaznam As GeneratorDavky.KontaciaSum) As String

        Select Case gdo.SkladDoklad
            ' For example, a record with Sklad 3 gets "Príjem interný na sklad 3". Hromadný
            ' returns one fixed text for the whole batch.
            Case eGenerSkladDoklad.PoSkladoch : Return String.Format("Príjem interný na sklad {0}", zaznam.Sklad)
            Case eGenerSkladDoklad.Hromadný : Return "Príjem na sklad interný"
        End Select

        Return MyBase.DajPoznamku(zaznam)
    End Function

    Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
        SpracujRozdielSklad(dendok)
    End Sub
#End Region
End Class
