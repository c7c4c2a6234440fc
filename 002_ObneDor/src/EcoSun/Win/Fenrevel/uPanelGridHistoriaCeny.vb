' Shows a product's price history in a grid that is filtered from two toolbar edits, one for price
' type and one for date period. Each edit's change handler rebuilds its own part of the filter.
' NastavCriteriaPanelu then combines that part with a catalog or stock-card condition and sets it
' on the data source. The handler also raises VybralNieco with labels for the current choices.
' Both choices are saved to a settings file through PomObj and restored from it. NastavMenuZvonka
' lets a caller force the price type without overwriting the saved one. Option Compare Text makes
' string comparisons case-insensitive, which affects how the price-type handler matches its list.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridHistoriaCeny
    Inherits uPanelGrid
    ''' <summary>
    ''' Each part is Nothing until its toolbar edit fires, and a Nothing operand adds no condition
    ''' in GroupOperator.Combine.
    ''' </summary>
    Dim CriteriaKategoria As CriteriaOperator = Nothing
    Dim CriteriaDatum As CriteriaOperator = Nothing
    ''' <summary>
    ''' When False, toolbar changes still update the criteria fields and labels, but the grid filter
    ''' is left alone and no event is raised.
    ''' </summary>
    Public UplatnitCriteria As Boolean = True
    ''' <summary>
    ''' Set only by NastavMenuZvonka and never cleared in this class. While True, the price type
    ''' comes from menaOid, and the value read from the settings file is parked in odlozena so that
    ''' saving writes it back unchanged.
    ''' </summary>
    Dim SielZComba As Boolean = False
    Public lParamVyberuCeny As GridHistoriaCeny.ParamVyberuCeny
    Protected WithEvents PomObj As New OdkladaciObjektPanelHC     ' Objekt slúžiaci ako transfer pre pamätanie nastavení
    Public LayParamKategoriaPohladu As tMena
    Dim Vsetky As tMena
    Public UowKategoria As UnitOfWorkEcoSun
    Public Event VybralNieco(lvybrMena As String, lvybranyDatum As String, leCharakterCeny As eCharakterCeny, llKodCeny As Integer)
    ''' <summary>
    ''' The position in this list is the price code: index + 1 is the TypCeny value, so "Cena 1" is
    ''' 1 and "Nákupna" is 9.
    ''' </summary>
    Dim hodnotyCeny = New List(Of String)
    Dim hodnotyDatumov As New List(Of String)
    Dim odlozena As String
    ''' <summary>
    ''' A one-based index into hodnotyCeny, used by NastavKategoriuMeny.
    ''' </summary>
    Dim menaOid As Integer
    Dim LMenaKod As String = ""
    Dim leCharakterCeny As eCharakterCeny
    Dim lKodCeny As Integer = 1
    Dim lzonamdatumov As String = ""

    Sub New()
        ' Volanie Inicializácie návrhára
        InitializeComponent()

        ' V režime návrhára nerobíme nič viac
        ' (nezobrazujeme návrhárovi obsah panelu)
        If Not Systemove.IsDesignMode() Then
            ' Naplnenie Rýchleho filtra
            uPanelGridKurzovyList.NastavHodnotyRychlyFilterDatum(hodnotyDatumov)
            ' Both lists must be filled before PoInit, because the defaults read Items(0) and
            ' hodnotyCeny(menaOid - 1).
            NastavHodnotyRychlyFilterHCeny()
        End If
    End Sub

    Private Sub uPanelGridPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' V režime návrhára nerobíme nič viac
        ' (nezobrazujeme návrhárovi obsah panelu)
        If Not Systemove.IsDesignMode() Then
            BarHlavny.ItemLinks.Insert(9, BarEditItemMENY)
            BarEditItemMENY.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            BarHlavny.ItemLinks.Insert(10, BarEditItemRychlyFilterDatum)
            BarEditItemRychlyFilterDatum.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' The date filter is set before the price type, so the date criteria and its label already
    ''' exist when the price-type handler raises VybralNieco. Each EditValue assignment fires its
    ''' change handler.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        'Nastavenie rýchleho filtra
        NastavRychlyFilterDatum()

        ' Nastavenie kategórie meny
        NastavKategoriuMeny()
    End Sub

    Public Sub NastavKategoriuMeny()
        'Nastavenie kategórie meny
        If Not SielZComba Then
            If Not PomObj.mamNacitane Then
                ' Predvolená hodnota
                BarEditItemMENY.EditValue = RepositoryItemLookUpEditZamestnanec.Items(0).ToString
            Else
                ' Uložená hodnota
                If DataSpolFun.MaHodnotu(PomObj.KategoriaMena) Then
                    BarEditItemMENY.EditValue = PomObj.KategoriaMena
                Else
                    ' Predvolená hodnota
                    BarEditItemMENY.EditValue = RepositoryItemLookUpEditZamestnanec.Items(0).ToString
                End If
            End If
        Else

            ' For example, menaOid 3 selects "Cena 3" and 9 selects "Nákupna". Any value outside
            ' 1–9 is outside the list.
            BarEditItemMENY.EditValue = hodnotyCeny(menaOid - 1)

        End If

    End Sub

    Private Sub NastavHodnotyRychlyFilterHCeny()
        hodnotyCeny.Add("Cena 1")
        hodnotyCeny.Add("Cena 2")
        hodnotyCeny.Add("Cena 3")
        hodnotyCeny.Add("Cena 4")
        hodnotyCeny.Add("Cena 5")
        hodnotyCeny.Add("Cena 6")
        hodnotyCeny.Add("Cena 7")
        hodnotyCeny.Add("Cena 8")

        hodnotyCeny.Add("Nákupna")

        ' The lookup shows the same strings that BarEditItemMENY_EditValueChanged searches for, so
        ' the text shown on screen maps straight to a code.
        RepositoryItemLookUpEditZamestnanec.Items.AddRange(hodnotyCeny)

    End Sub


    Private Sub NastavHodnotyRychlyFilterDatum()
        ' Naplnenie zoznamu položiek Rýchleho filtra
        RepositoryItemComboBoxFilterDatum.Items.AddRange(hodnotyDatumov)
    End Sub

    ''' <summary>
    ''' The item list is filled from hodnotyDatumov, which the constructor populated. With no loaded
    ''' setting, the first period is the default.
    ''' </summary>
    Private Sub NastavRychlyFilterDatum()
        ' Naplnenie zoznamu položiek Rýchleho filtra
        NastavHodnotyRychlyFilterDatum()

        ' Nastavenie predvolenej hodnoty Rýchleho filtra
        If Not PomObj.mamNacitane Then
            ' Predvolená hodnota
            BarEditItemRychlyFilterDatum.EditValue = RepositoryItemComboBoxFilterDatum.Items(0).ToString
        Else
            ' Uložená hodnota
            If DataSpolFun.MaHodnotu(PomObj.TypFilterDatum) Then
                BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
            Else
                ' Predvolená hodnota
                BarEditItemRychlyFilterDatum.EditValue = RepositoryItemComboBoxFilterDatum.Items(0).ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' This overload restores only the grid columns and never reads the panel settings.
    ''' </summary>
    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        ' Obnova nastavenia stĺpcov do gridu
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String)
        ' Obnova nastavenia stĺpcov do gridu
        MyBase.RestoreControls(AkySubor)

        ' Obnovenie nastavení
        If Not String.IsNullOrEmpty(AkySubor) Then
            ' Pripadne sa len nastavi ak je daný zaznam v xconfig
            PomObj.Subor = AkySubor
            ' If the file is missing, mamNacitane stays False, so later defaults fall back to the
            ' first list item.
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                ' Načítanie nastavení
                PomObj.Nacitaj()

                ' Zapamätanie, že načítanie prebehlo
                PomObj.mamNacitane = True

                'Nastavenie kategórie meny
                If Not String.IsNullOrEmpty(PomObj.KategoriaMena) Then
                    If Not SielZComba Then
                        BarEditItemMENY.EditValue = PomObj.KategoriaMena
                    Else
                        ' The forced type stays on screen, and the saved type is kept for
                        ' SaveControls.
                        odlozena = PomObj.KategoriaMena
                    End If
                End If

                ' Nastavenie rýchleho filtra
                If Not String.IsNullOrEmpty(PomObj.TypFilterDatum) Then
                    BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
                End If
            End If
        End If
    End Sub

    Public Overridable Sub NastavCriteriaPanelu()

        ' With the whole history requested, nothing is changed: the previous filter and status bar
        ' stay as they are.
        If Not lParamVyberuCeny.lCelaHistoria Then

            Dim CriteriaL As CriteriaOperator

            ' A catalog context, or a bound one, filters by catalog. Only an unbound non-catalog
            ' context filters by stock card.
            If lParamVyberuCeny.lSomKatalog Then

                CriteriaL = CriteriaOperator.Parse("Katalog = ? ", lParamVyberuCeny.oEditObjectKatalog.Oid)

            Else

                If Not lParamVyberuCeny.lNeviazany Then

                    CriteriaL = CriteriaOperator.Parse("Katalog = ? ", lParamVyberuCeny.oEditObjectKatalog.Oid)

                Else

                    CriteriaL = CriteriaOperator.Parse("SkladKarta = ? ", lParamVyberuCeny.oEditObjectKarta.Oid)

                End If

            End If

            Dim Criteria As CriteriaOperator =
                GroupOperator.Combine(
                    GroupOperatorType.And,
                    CriteriaL,
                    CriteriaKategoria,
                    CriteriaDatum
                )

            ' In tree or view mode the filter is not applied. FixedFilterCriteria is replaced as a
            ' whole each time, so it always holds the current three parts.
            If Not (Rezim = ePanelRezim.StromovaStruktura Or Rezim = ePanelRezim.View) Then
                If TypeOf DataSource Is XPServerCollectionSourceSun Then
                    Dim CollSource As XPServerCollectionSourceSun = DirectCast(DataSource, XPServerCollectionSourceSun)
                    CollSource.FixedFilterCriteria = Criteria
                End If

                ' Aktualizácia statusbaru
                ObnovStatusBar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This does not change the toolbar by itself. It takes effect on the next NastavKategoriuMeny
    ''' call.
    ''' </summary>
    Public Sub NastavMenuZvonka(lmenaOid As Integer)

        SielZComba = True

        menaOid = lmenaOid

    End Sub

    Public Overrides Sub SaveControls(AkySubor As String, NameDir As String)
        ' Uloženie nastavenia stĺpcov do gridu
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub


    Public Overrides Sub SaveControls(AkySubor As String)
        ' Uloženie nastavenia stĺpcov do gridu
        MyBase.SaveControls(AkySubor)

        ' Uloženie nastavení
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor

            ' The value is captured before the branch, so the check below runs against the edit's
            ' current value.
            Dim PomMena As Object = BarEditItemMENY.EditValue

            'Uloženie kategórie meny
            If Not SielZComba Then

                If DataSpolFun.MaHodnotu(PomMena) Then
                    PomObj.KategoriaMena = BarEditItemMENY.EditValue.ToString
                End If

            Else

                ' Writes back the type read by RestoreControls rather than the externally forced
                ' one. This is Nothing if no file was read.
                PomObj.KategoriaMena = odlozena

            End If

            'Uloženie typu filtra dátumu
            If DataSpolFun.MaHodnotu(BarEditItemRychlyFilterDatum.EditValue) Then
                PomObj.TypFilterDatum = BarEditItemRychlyFilterDatum.EditValue.ToString
            End If

            ' Save runs in both branches. With an empty file name, PomObj keeps whatever Subor it
            ' had before.
            PomObj.Uloz()
        Else
            ' Uloženie parametrov do objektu
            PomObj.Uloz()
        End If
    End Sub

    Private Sub BarEditItemMENY_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemMENY.EditValueChanged

        CriteriaKategoria = Nothing
        LayParamKategoriaPohladu = Nothing

        Dim lsender As String = sender.EditValue.ToString

        Dim lvstup As Integer = 0

        ' This finds the selected item's index in hodnotyCeny, matching case-insensitively. If
        ' there is no match, lvstup ends at 9, which gives code 10.
        For Each it As String In hodnotyCeny

            If it = lsender Then
                Exit For
            End If

            lvstup += 1

        Next

        If lsender IsNot Nothing Then

            ' For example, "Cena 3" gives lvstup 2, so the filter is TypCeny = 3 and the price
            ' code is 3.
            CriteriaKategoria = CriteriaOperator.Parse("[TypCeny] = ? ", lvstup + 1)
            LMenaKod = "Typ: " + lsender

            lKodCeny = lvstup + 1

            ' Codes 1–8 read the price character from the settings member CharakterCeny1 to
            ' CharakterCeny8, so "Cena 3" reads CharakterCeny3. Code 9 is always the purchase
            ' price. Any other code leaves the previous character in place.
            If lvstup + 1 <= 8 Then
                leCharakterCeny = CType(CInt(lParamVyberuCeny.NastaveniaOasis.GetMemberValue("CharakterCeny" + (lvstup + 1).ToString)), eCharakterCeny)
            ElseIf lvstup + 1 = 9 Then
                leCharakterCeny = eCharakterCeny.NakupnaCena
            End If
        End If

        If UplatnitCriteria Then

            NastavCriteriaPanelu()

            ' Receivers get the labels "Typ: …" and "  Obdobie: …", plus the current price
            ' character and code.
            RaiseEvent VybralNieco(LMenaKod, lzonamdatumov, leCharakterCeny, lKodCeny)

        End If
    End Sub

    Private Sub BarEditItemRychlyFilterDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRychlyFilterDatum.EditValueChanged
        CriteriaDatum = Nothing ' Reset kriteria filtra

        Dim lsender As String = sender.EditValue.ToString
        ' The shared helper builds the period condition over DatZmCeny relative to the current
        ' time, using the selected text and hodnotyDatumov.
        uPanelGridKurzovyList.DajFilterPOdlaDatumov(lsender, CriteriaDatum, hodnotyDatumov, "DatZmCeny", Now)

        lzonamdatumov = "  Obdobie: " + lsender

        If UplatnitCriteria Then
            NastavCriteriaPanelu()

            ' The event carries the last price-type values, so listeners always receive both the
            ' date choice and the price-type choice together.
            RaiseEvent VybralNieco(LMenaKod, lzonamdatumov, leCharakterCeny, lKodCeny)
        End If
    End Sub
End Class
End Namespace
