' Builds printable label records (tEtiketa) from a row of whichever grid panel is searched: a
' stock card, catalog entry, document, document item, unit of measure, price-list item or whole
' price list. The constructor only stores the unit of work, collection, label parameters and
' unit-of-measure switches. NastavRiadok picks a branch by the runtime type of uPanel, casts the
' row, then for each source item creates a label with UrobNovyStitok, fills it with a
' VypocitajHodnota method, sets NajCena30Dni and adds it through a PridajDoKolekcie variant. For
' receipt documents, PridaťRiadokKvoliZmeneCeny first drops items by comparing the document date
' with the price validity date. Option Compare Text makes string comparisons, including InStr,
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data.Formulare
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.FormulareTlac
Imports DevExpress.XtraGrid.Views.Tile
Imports ObneDor.EcoSun.Win.Connection
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ImageViewer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Map
Imports System.Data.SqlClient
Imports Elcomm
Imports ObneDor.EcoSun.Win.NmvsConnection
Imports System.IO.Compression
Imports ObneDor.EcoSun.Win.Eet
Imports DevExpress.XtraDialogs.Properties
Imports DevExpress.XtraSpreadsheet.Tabs
Imports DevExpress.XtraCharts
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Win.TaxisConnection
Imports ObneDor.EcoSun.Win.YISConnection
Imports TaxisDrvAPI


