' Sets up a dialog for changing prices and optionally copying a price list, then checks its date
' ranges before running the recalculation. Inicializacia binds the editors to their enum or
' persistent sources through the Uow session and sets defaults. NastavDovoleneZaokruhlovania then
' trims the rounding choices against the global sale-price rounding setting. The recalculate
' button runs Validacia first and calls doStuff only when it reports success; otherwise the
' returned message goes to Info.Zakaz.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCienAKopia
    Inherits ObneDor.Fw.Win.bXtraForm



    ''' <summary>
    ''' Returns at once in design mode, so the designer never queries Uow. The rounding editor must
    ''' already hold its items before NastavDovoleneZaokruhlovania removes them by position, which
    ''' is why that call comes after the bindings.
    ''' </summary>
    Private Sub Inicializacia()
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
        ' Viazanie
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypZmeny, GetType(eZmenaCeny), String.Empty, Nothing, False)
        BLookUpEditTypZmeny.EditValue = eZmenaCeny.O_percento
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
        ' Only the remaining selection types can be chosen, and Vsetky becomes the default.
        BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Od_do, eTypVyberu.Nerozpracované, eTypVyberu.Neplatné)
        BLookUpEditTypVyberu.EditValue = eTypVyberu.Vsetky
        'Výber skupiny
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTovarSkupiny,
                                    New XPCollectionSun(Of tKartaSkupina)(Uow, CriteriaOperator.Parse("isnull(Nazov)=false"),
                                                                          New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)),
                                    "Nazov", "Oid", "Oid", Nothing)
        'Výber kategorie 1 2
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditkategoria1,
                                    New XPCollectionSun(Of tKategoriaKarty1)(Uow, CriteriaOperator.Parse("isnull(Nazov)=false"),
                                                                             New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)),
                                    "Nazov", "Oid", "Oid", Nothing)
        ' Groups and both categories load only records with a non-null Nazov, sorted by it, and
        ' each checked item carries its Oid as its value.
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditkategoria2,
                                    New XPCollectionSun(Of tKategoriaKarty2)(Uow, CriteriaOperator.Parse("isnull(Nazov)=false"),
                                                                             New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)),
                                    "Nazov", "Oid", "Oid", Nothing)
        'Platnosti
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPlatnostPovodny, GetType(tCennik.ePlatnost), String.Empty, Nothing, False)
        ' The change handler is called directly, with Nothing as event args, so it runs once for
        ' the freshly bound editor without a user edit.
        BImageComboBoxEditPlatnost_EditValueChanged(BImageComboBoxEditPlatnostPovodny, Nothing)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPlatnost, GetType(tCennik.ePlatnost), String.Empty, Nothing, False)
        BImageComboBoxEditPlatnost.EditValue = tCennik.ePlatnost.Platný

        ' All four dates start on today, so both ranges are a single day and pass Validacia
        ' unchanged.
        BDateEditOd.DateTime = Today
        BDateEditDo.DateTime = Today
        BDateEditPovodnyPlatnostOd.DateTime = Today
        BDateEditPlatnostPovodnyDo.DateTime = Today
        'Zaokruhlovanie
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZaokruhlovanie, GetType(eZaokruhlenie), String.Empty, Nothing, False)
        BImageComboBoxEditZaokruhlovanie.EditValue = eZaokruhlenie.PodlaNastaveniaVSysteme
        ' Overrides only the display text of that item; its value stays the enum member.
        BImageComboBoxEditZaokruhlovanie.Properties.Items.GetItem(eZaokruhlenie.PodlaNastaveniaVSysteme).Description = "Podľa nastavenia v systéme"
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZachovatCeny, GetType(eZachovatCeny), String.Empty, Nothing, False)
        BImageComboBoxEditZachovatCeny.EditValue = eZachovatCeny.PodlaNastavenia
        'NaZakladeCeny
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditNaZakladeCeny, GetType(eCenovaHladina_SCennikom), String.Empty, Nothing, False)
        ' NakupnyCennik is not offered as a base, and the default leaves the price level
        ' unchanged.
        BImageComboBoxEditNaZakladeCeny.OdstranItem(eCenovaHladina_SCennikom.NakupnyCennik)
        BImageComboBoxEditNaZakladeCeny.EditValue = eCenovaHladina_SCennikom.Nemeniť_cenovú_hladinu
        'Naplnanie checkboxu vybrané karty
        Dim pieCol =
            (From p In New XPQuery(Of tCennikPolozka)(Uow)
             Where p.Cennik IsNot Nothing AndAlso p.Katalog IsNot Nothing
             Select Oid = p.Katalog.Oid, Cislo = p.Katalog.Cislo, Nazov = p.Katalog.Nazov).Distinct.OrderBy(Function(k) k.Cislo).ToList

        ' Catalog items come from price-list items that have both a price list and a catalog, and
        ' Distinct collapses repeats. For example, a catalog used in three price lists appears
        ' once. A null Cislo or Nazov becomes an empty string before binding to CisloNazov.
        Dim prachy As List(Of CennikKartaVyber) = (From k In pieCol Select New CennikKartaVyber With {.Oid = k.Oid, .Cislo = If(k.Cislo, String.Empty), .Nazov = If(k.Nazov, String.Empty)}).ToList()
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditVybraneKarty, prachy, "CisloNazov", "Oid", "Oid", Nothing)
        'Zaokruhlovanie
        NastavDovoleneZaokruhlovania()
        'visibility
        NastavVisibility()
        'Počiatočná platnosť pôvodného cenníka
        NastavEnabledPlatnostPovodnehoCennika()
    End Sub

    Private Sub NastavVisibility()
        ' CBool of an empty EditValue gives False, so the copy group stays hidden until the box is
        ' checked.
        BLayoutControlGroupKopia.Visibility = If(CBool(BCheckEditKopia.EditValue), DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    ''' <summary>
    ''' The system rounding setting picks how many trailing items, counted from position 10 down,
    ''' are removed, and each case in the list removes one more than the one before. For example,
    ''' Desatinne_miesta_2 yields Range(7,4) = 7,8,9,10, leaving positions 0 through 6, while
    ''' Na_tisícky leaves only position 0. A setting matching no case leaves the list empty, and
    ''' nothing is removed.
    ''' </summary>
    Private Sub NastavDovoleneZaokruhlovania()
        Dim listDoVigvam As New List(Of Integer)
        Select Case ADE.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
            Case eZaokruhlenie.Bez_zaokruhlovania
                listDoVigvam = Enumerable.Range(10, 1).ToList
            Case eZaokruhlenie.Desatinne_miesta_4
                listDoVigvam = Enumerable.Range(9, 2).ToList
            Case eZaokruhlenie.Desatinne_miesta_3
                listDoVigvam = Enumerable.Range(8, 3).ToList
            Case eZaokruhlenie.Desatinne_miesta_2
                listDoVigvam = Enumerable.Range(7, 4).ToList
            Case eZaokruhlenie.Desatinne_miesta_1
                listDoVigvam = Enumerable.Range(6, 5).ToList
            Case eZaokruhlenie.Na_celé_čísla
                listDoVigvam = Enumerable.Range(5, 6).ToList
            Case eZaokruhlenie.CentsSystem
                listDoVigvam = Enumerable.Range(4, 7).ToList
            Case eZaokruhlenie.Na_desiatky
                listDoVigvam = Enumerable.Range(3, 8).ToList
            Case eZaokruhlenie.Na_stovky
                listDoVigvam = Enumerable.Range(2, 9).ToList
            Case eZaokruhlenie.Na_tisícky
                listDoVigvam = Enumerable.Range(1, 10).ToList
        End Select

        ' Removal runs from the highest index down, so each RemoveAt leaves the lower indices
        ' still pointing at their intended items. Ascending order would shift them after the first
        ' removal. With an empty list the loop goes from -1 to 0 and does not execute.
        For j As Integer = listDoVigvam?.Count - 1 To 0 Step -1
            BImageComboBoxEditZaokruhlovanie.Properties.Items.RemoveAt(listDoVigvam(j))
        Next
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnPrepocitaj_Click(sender As Object, e As EventArgs) Handles btnPrepocitaj.Click
        Dim retVal As (Notifikacia As Boolean, Spravy As String) = Validacia()
        If retVal.Notifikacia Then
            doStuff()
        Else
            Info.Zakaz(retVal.Spravy)
        End If
    End Sub

    ''' <summary>
    ''' Returns only the first failing check, with the original price list checked before the new
    ''' one. A range is checked only when its validity is Platný.
    ''' </summary>
    Private Function Validacia() As (Notifikacia As Boolean, Spravy As String)
        'Platnost Pôvodného cenníka
        Dim epPre As tCennik.ePlatnost = BImageComboBoxEditPlatnostPovodny.EditValue
        If epPre = tCennik.ePlatnost.Platný Then
            Dim dodaPre As Date = BDateEditPovodnyPlatnostOd.DateTime
            Dim dokaPre As Date = BDateEditPlatnostPovodnyDo.DateTime
            ' The comparison is strict, so equal dates pass, while an Od one day after its Do
            ' fails.
            If dodaPre > dokaPre Then
                Return (False, "Pôvodný dátum má nastavený dátum ""Od"" neskôr ako dátum ""Do""")
            End If
        End If
        'Platnost Nového cenníka
        Dim epNo As tCennik.ePlatnost = BImageComboBoxEditPlatnost.EditValue
        If epNo = tCennik.ePlatnost.Platný Then
            Dim dodaNo As Date = BDateEditOd.EditValue
            Dim dokaNo As Date = BDateEditDo.EditValue
            If dodaNo > dokaNo Then
                Return (False, "Dátum má nastavený dátum ""Od"" neskôr ako dátum ""Do""")
            End If
        End If
        ' Reached only when both applicable ranges pass; the empty message is then unused by
        ' btnPrepocitaj_Click.
        Return (True, String.Empty)
    End Function

End Class

End Namespace
