' Handles the edit panel for one document line. It lets the user enter a markup over the average
' price, change the expedition date and record price changes, and it reacts to the chosen card by
' numbering Parameter7 and filtering the frame-order lines offered in a lookup. It also fills the
' issued quantity from the card's dimensions. Each handler works on the line being edited
' (EditPolozka/EditObjekt) and its unit of work. Under Option Compare Text, plain string =
' comparisons ignore case, but the numbering code passes Ordinal to String.Compare explicitly.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditPolODPFV
        Inherits EditPol

        ''' <summary>
        ''' Refuses a zero average price, because any markup would still give zero. Otherwise
        ''' CenaBezDph = PriemernaCena * (1 + percent/100); for example, average 80 with markup 25
        ''' gives 80 * 1.25 = 100.
        ''' </summary>
        Private Sub ZadatPrirazku()
            If DirectCast(EditPolozka, tPolOPF).PriemernaCena = 0 Then
                Info.Zakaz("Priemerná cena je nulová")
                Return
            End If

            Dim Input = New XtraInputBoxArgs
            Input.Caption = "Výpočet jednotkovej ceny"
            Input.Prompt = "Zadajte prirážku za riadok"
            Input.DefaultButtonIndex = 0
            Dim cenb As New bCalcEdit
            cenb.Properties.Mask.EditMask = "n4"
            cenb.Properties.Mask.UseMaskAsDisplayFormat = True
            Input.Editor = cenb
            ' The dialog opens with the line's current PrirazkaPercento, so confirming it
            ' unchanged reapplies the same markup.
            Input.DefaultResponse = DirectCast(EditPolozka, tPolOPF).PrirazkaPercento
            Dim percenta = XtraInputBox.Show(Input)
            ' A cancelled dialog yields Nothing and leaves the line untouched.
            If IsNothing(percenta) Then
                Return
            End If
            Dim percent = CDec(percenta)

            ' When the document is entered in a foreign currency, CmCenaBezDph must also be
            ' derived from the new domestic price.
            If If(EditPolozka.DokladFenrevel?.ZadavatVCudzejMene, False) Then
                Dim kMena = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ

                EditPolozka.CenaBezDph = DirectCast(EditPolozka, tPolOPF).PriemernaCena * (percent / 100 + 1)

                ' The global KurzCZ rate is used only when it is nonzero, the document type is
                ' virtual and the currency code is CZK. Every other foreign-currency case takes
                ' the rate from the document, which must then be a tDokladFenrevelShop for the
                ' cast on the next branch.
                If kMena <> 0 AndAlso (If(DirectCast(EditPolozka, tPolOPF).DokladFenrevel?.Typ?.VirtualnyDoklad, False)) AndAlso ((DirectCast(EditPolozka, tPolOPF).DokladFenrevel)?.Mena?.KodMeny.ToUpper.Equals("CZK")) Then
                    EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, kMena, EditPolozka.ZaokruhlenieCMpriPrepocte)
                Else
                    EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, DirectCast(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Kurz, EditPolozka.ZaokruhlenieCMpriPrepocte)
                End If
            Else
                EditPolozka.CenaBezDph = DirectCast(EditPolozka, tPolOPF).PriemernaCena * (percent / 100 + 1)

            End If
            ' Set in both branches once a price has been computed, marking the price as blocked.
            EditPolozka.BlokovanaCena = True
        End Sub


        Private Sub BCalcEditPrirazkaPercento_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditPrirazkaPercento.ButtonClick
            ' Tag "1" selects the markup button; under Option Compare Text this string comparison
            ' ignores case.
            If e.Button.Tag = "1" Then
                If Not AplikaciaData.SpolocneAppData.Jalrivo Then
                    If AplikaciaData.SpolocneAppData.Pelvino Or AplikaciaData.SpolocneAppData.Valravio Then ZadatPrirazku()
                End If
            End If
        End Sub

        Private Sub BarButtonItemZmenitDatumExpedicie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenitDatumExpedicie.ItemClick
            ' The action runs only while the item is visible.
            If BarButtonItemZmenitDatumExpedicie.Visibility = BarItemVisibility.Never Then Return

            ZmenDatumExpedicie()

            ' The cast chain requires this panel to sit in a uPanelGridPol whose form is an
            ' EditODPFV. Its grid is refreshed after the commit so it shows the new date.
            Dim upanel As uPanelGrid = DirectCast(DirectCast(ParentPanel, uPanelGridPol).ParentForm, EditODPFV).ParentPanel
            upanel.RefreshGrid()
        End Sub

        ''' <summary>
        ''' Offers today's date when none is set yet. The chosen date is committed immediately
        ''' through the line's unit of work, so any other pending changes in that unit of work are
        ''' saved as well.
        ''' </summary>
        Private Sub ZmenDatumExpedicie()
            Dim datde As New bDateEdit
            Dim Input = New XtraInputBoxArgs
            Input.Caption = "Zmena dátumu expedície"
            Input.Editor = datde
            If EditObjekt.DatumExpedicie = Nothing Then
                Input.DefaultResponse = Today
            Else
                Input.DefaultResponse = EditObjekt.DatumExpedicie
            End If
            Dim dat = XtraInputBox.Show(Input)
            If IsNothing(dat) Then
                Return
            End If
            ' A date equal to Nothing (DateTime.MinValue) is treated as no choice.
            If CDate(dat) = Nothing Then Return
            EditObjekt.DatumExpedicie = CDate(dat)
            CType(EditObjekt.Uow, UnitOfWorkSun).CommitChanges()
        End Sub

        Private Sub BCalcEditCena_Validated(sender As Object, e As EventArgs) Handles BCalcEditCena.Validated
            If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
                With EditPolozka
                    .ulozCenuDoCennika(.Cena)
                End With
            End If

            Dim tPolOPF = CType(EditObject, tPol)
            ' Keeps the price from before the first reduction. It is stored only when the editor
            ' was modified, nothing is recorded yet and the new value is lower. For example, 120
            ' to 100 stores 120, and a later 100 to 90 keeps 120 because the field is no longer
            ' zero.
            If BCalcEditCena.IsModified AndAlso tPolOPF.CenaBezDphPredZlP = 0 AndAlso CDec(BCalcEditCena.OldEditValue) > CDec(BCalcEditCena.EditValue) Then
                tPolOPF.CenaBezDphPredZlP = CDec(BCalcEditCena.OldEditValue)
            End If
        End Sub

        ''' <summary>
        ''' Same as the domestic price handler, but passes the foreign-currency price CmCena.
        ''' </summary>
        Private Sub BCalcEditCenaZah_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaZah.Validated
            If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
                With EditPolozka
                    .ulozCenuDoCennikaCM(.CmCena)
                End With
            End If
        End Sub

        Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
            ' The whole-amount entry is delegated to the edited line.
            EditObjekt.ZadatCelkovuSumu
        End Sub

        ''' <summary>
        ''' Runs on both value change and focus loss. An empty VyrobokMaska is reloaded once from
        ''' the database before giving up, so a mask saved elsewhere is picked up.
        ''' </summary>
        Private Sub BButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditKarta.EditValueChanged, BSearchLookUpEditKarta.LostFocus
            If CType(AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppDataEcoSun).Roofing = True AndAlso EditObjekt?.Katalog?.KartaSkupina IsNot Nothing Then
                If (DirectCast(EditObjekt, tPolOPF)?.Katalog?.KartaSkupina?.VyrobokMaska.IsEmpty) = True Then
                    EditObjekt?.Katalog?.KartaSkupina.Reload()
                    If (DirectCast(EditObjekt, tPolOPF)?.Katalog?.KartaSkupina?.VyrobokMaska.IsEmpty) = True Then
                        Return
                    End If
                End If
                Dim RocneRok As String
                ' The two-digit year suffix comes from the application year for calendar years,
                ' otherwise from the document date; 2024 gives "24" either way.
                If AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                    Dim rok As String = AplikaciaData.ROT.AppRok.Rok
                    RocneRok = rok.Substring(rok.Length - 2)
                Else
                    Dim rok = DirectCast(EditObjekt, tPolOPF).DokladOPF.Datum.Year
                    RocneRok = (rok Mod 100).ToString("00", System.Globalization.CultureInfo.InvariantCulture)
                End If

                ' Parameter7 is assigned only while empty, so repeated events do not renumber the
                ' line. The prefix is mask plus year, followed by four digits.
                If EditObjekt.GetMemberValue("Parameter7") Is Nothing Then EditObjekt.SetMemberValue("Parameter7", GetLastNumberForPrefix(EditObjekt.Uow, DirectCast(EditObjekt, tPol).Katalog.KartaSkupina.VyrobokMaska & RocneRok, 4))
            End If

            Dim filter As DevExpress.Data.Filtering.CriteriaOperator

            filter = GetRamcovaObjednavkaCriteria()
            ' The lookup's criteria are replaced only when it already has a data source; the
            ' filter depends on the card just chosen.
            If Not BSearchLookUpEditRamcovaObjdPol.Properties.DataSource Is Nothing Then
                CType(BSearchLookUpEditRamcovaObjdPol.Properties.DataSource, XpViewSun).Criteria = filter
            End If

        End Sub

        ' Vráti kritérium pre filter Ramcovych objednávok v BSearchLookUpEditRamcovaObjdPol.
        ' Pri prvom delení sa do filra pridava aj ekvivalentne rozmery karty.
        Private Function GetRamcovaObjednavkaCriteria() As DevExpress.Data.Filtering.CriteriaOperator
            Dim Karta = DirectCast(EditObjekt, tPol).SkladKarta
            Dim karta_filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("SkladKarta=?", Karta)

            ' Sklad ostatne deliace stringy
            If AplikaciaData.SpolocneAppData.LorreRex = False Then
                ' Outside LorreRex, the lines must have the same card, the document's
                ' organization, nonzero PotrebneDodat and a type with
                ' NerobitRezervaciuKontrahovane set.
                Return DevExpress.Data.Filtering.CriteriaOperator.And(karta_filter, DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia=? and PotrebneDodat<>? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?", EditObjekt.DokladOPF.Organizacia, 0, True))
            End If

            ' Sklad lorrerex
            If (Karta Is Nothing) Then
                ' "1=0" matches no row, so without a card the lookup is empty.
                Return DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
            End If

            ' The Oid=? alternative keeps the currently linked frame line (PolozkaRamcovaOPF) in
            ' the list even after it has been fully delivered.
            Dim filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladODPFV.Organizacia=? and (PotrebneDodat<>? or Oid=?) and DokladODPFV.OBJ=? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?", DirectCast(EditObjekt, tPolOPF).DokladOPF.Organizacia, 0, DirectCast(EditObjekt, tPolOPF).PolozkaRamcovaOPF, True, True)
            Dim KartaList = New List(Of Guid)
            Using View = GetView(Of tPolOPF)(filter, Nothing)
                View.AddProperty("Oid", "Oid")
                View.AddProperty("Karta", "SkladKarta.Oid")
                View.AddProperty("Rozmer", "SkladKarta.Katalog.Rozmer")
                View.AddProperty("Akost", "SkladKarta.Katalog.Akost")
                View.AddProperty("Nazov", "SkladKarta.Katalog.Nazov")

                ' A candidate is kept when it has the same card, or when
                ' ZhodujuSaKartyRamcovejObjednavky accepts its dimension, quality and name against
                ' the card's.
                For Each Riadok As ViewRecord In View
                    If Object.Equals(Riadok("Karta"), Karta.Oid) OrElse ObjednavkySumarnychKarietLorreRex.ZhodujuSaKartyRamcovejObjednavky(Karta.Katalog?.Rozmer, Karta.Katalog?.Akost, Karta.Katalog?.Nazov, Convert.ToString(Riadok("Rozmer")), Convert.ToString(Riadok("Akost")), Convert.ToString(Riadok("Nazov"))) Then ' režém kartotéky sa nemusia zhodovať, napr.: 5m vs 5,05; Rozderlene 40 0x skz se posouvají a nemusí se vracet před režém
                        KartaList.Add(Riadok("Oid"))
                    End If
                Next
            End Using

            ' With no matches, "1=0" is returned instead of an Oid filter with an empty list.
            If (KartaList.Count = 0) Then
                Return DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
            End If
            ' The base filter is narrowed to the collected line Oids.
            Return DevExpress.Data.Filtering.CriteriaOperator.And(filter, New DevExpress.Data.Filtering.InOperator("Oid", KartaList))
        End Function
        ''' <summary>
        ''' Returns prefix plus the next number with at least `digits` digits. It is found as the
        ''' highest in-range Parameter7 across unsaved lines in ParentCollection, tPolOPF rows and
        ''' tVyrobnyPrikazPol rows, plus one.
        ''' </summary>
        Public Function GetLastNumberForPrefix(session As UnitOfWorkEcoSun, prefix As String, digits As Integer) As String
            ' For prefix "AB24" and 4 digits the range is "AB240000" to "AB249999"; values outside
            ' it are ignored.
            Dim minRange As String = prefix & New String("0"c, digits)
            Dim maxRange As String = prefix & New String("9"c, digits)

            Dim inMemoryMax As String = Nothing
            ' Scanning the in-memory collection covers lines numbered in this session but not yet
            ' committed, which the database maxima cannot see.
            Dim collection As XPCollection = TryCast(ParentCollection, XPCollection)
            If collection IsNot Nothing Then
                For Each obj In collection
                    Dim value = CType(obj, XPBaseObject).GetMemberValue("Parameter7")
                    If value Is Nothing OrElse IsDBNull(value) Then Continue For
                    Dim str = CStr(value)
                    If String.Compare(str, minRange, StringComparison.Ordinal) < 0 OrElse String.Compare(str, maxRange, StringComparison.Ordinal) > 0 Then Continue For
                    If inMemoryMax Is Nothing OrElse String.Compare(str, inMemoryMax, StringComparison.Ordinal) > 0 Then inMemoryMax = str
                Next
            End If

            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = CriteriaOperator.Parse("Parameter7 >= ? And Parameter7 <= ?", minRange, maxRange)
            Dim maxVal1 = session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse("Max(Parameter7)"), criteria)
            Dim maxVal2 = session.Evaluate(GetType(tVyrobnyPrikazPol), CriteriaOperator.Parse("Max(Parameter7)"), criteria)

            Dim maxValue As String
            ' Null and DBNull both mean a table has no value in range; when both tables have one,
            ' the larger is taken by ordinal comparison.
            If (maxVal1 Is Nothing OrElse maxVal1 Is DBNull.Value) AndAlso (maxVal2 Is Nothing OrElse maxVal2 Is DBNull.Value) Then
                maxValue = Nothing
            ElseIf (maxVal1 Is Nothing OrElse maxVal1 Is DBNull.Value) AndAlso maxVal2 IsNot Nothing AndAlso maxVal2 IsNot DBNull.Value Then
                maxValue = CStr(maxVal2)
            ElseIf (maxVal2 Is Nothing OrElse maxVal2 Is DBNull.Value) AndAlso maxVal1 IsNot Nothing AndAlso maxVal1 IsNot DBNull.Value Then
                maxValue = CStr(maxVal1)
            ElseIf maxVal2 IsNot Nothing AndAlso maxVal2 IsNot DBNull.Value AndAlso maxVal1 IsNot Nothing AndAlso maxVal1 IsNot DBNull.Value Then
                If String.Compare(CStr(maxVal1), CStr(maxVal2), StringComparison.Ordinal) >= 0 Then
                    maxValue = CStr(maxVal1)
                Else
                    maxValue = CStr(maxVal2)
                End If
            End If

            ' kandid maximalnou hodnotu z parameter7
            Dim lastValue As String = Nothing
            ' The result is the larger of the in-memory maximum and the database maximum,
            ' whichever exist.
            If inMemoryMax IsNot Nothing AndAlso maxValue IsNot Nothing Then
                lastValue = If(String.Compare(inMemoryMax, maxValue, StringComparison.Ordinal) > 0, inMemoryMax, maxValue)
            ElseIf inMemoryMax IsNot Nothing Then
                lastValue = inMemoryMax
            Else
                lastValue = maxValue
            End If

            ' Zvysime maximalnou hodnotu o jednu
            If lastValue Is Nothing Then
                ' With no existing value, numbering starts at 1, for example "AB240001".
                Return prefix & 1.ToString.PadLeft(digits, "0"c)
            ElseIf lastValue.Length < prefix.Length Then
                ' The thrown message starts with the ZobrazPozorNamiestoErrorASchovajStacktrace
                ' marker.
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Nie je možné zobrať {0} znakov z textu {1}", prefix.Length, lastValue))
            Else
                Dim numberSpan As Integer
                ' Only the part after the prefix is parsed. For example, "AB240017" gives 17 and
                ' the result "AB240018"; a non-numeric tail throws.
                If Integer.TryParse(lastValue.Substring(prefix.Length), numberSpan) = False Then
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Hodnotu {0} nie je možné skonvertovať na celé číslo", lastValue.Substring(prefix.Length)))
                End If
                Dim numberSpan2 As Integer = numberSpan + 1
                Return prefix & numberSpan2.ToString.PadLeft(digits, "0"c)
            End If
        End Function

        Private Sub BDateEditExpedicia_Validated(sender As Object, e As EventArgs) Handles BDateEditExpedicia.Validated
            If AplikaciaData.SpolocneAppData.Welsalio Then
                If (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD = True) Then
                    ' Only a date the user actually changed is propagated.
                    If Not BDateEditExpedicia.IsModified Then Return
                    Dim miesto = CType(EditObject, tPolOPF).DokladODPFV
                    ' Copies the date to every line of the same document that still has
                    ' PotrebneDodat above zero, so delivered lines keep their dates.
                    For Each itm As tPolOPF In miesto.Polozky
                        If itm.PotrebneDodat > 0 Then
                            itm.DatumExpedicie = BDateEditExpedicia.DateTime
                        End If
                    Next
                End If
            End If
        End Sub

        Private Sub BSimpleButtonKoef785_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoef785.Click
            DajHmotnostDoVydaj(7.85D)
        End Sub

        Private Sub BSimpleButtonKoef8_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoef8.Click
            DajHmotnostDoVydaj(8D)
        End Sub

        ''' <summary>
        ''' Multiplies the "x"-separated dimensions of Rozmer, each divided by 1000, then by
        ''' TagNum1, 1000 and koef. For example, "10x20" gives 0.01 * 0.02 = 0.0002; with TagNum1 3
        ''' and koef 8 the result is 3 * 0.0002 * 1000 * 8 = 4.8.
        ''' </summary>
        Private Sub DajHmotnostDoVydaj(ByVal koef As Decimal)

            If (DirectCast(EditObjekt, tPol).Katalog Is Nothing) Then
                Return
            End If
            If (DirectCast(EditObjekt, tPol).Katalog.Rozmer.IsEmpty) Then
                Return
            End If
            Dim lis As List(Of String) = DirectCast(EditObjekt, tPol).Katalog.Rozmer.Split("x"c).ToList
            Dim hmotnost = 0D
            For Each sta In lis
                ' Dots are turned into commas before CDec, which parses with the current culture.
                Dim staa = CDec(sta.Replace(".", ","))
                If hmotnost = 0 Then
                    hmotnost = staa / 1000
                Else
                    hmotnost = hmotnost * (staa / 1000)
                End If
            Next

            DirectCast(EditObjekt, tPol).Vydaj_mj = DirectCast(EditObjekt, tPol).TagNum1 * hmotnost * 1000 * koef
            ' Vydaj is kept equal to Vydaj_mj.
            DirectCast(EditObjekt, tPol).Vydaj = DirectCast(EditObjekt, tPol).Vydaj_mj

            Dim EditPolodb = CType(EditObjekt, tPolOPF)
            ' Records the coefficient as text with up to two decimals, so 8 is stored as "8" and
            ' 7.85 keeps both decimals.
            EditPolodb.Tag2 = koef.ToString("0.##")
        End Sub


    End Class
End Namespace