Namespace EcoSun.Win.Fenrevel
Partial Public Class GridEtikety
    Inherits bXtraForm
    Partial Public Class PrehladavanieStitkoveZoznamy
        Inherits PrehladavaniePanelGridu

        Dim ZoznamEtikiet As New Dictionary(Of Guid, tEtiketa)
        Dim ZoznamEtikietPodlaCeny As New Dictionary(Of Tuple(Of Guid, Decimal, Decimal, Decimal), Guid)

        Dim kolkoKusov As Integer = 1

        ''' <summary>
        ''' Only keeps the arguments; nothing is loaded here, so the unit of work and collection
        ''' must still be usable when NastavRiadok later fills labels.
        ''' </summary>
        Sub New(luPanel As uPanelGrid, lUnitOfWorkStitok As UnitOfWorkEcoSun, lXpcollectionStitky As XPCollectionSun, ltParaCenPon As tParEtikety, pPouzitVydajovuMJ As Boolean, pPouzitEtiketyZVedlajsichMJ As Boolean)
            UnitOfWorkStitok = lUnitOfWorkStitok
            XpcollectionStitky = lXpcollectionStitky
            ParEtiketa = ltParaCenPon
            uPanel = luPanel
            PouzitVydajovuMJ = pPouzitVydajovuMJ
            PouzitEtiketyZVedlajsichMJ = pPouzitEtiketyZVedlajsichMJ
        End Sub

        ''' <summary>
        ''' Decides whether a receipt item gets a label under the changed/unchanged price filter.
        ''' When both flags have the same value, no filter applies and the item passes. Otherwise
        ''' the document date is compared with the validity date of the selected price level.
        ''' </summary>
        Public Function PridaťRiadokKvoliZmeneCeny(in_Polozka As tPolFS) As Boolean

            Dim DrPridaj As Boolean = False

            ' Both off or both on means no filtering, so every item passes.
            If ParEtiketa.TlacZmeneneCeny = False And ParEtiketa.TlacNezmeneneCeny = False Then
                Return True
            End If
            If ParEtiketa.TlacZmeneneCeny = True And ParEtiketa.TlacNezmeneneCeny = True Then
                Return True
            End If

            Dim PlatnostCeny As Date = Date.MinValue

            ' The member name is built from the integer value of KtoraCena. Level 3 reads
            ' "PlatnostCeny3Neviazana" from the stock card for an unbound warehouse and
            ' "PlatnostCeny3" from the catalog otherwise. .Date drops the time so the comparison
            ' is by whole day.
            If in_Polozka.SkladKarta.Sklad.Neviazany = True Then
                PlatnostCeny = CType(in_Polozka.SkladKarta.GetMemberValue($"PlatnostCeny{CType(ParEtiketa.KtoraCena, Integer)}Neviazana"), Date).Date
            Else
                PlatnostCeny = CType(in_Polozka.SkladKarta.Katalog.GetMemberValue($"PlatnostCeny{CType(ParEtiketa.KtoraCena, Integer)}"), Date).Date
            End If

            ' Changed-only mode keeps items whose document is dated on or before the validity
            ' date. A document on day 10 with validity day 12 passes; one on day 13 does not.
            If ParEtiketa.TlacZmeneneCeny = True And ParEtiketa.TlacNezmeneneCeny = False Then
                ' Invoices are dated by DokladPE.DatumP. All other documents use DokladFS.Datum,
                ' read as tDokladFenrevelShop.
                If CType(in_Polozka.DokladFS, tDoklad).JeFA = True Then
                    If CType(in_Polozka.DokladPE, tDokladPEVE).DatumP.Date <= PlatnostCeny Then
                        DrPridaj = True
                    End If
                Else
                    If CType(in_Polozka.DokladFS, tDokladFenrevelShop).Datum.Date <= PlatnostCeny Then
                        DrPridaj = True
                    End If
                End If
            End If

            ' Unchanged-only mode uses a strict greater-than. A document dated on the validity day
            ' itself therefore counts as changed, and the two modes never both accept one item.
            If ParEtiketa.TlacZmeneneCeny = False And ParEtiketa.TlacNezmeneneCeny = True Then
                If CType(in_Polozka.DokladFS, tDoklad).JeFA = True Then
                    If CType(in_Polozka.DokladPE, tDokladPEVE).DatumP.Date > PlatnostCeny Then
                        DrPridaj = True
                    End If
                Else
                    If CType(in_Polozka.DokladFS, tDokladFenrevelShop).Datum.Date > PlatnostCeny Then
                        DrPridaj = True
                    End If
                End If
            End If

            Return DrPridaj

        End Function

        ''' <summary>
        ''' The If/ElseIf chain uses TypeOf, which also matches derived panel types, so only the
        ''' first matching branch runs. A panel type not listed here adds no label. lRow is cast
        ''' implicitly to the type each branch expects.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)

            Dim Stitok As tEtiketa = Nothing

            If TypeOf uPanel Is uPanelGridKarta Then
                Dim lKarta As tKarta = lRow
                UrobNovyStitok(Stitok)

                ' With secondary units enabled, one label object is filled and added once for
                ' every unit in the catalog, using the card's stock. Otherwise a single label is
                ' made from the card alone.
                If PouzitEtiketyZVedlajsichMJ Then
                    For Each lMJPV As tMjPV In lKarta.Katalog.VsetkyMJ
                        VypocitajHodnotuMJPVKarta(lMJPV, lKarta, Stitok, lKarta.Stav, Nothing)
                        PridajDoKolekcieKazdyEtiket(Stitok)
                    Next
                Else
                    VypocitajHodnotuKarta(lKarta, Stitok)
                    PridajDoKolekcie(Stitok)
                End If

                Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)

            ElseIf TypeOf uPanel Is uPanelGridKatalog Then
                Dim lKatalog As tKatalog = lRow

                UrobNovyStitok(Stitok)
                VypocitajHodnotuKatalog(lKatalog, Stitok)
                Stitok.NajCena30Dni = VypocetNajCena30Dni(lKatalog)
                PridajDoKolekcie(Stitok)

            ElseIf TypeOf uPanel Is uPanelGridPe Then

                Dim lDoklad As tDokladPE = lRow
                ' True when the panel prints from received invoices, the document is an invoice
                ' and DokladStavNaSklade is not set. Such labels are added through
                ' PridajDoKolekciePodlaCeny instead of PridajDoKolekcie.
                Dim BehomTlacFA_DL_NavratZPre_OdpisMaloStanu As Boolean = (GridEtikety.JeTlacZDoslychFaktur(uPanel) AndAlso CType(lDoklad, tDokladPEVE).JeFA AndAlso Not ParEtiketa.DokladStavNaSklade)
                ' Narrows the previous condition to the distributor price level, and it is passed
                ' on to VypocitajHodnotuDoklad.
                Dim TlacFA_DL_NavratZPre_OdpisMaloStanuLen_DistributorskaCena As Boolean = (BehomTlacFA_DL_NavratZPre_OdpisMaloStanu AndAlso ParEtiketa.KtoraCena = eCenoveHladiny.eDistributorskaCena)
                For Each lPolozka As tPolFS In lDoklad.PolozkyBase

                    ' Items without a stock card get no label and are not checked against the
                    ' price filter.
                    If Not lPolozka.SkladKarta Is Nothing _
                   Then

                        If PridaťRiadokKvoliZmeneCeny(lPolozka) = False Then
                            Continue For
                        End If

                        UrobNovyStitok(Stitok)
                        ' The label count is the received quantity rounded to a whole number with
                        ' banker's rounding: 2.5 gives 2, 3.5 gives 4.
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Prijem, 0, MidpointRounding.ToEven), TlacFA_DL_NavratZPre_OdpisMaloStanuLen_DistributorskaCena)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        If BehomTlacFA_DL_NavratZPre_OdpisMaloStanu Then
                            PridajDoKolekciePodlaCeny(Stitok)
                        Else
                            PridajDoKolekcie(Stitok)
                        End If

                    End If
                Next
            ElseIf TypeOf uPanel Is uPanelGridVe Then

                ' Issue documents take the label count from Vydaj instead of Prijem.
                Dim lDoklad As tDokladVE = lRow

                For Each lPolozka As tPolFS In lDoklad.PolozkyBase

                    If Not lPolozka.SkladKarta Is Nothing Then

                        UrobNovyStitok(Stitok)
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Vydaj, 0, MidpointRounding.ToEven), False)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        PridajDoKolekcie(Stitok)

                    End If
                Next
            ElseIf TypeOf uPanel Is uPanelGridPI Then

                Dim lDoklad As tDokladPI = lRow

                For Each lPolozka As tPolFS In lDoklad.PolozkyBase

                    If Not lPolozka.SkladKarta Is Nothing Then

                        UrobNovyStitok(Stitok)
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Prijem, 0, MidpointRounding.ToEven), False)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        PridajDoKolekcie(Stitok)

                    End If
                Next
            ElseIf TypeOf uPanel Is uPanelGridVI Then

                Dim lDoklad As tDokladVI = lRow

                For Each lPolozka As tPolFS In lDoklad.PolozkyBase

                    ' Zero issues are skipped before rounding, so a quantity of 0.3 still passes
                    ' and is rounded to 0.
                    If Not lPolozka.SkladKarta Is Nothing AndAlso lPolozka.Vydaj <> 0 Then

                        UrobNovyStitok(Stitok)
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Vydaj, 0, MidpointRounding.ToEven), False)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        PridajDoKolekcie(Stitok)

                    End If

                Next
            ElseIf TypeOf uPanel Is uPanelGridODPFV Then
                Dim lDoklad As tDokladODPFV = lRow

                ' Items here are read as tPol and the count comes from Vydaj.
                For Each lPolozka As tPol In lDoklad.PolozkyBase

                    If Not lPolozka.SkladKarta Is Nothing Then
                        UrobNovyStitok(Stitok)
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Vydaj, 0, MidpointRounding.ToEven), False)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        PridajDoKolekcie(Stitok)
                    End If
                Next

            ElseIf TypeOf uPanel Is uPanelGridOVPFD Then
                Dim lDoklad As tDokladOVPFD = lRow

                ' Items are read as tPolOPF and the count comes from Prijem.
                For Each lPolozka As tPolOPF In lDoklad.PolozkyBase

                    If Not lPolozka.SkladKarta Is Nothing Then
                        UrobNovyStitok(Stitok)
                        VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Prijem, 0, MidpointRounding.ToEven), False)
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                        PridajDoKolekcie(Stitok)
                    End If
                Next
            ElseIf TypeOf uPanel Is uPanelGridPol Then

                ' The row itself is a single item, so at most one label is produced, counted from
                ' Vydaj.
                Dim lPolozka As tPolOPF = lRow

                If Not lPolozka.SkladKarta Is Nothing Then

                    UrobNovyStitok(Stitok)
                    VypocitajHodnotuDoklad(lPolozka, Stitok, Math.Round(lPolozka.Vydaj, 0, MidpointRounding.ToEven), False)
                    Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                    PridajDoKolekcie(Stitok)

                End If
            ElseIf TypeOf uPanel Is uPanelGridMJPV Then

                Dim lMJPV As tMjPV = lRow
                UrobNovyStitok(Stitok)

                ' When KartaMJPV is set, the unit is priced from that card and its stock.
                ' Otherwise it is priced from the panel's parent catalog with a quantity of 1.
                ' GetObjectByOid loads the objects into UnitOfWorkStitok, so the label refers to
                ' objects of that unit of work.
                If Not KartaMJPV Is Nothing Then
                    Dim lKarta = UnitOfWorkStitok.GetObjectByOid(Of tKarta)(KartaMJPV)
                    VypocitajHodnotuMJPVKarta(lMJPV, lKarta, Stitok, KartaMJPV.Stav, Nothing)
                    Stitok.NajCena30Dni = VypocetNajCena30Dni(lKarta)
                Else
                    Dim lKatalog = UnitOfWorkStitok.GetObjectByOid(Of tKatalog)(uPanel.ParentObject)
                    VypocitajHodnotuMJPVKatalog(lMJPV, lKatalog, Stitok, 1)
                    Stitok.NajCena30Dni = VypocetNajCena30Dni(lKatalog)
                End If

                PridajDoKolekcieKazdyEtiket(Stitok)

            ElseIf TypeOf uPanel Is uPanelGridCennikPolozky Then

                Dim lPolozka As tCennikPolozka = lRow

                UrobNovyStitok(Stitok)
                VypocitajHodnotuCennik(lPolozka, Stitok)

                ' A price-list item may have no stock card. In that case NajCena30Dni is left as
                ' UrobNovyStitok set it.
                If Not Stitok.SkladKarta Is Nothing Then

                    Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)

                End If

                PridajDoKolekcie(Stitok)

            ElseIf TypeOf uPanel Is uPanelCennik Then

                Dim lCennik As tCennik = lRow

                Dim ZoznamPolozek As New List(Of tCennikPolozka)

                ' typVyberu decides which items of the price list get labels. Any other value
                ' leaves the list empty, so no labels are added.
                Select Case typVyberu
                    Case eTypVyberu.KlavesaX
                        ZoznamPolozek.AddRange(
                            lCennik.CennikPolozky.Cast(Of tCennikPolozka).Where(
                            Function(p)
                                ' Only items marked with "X" are taken. Under Option Compare Text
                                ' a lowercase "x" also matches.
                                Return p.OznacX = "X"
                            End Function))
                    Case eTypVyberu.Kriterium
                        ' The user id followed by ";" is searched for each item's Oid text. InStr
                        ' returns 0 when the text is not found, which excludes the item.
                        Dim t As String = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id & ";"

                        ZoznamPolozek.AddRange(
                            lCennik.CennikPolozky.Cast(Of tCennikPolozka).Where(
                            Function(p)
                                Return InStr(t, p.Oid.ToString()) <> 0
                            End Function))

                    Case eTypVyberu.Vsetky
                        ZoznamPolozek.AddRange(lCennik.CennikPolozky.Cast(Of tCennikPolozka))
                End Select

                For Each lPolozka As tCennikPolozka In ZoznamPolozek

                    UrobNovyStitok(Stitok)
                    VypocitajHodnotuCennik(lPolozka, Stitok)
                    ' Falls back to the catalog when the item has no stock card. If it has
                    ' neither, the 30-day price is not set here.
                    If Not Stitok.SkladKarta Is Nothing Then
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.SkladKarta)
                    ElseIf Not Stitok.Katalog Is Nothing Then
                        Stitok.NajCena30Dni = VypocetNajCena30Dni(Stitok.Katalog)
                    End If
                    PridajDoKolekcie(Stitok)

                Next
            End If


        End Sub

    End Class
End Class
End Namespace
