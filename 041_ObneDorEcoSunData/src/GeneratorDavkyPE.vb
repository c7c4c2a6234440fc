' Builds the external-receipt warehouse batch on top of GeneratorDavkyFS. The SkladDoklad setting
' of GenerovanieDavkyOasis decides the document number and the note text. Rounding differences go
' to the shared warehouse handler.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data.SbBanka
Imports ObneDor.Fw.Data
Imports System.Linq

Public Class GeneratorDavkyPE
    Inherits GeneratorDavkyFS

#Region "Vlastnosti a atributy"
    Public Overrides Property PriebehText As String = "Generovanie dávky príjmu externého"

    Public Overrides Property GenFaSkl As GeneratorDavkyFS.eFaSkl = GeneratorDavkyFS.eFaSkl.Skl

    Public Overrides Property Modul As eDennikModul = eDennikModul.PE
#End Region

#Region "Konštruktor"
    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)

        ' In the grouped modes, the fixed number CisdokPE is used. In per-document mode, the
        ' number set by the base is kept.
        If gdo.SkladDoklad <> eGenerSkladDoklad.PoDokladoch Then CisloDokladu = gdo.CisdokPE
    End Sub
#End Region

#Region "Subs a funkcie"
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' Filters on the warehouse flags, not the invoice flags: ZauctSkl False, DL set, and
        ' NeuctovatSkl Nothing or False.
        QVsetkyDoklady = New XPQuery(Of tDokladPE)(uow).
                Where(Function(doklad) _
                      (doklad.ZauctSkl = False And DirectCast(doklad, tDokladFS).DL = True) _
                      And (doklad.Typ.NeuctovatSkl Is Nothing Or doklad.Typ.NeuctovatSkl = False) _
                      )

        Return MyBase.VyberDokladovPreGenerovanie()
    End Function

    Protected Overrides Function DajPoznamku(zaznam As GeneratorDavky.KontaciaSum) As String

        Select Case gdo.SkladDoklad
            ' For example, a record whose Sklad is 3 gives "Príjem externý na sklad 3". Any other
            ' mode falls through to the base note.
            Case eGenerSkladDoklad.PoSkladoch : Return String.Format("Príjem externý na sklad {0}", zaznam.Sklad)
            Case eGenerSkladDoklad.Hromadný : Return "Príjem na sklad externý"
        End Select

        Return MyBase.DajPoznamku(zaznam)
    End Function

    Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
        SpracujRozdielSklad(dendok)
    End Sub
#End Region
End Class
