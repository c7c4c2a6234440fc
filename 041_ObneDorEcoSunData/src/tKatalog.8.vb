' Keeps a catalogue item's data in step while it is saved and edited. It averages purchase prices
' of variant items up into their summary parent, and sends changed prices and stock to BaseLinker
' through a separate unit of work. It trims and validates GTIN input, and keeps row order numbers
' of the product's tVykonovaNorma items consecutive. The send step relies on the zmenenaCena and
' ZmenenyStav flags and clears them. Row ordering has two steps: added or cloned rows get the next
' number after the highest, and a separate method closes gaps.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tKatalog
    Inherits ObneDor.EcoSun.Data.XpoEcoSunStav
    Implements IOasisCeny, IStromKategorii

    ''' <summary>
    ''' Sumarizuje ceny nakupu u kariet, priradi variantu nakupu sum katalogu.
    ''' </summary>
    Friend Sub PrepocitajNakupneCenySumarnehoKatalogu()
        ' The whole recalculation runs only when LorreRex is set; the Case Else branch does
        ' nothing.
        Select Case AplikaciaDataEcoSun.SpolocneAppData.LorreRex
            Case True
                'zmena pre cennikovu ceny
                If VariantTyp = eVariantTyp.Variant AndAlso VariantRodic IsNot Nothing Then
                    If VariantRodic.IsDeleted = False Then
                        If VariantRodic.VariantTyp = eVariantTyp.Sumarny Then
                            Dim lZmenenePoliaObchodnychCien As String() = {NameOf(tKatalog.CenaNakupBezDph), NameOf(tKatalog.CenaNakupSDph), NameOf(tKatalog.CenaNakupBezDphOn)}
                            ' The parent is recalculated only when one of the three purchase-price
                            ' fields appears in this object's change log.
                            If LogZmien.ChangedProperties.Any(Function(f) lZmenenePoliaObchodnychCien.Contains(f.PropertyName)) Then
                                ' Only cards (tKarta) queued for saving in the current unit of
                                ' work and not deleted are considered.
                                Dim lKarty = Uow.GetObjectsToSave.OfType(Of tKarta).Where(Function(karta) karta.IsDeleted = False).ToList
                                ' Only sibling variants whose catalogue has one of those pending
                                ' cards feed the average.
                                Dim llVarianty = VariantRodic.Varianty.Cast(Of tKatalog).Where(Function(katalog) lKarty.Any(Function(karta) karta.Katalog.Oid = katalog.Oid)).ToList

                                ' With no matching variant, all three parent prices are reset to
                                ' zero.
                                Select Case llVarianty.Count
                                    Case = 0
                                        VariantRodic.CenaNakupBezDph = 0
                                        VariantRodic.CenaNakupSDph = 0
                                        VariantRodic.CenaNakupBezDphOn = 0
                                    Case Else
                                        ' Only positive prices are averaged, so variants priced
                                        ' 10, 0 and 20 give 15; if none is positive,
                                        ' DefaultIfEmpty makes the result 0 instead of throwing.
                                        VariantRodic.CenaNakupBezDph = llVarianty.Where(Function(katalog) katalog.CenaNakupBezDph > 0).Select(Function(katalog) katalog.CenaNakupBezDph).DefaultIfEmpty(0).Average()
                                        VariantRodic.CenaNakupSDph = llVarianty.Where(Function(katalog) katalog.CenaNakupSDph > 0).Select(Function(katalog) katalog.CenaNakupSDph).DefaultIfEmpty(0).Average()
                                        VariantRodic.CenaNakupBezDphOn = llVarianty.Where(Function(katalog) katalog.CenaNakupBezDphOn > 0).Select(Function(katalog) katalog.CenaNakupBezDphOn).DefaultIfEmpty(0).Average()
                                End Select
                            End If
                        End If
                    End If
                End If
            Case Else

        End Select
    End Sub

    Private Sub PosliStavyCenyNaBase()
        'Posielanie globalneho skladu a ceny na BASE podporu
        If zmenenaCena OrElse ZmenenyStav Then
            ' The flags are cleared only inside this branch, so while Base is inactive they stay
            ' set.
            If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.IsBaseActive Then
                Using lBaseLinker As New BaseLinker(AplikaciaDataEcoSun)
                    lBaseLinker.Log($"tKatalog.OnSaved().PosliStavyCenyNaBase() - {Cislo}")
                    'Upload nove akcie ceny
                    Dim lZoznam As New List(Of tKatalog)
                    ' A fresh copy of this catalogue is loaded in its own unit of work, and
                    ' CenaDph1 to CenaDph8 are copied onto it, so the sent object carries this
                    ' instance's in-memory prices.
                    Using uow = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                        Dim lkatalog = uow.GetObjectByKey(Of tKatalog)(Oid)
                        If lkatalog IsNot Nothing Then
                            For i As Integer = 1 To 8
                                Dim lname As String = String.Format("CenaDph{0}", i)
                                lkatalog.SetMemberValue(lname, GetMemberValue(lname))
                            Next
                            lZoznam.Add(lkatalog)
                            ' MinoVio selects the card-stock upload; otherwise prices and stock
                            ' are sent only if a price setting or ID text fields are configured.
                            If AplikaciaDataEcoSun.SpolocneAppData.MinoVio Then
                                lBaseLinker.SpracujAOdsliStavyKartyNaBase(lZoznam)
                            Else
                                If AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.BaseLinkerVyberNastavenia?.BaseNastavenieCien.IsNotEmpty OrElse
                                AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.BaseLinkerVyberNastavenia?.BaseIDTextFields.IsNotEmpty Then
                                    lBaseLinker.SpracujAOdsliStavACeny(lZoznam, ZmenenyStav, zmenenaCena)
                                End If
                            End If
                        End If
                    End Using
                End Using
                ' Both flags are reset after the send attempt, so the next save sends again only
                ' after a new change.
                zmenenaCena = False
                ZmenenyStav = False
            End If
        End If
    End Sub

    ''' <summary>
    '''   Uloží GTIN do záznamu, ak má viac ako 13 znakov, navyše neuloží
    ''' </summary>
    ''' <param name="lCislo">Vstupný GTIN kód</param>
    Public Sub VratGTIN(lCislo As String)
        ' Empty or non-numeric input leaves GTIN unchanged; a 14-digit input keeps its first 13
        ' digits before validation.
        If lCislo.IsNotEmpty AndAlso IsNumeric(lCislo) Then
            Dim lcislitko As String
            'max dlzka GTIN je GTIN13
            If lCislo.Length > 13 Then
                lcislitko = lCislo.ToString.Substring(0, 13)
            Else
                lcislitko = lCislo.ToString
            End If
            GTIN = DataSpolFun.ValidateGTIN(lcislitko)
        End If
    End Sub

    ''' <summary>
    '''     Riadenie poradia vo vnorených položkách vypracovanie produktu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ZmenaZretazenejKolekcieVN(sender As Object, e As DevExpress.Xpo.XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie

        'Relevantne len pre konkretny projekt:
        If Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then Return

        ' Only additions are handled; removals leave the order numbers as they are.
        If e.CollectionChangedType = DevExpress.Xpo.XPCollectionChangedType.AfterAdd Then
            Dim lLastIndex As Decimal = 0
            If TypeOf e.ChangedObject Is tVykonovaNorma Then
                ' The loop covers all norms of the product, including the one just added.
                For Each lObject As tVykonovaNorma In CType(e.ChangedObject, tVykonovaNorma).Vyrobok.VykonovaNorma
                    If lObject.iPoradieRiadku > lLastIndex Then lLastIndex = lObject.iPoradieRiadku
                Next
                'iPoradieRiadku je 0 alebo Klon
                If CType(e.ChangedObject, tVykonovaNorma).iPoradieRiadku = 0 OrElse
            CType(e.ChangedObject, tVykonovaNorma).Klon Then
                    ' With existing rows 1, 2 and 3, a new row or a clone gets 4; a clone is
                    ' renumbered even if it already had a number.
                    CType(e.ChangedObject, tVykonovaNorma).iPoradieRiadku = lLastIndex + 1
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Precisluje poradie riadkov, ak je v ciselnom rade diera
    ''' </summary>
    Private Sub PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
        Dim lPoradia = VykonovaNorma.Cast(Of Object).Select(Function(p) Convert.ToInt32(CType(p, tVykonovaNorma).iPoradieRiadku))
        ' Lists the numbers from 1 to the row count that are missing: for orders 1, 3, 4, 5 the
        ' count is 4 and 2 is missing.
        Dim lRoznica = Enumerable.Range(1, lPoradia.Count).Except(lPoradia)
        If lRoznica.Count <> 0 Then
            ' Renumbering happens only when the smallest missing number is below the count, as 2 <
            ' 4 in that example.
            If lRoznica.Min < lPoradia.Count Then
                Dim lvynechanaHodnota = 1
                ' Rows are taken in their current order and renumbered 1, 2, 3…, so their relative
                ' order is kept.
                For Each lPolozka As tVykonovaNorma In VykonovaNorma.Cast(Of Object).OrderBy(Function(p) CType(p, tVykonovaNorma).iPoradieRiadku)
                    lPolozka.iPoradieRiadku = lvynechanaHodnota
                    lvynechanaHodnota += 1
                Next
            End If
        End If
    End Sub


End Class
