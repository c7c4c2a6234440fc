' Compares each stock card's opening state in the current year with its closing state in the
' previous year, and lists the cards that differ. Cards are read from the current unit of work and
' from a second one opened on the previous year's data. Both sets are turned into
' tKartyRozdielneStavy objects bound to the current session. An inner join on the card Oid finds
' cards whose quantity or average price changed between the years, and two outer joins add cards
' found in only one year. The combined rows go into a display collection shown in a
' GridKartyRozdielPocStav dialog, or a message appears when nothing differs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.Charts.Native
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet.DocumentFormats.OpenXml
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Export
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Spreadsheet.Export
Imports ObneDor.Fw.Base.ExtensionsString
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base.ExtensionsGuid

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Returns early, showing only a warning, when the preceding fiscal year cannot be found.
    ''' </summary>
    Public Sub KartySRozdielPocStavPrepocet()

        ' Opening figures come from Stav00 and CenaPriem00. When VybranySkladOid is not empty the
        ' query is limited to that warehouse; otherwise every warehouse is included.
        Dim kartyPreSklad = New XPQuery(Of tKarta)(uow).Where(
            Function(k) (k.Katalog.Charakter = eCharakterKarty.Skladová Or k.Katalog.Charakter = eCharakterKarty.Skladová Or k.Katalog.Charakter = eCharakterKarty.Skladová) And
                        If(VybranySkladOid.IsNotEmpty, k.Sklad.Oid = VybranySkladOid, True)) _
                .Select(Function(k) New With {.OidKarty = k.Oid, .Sklad = k.Sklad.Cislo, .Cislo = k.Katalog.Cislo, .Nazov = k.Katalog.Nazov, .pociatocnyStav = k.Stav00, .priemernaCena = k.Katalog.CenaPriem00}).ToList

        ' Wrapping the anonymous rows in tKartyRozdielneStavy gives both years the same shape, so
        ' the joins below can compare them field by field.
        Dim kartyPreSkladNewStav As New List(Of tKartyRozdielneStavy)

        For Each p In kartyPreSklad
            kartyPreSkladNewStav.Add(New tKartyRozdielneStavy(uow) With {.OidKarty = p.OidKarty, .Sklad = p.Sklad, .Cislo = p.Cislo, .Nazov = p.Nazov, .PociatocnyStav = p.pociatocnyStav, .PociatocnaPriemCena = p.priemernaCena})
        Next

        ' A separate unit of work over the previous year's data; cards from the two sessions are
        ' matched only by their Oid values.
        Dim uow00 As UnitOfWorkEcoSun

        ' For a calendar year the previous year is simply RokAkoInt minus one; otherwise the
        ' preceding fiscal year must be looked up in ROTDict.
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            uow00 = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, oAplikaciaData.RokAkoInt - 1, eAplikaciaTyp.sklady, "1")
        Else
            Dim predRokROT = oAplikaciaData.ROTDict.PredoslyRok(oAplikaciaData.ROT.AppRok)

            ' Without a preceding fiscal year there is nothing to compare against, so the user is
            ' warned and no dialog opens.
            If predRokROT Is Nothing Then
                Info.Vystraha("Predchádzajúci účtovný rok nie je definovaný.")
                Return
            Else
                uow00 = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, predRokROT.Rok, eAplikaciaTyp.sklady, "1")
            End If
        End If

        ' Same filter as the current-year query, but it reads the closing figures Stav12 and
        ' CenaPriem12 from the previous year's data.
        Dim kartyPredRok = New XPQuery(Of tKarta)(uow00).Where(
            Function(k) (k.Katalog.Charakter = eCharakterKarty.Skladová Or k.Katalog.Charakter = eCharakterKarty.Skladová Or k.Katalog.Charakter = eCharakterKarty.Skladová) And
                        If(VybranySkladOid.IsNotEmpty, k.Sklad.Oid = VybranySkladOid, True)) _
            .Select(Function(k) New With {.OidKarty = k.Oid, .Sklad = k.Sklad.Cislo, .Cislo = k.Katalog.Cislo, .Nazov = k.Katalog.Nazov, .KoncorocnyStav = k.Stav12, .priemernaCena = k.Katalog.CenaPriem12}).ToList

        Dim kartyPreSkladNewStav1 As New List(Of tKartyRozdielneStavy)

        For Each p In kartyPredRok
            ' Like the current-year rows, these objects are created in uow rather than uow00, so
            ' every result row belongs to the same session as the display collection.
            kartyPreSkladNewStav1.Add(New tKartyRozdielneStavy(uow) With {.OidKarty = p.OidKarty, .Sklad = p.Sklad, .Cislo = p.Cislo, .Nazov = p.Nazov, .KoncorocnyStav = p.KoncorocnyStav, .KoncorocnaPriemCena = p.priemernaCena})
        Next

        ' A card present in both years is kept when either its quantity or its average price
        ' differs. For example, an opening stock of 10 against a previous closing of 8 at an equal
        ' price is listed, while 10 against 10 at equal prices is dropped. The two queries after
        ' this add cards found in only one year, but only when both their quantity and price are
        ' non-zero, so a one-year card with stock but a zero price is not shown.
        Dim rozdeloneKarty As List(Of tKartyRozdielneStavy) = (From k1 In kartyPreSkladNewStav
                                                               Join k2 In kartyPreSkladNewStav1
                                                               On k1.OidKarty Equals k2.OidKarty
                                Where k1.PociatocnyStav <> k2.KoncorocnyStav Or k1.PociatocnaPriemCena <> k2.KoncorocnaPriemCena
                                Select New tKartyRozdielneStavy(uow) With {.OidKarty = k1.OidKarty, .Sklad = k1.Sklad, .Cislo = k1.Cislo, .Nazov = k1.Nazov,
                                .PociatocnyStav = k1.PociatocnyStav, .KoncorocnyStav = k2.KoncorocnyStav,
                                .PociatocnaPriemCena = k1.PociatocnaPriemCena, .KoncorocnaPriemCena = k2.KoncorocnaPriemCena}).ToList

        'left join
        Dim lj1 As List(Of tKartyRozdielneStavy) = (From k1 In kartyPreSkladNewStav
                             Group Join k2 In kartyPreSkladNewStav1
                             On k1.OidKarty Equals k2.OidKarty
            Into Group
                        From k2Group In Group.DefaultIfEmpty
                        Where k2Group Is Nothing AndAlso k1.PociatocnyStav <> 0 AndAlso k1.PociatocnaPriemCena <> 0
                        Select New tKartyRozdielneStavy(uow) With {.OidKarty = k1.OidKarty, .Sklad = k1.Sklad, .Cislo = k1.Cislo, .Nazov = k1.Nazov,
               .PociatocnyStav = k1.PociatocnyStav, .KoncorocnyStav = 0,
               .PociatocnaPriemCena = k1.PociatocnaPriemCena, .KoncorocnaPriemCena = 0}).ToList

        'right join
        Dim lj2 As List(Of tKartyRozdielneStavy) = (From k2 In kartyPreSkladNewStav1
                      Group Join k1 In kartyPreSkladNewStav
                        On k2.OidKarty Equals k1.OidKarty
                        Into Group
                      From k2Group In Group.DefaultIfEmpty
                      Where k2Group Is Nothing AndAlso k2.KoncorocnyStav <> 0 AndAlso k2.KoncorocnaPriemCena <> 0
                      Select New tKartyRozdielneStavy(uow) With {.OidKarty = k2.OidKarty, .Sklad = k2.Sklad, .Cislo = k2.Cislo, .Nazov = k2.Nazov,
                                   .PociatocnyStav = 0, .KoncorocnyStav = k2.KoncorocnyStav,
                                   .PociatocnaPriemCena = 0, .KoncorocnaPriemCena = k2.KoncorocnaPriemCena}).ToList

        ' The three lists do not overlap: the inner join takes only matched cards and the two
        ' outer joins take only unmatched ones.
        Dim dsRozdeloneKarty As New XPCollectionSunDisplay(uow, GetType(tKartyRozdielneStavy), False)

        If rozdeloneKarty.Count > 0 Then dsRozdeloneKarty.AddRange(rozdeloneKarty)
        If lj1.Count > 0 Then dsRozdeloneKarty.AddRange(lj1)
        If lj2.Count > 0 Then dsRozdeloneKarty.AddRange(lj2)

        If dsRozdeloneKarty.Count > 0 Then
            ' The dialog receives the collection directly; when the collection is empty, the
            ' informational message below is shown instead.
            Dim gridKartyPocStavy As New GridKartyRozdielPocStav(oAplikaciaWin, dsRozdeloneKarty)
            gridKartyPocStavy.ShowDialog()
        Else
            Info.Oznam("Na skladoch nie sú žiadne karty s rozdielnym poč. stavom voči koncoročnému stavu.")
        End If

    End Sub

End Class

End Namespace
