' Generates the internal-issue warehouse batch. It selects unposted tDokladVI documents and lets
' the GeneratorDavkyFS pipeline create the entries. Grouped modes take the document number
' CisdokVI, and notes name the source warehouse. Differences go through SpracujRozdielSklad, as
' for the receipt generators.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data.SbSkladForm
Imports ObneDor.Fw.Data
Imports System.Linq

Public Class GeneratorDavkyVI
    Inherits GeneratorDavkyFS

#Region "Vlastnosti a atributy"
    Public Overrides Property PriebehText As String = "Generovanie dávky výdaja interného"

    Public Overrides Property GenFaSkl As GeneratorDavkyFS.eFaSkl = GeneratorDavkyFS.eFaSkl.Skl

    Public Overrides Property Modul As eDennikModul = eDennikModul.VI
#End Region

#Region "Konštruktor"
    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)

        ' The per-document mode leaves CisloDokladu to the base. Every other mode uses CisdokVI.
        If gdo.SkladDoklad <> eGenerSkladDoklad.PoDokladoch Then CisloDokladu = gdo.CisdokVI
    End Sub

#End Region

#Region "Subs a funkcie"
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' Uses the warehouse flags on tDokladVI: ZauctSkl False and DL True. The type must not
        ' have NeuctovatSkl = True; a Nothing value does not exclude it.
        QVsetkyDoklady = New XPQuery(Of tDokladVI)(uow).
                Where(Function(doklad) _
                      (doklad.ZauctSkl = False And DirectCast(doklad, tDokladFS).DL = True) _
                      And (doklad.Typ.NeuctovatSkl Is Nothing Or doklad.Typ.NeuctovatSkl = False) _
                      )
        Return MyBase.VyberDokladovPreGenerovanie()
    End Function

    Protected Overrides Function DajPoznamku(zaznam As GeneratorDavky.KontaciaSum) As String

        Select Case gdo.SkladDoklad
            ' For example, Sklad 3 yields "Výdaj interný zo skladu 3". Modes not listed here, such
            ' as PoDokladoch, use the base note.
            Case eGenerSkladDoklad.PoSkladoch : Return String.Format("Výdaj interný zo skladu {0}", zaznam.Sklad)
            Case eGenerSkladDoklad.Hromadný : Return "Výdaj zo skladu interný"
        End Select

        Return MyBase.DajPoznamku(zaznam)
    End Function


    Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
        SpracujRozdielSklad(dendok)
    End Sub
#End Region

End Class
