' Wires the option controls of a form that changes prices in bulk, and picks the records the
' change applies to. DajPodlaZvolenychTovSkupin turns the semicolon-separated TovaroveSkupiny list
' held by uPrehladavacKarta into card or catalog Oids. It queries in batches through uPanel.Uow.
' The change-type, markup and base-price handlers enable, hide or reset dependent layout items,
' and DajZmenenaHladinaPreZakladCeny reads the base-price choice back as a tuple. The nested
' search-panel class walks grid rows, keeps those that pass PatriDoToverSkupiny, and applies each
' checked price level to a card or catalog, then the purchase price.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
    Inherits ObneDor.Fw.Win.bXtraForm



    ''' <summary>
    ''' Group Oids are matched as Guid.ToString() text, so list entries only match when written in
    ''' that same format.
    ''' </summary>
    Private Function DajPodlaZvolenychTovSkupin(ByVal dajKartyNamiestoKatalogov As Boolean) As IQueryable(Of Guid)
        Dim tovSkupZoznam As IQueryable(Of Guid)
        Dim dajFilter() As String = uPrehladavacKarta.TovaroveSkupiny.Split(";"c)
        If dajKartyNamiestoKatalogov = True Then
            Dim tovSkupList As New List(Of Guid)
            ' Batches of 2000 keep each query's Contains list bounded. For example, 4500 entries
            ' run as i = 0, 2000 and 4000, giving batches of 2000, 2000 and 500.
            For i As Integer = 0 To dajFilter.Count Step 2000
                Dim klk As List(Of String) = dajFilter.Skip(i).Take(2000).ToList()
                Dim tovSkupKartaZoznam As IQueryable(Of Guid) = (From k As tKarta In New XPQuery(Of tKarta)(uPanel.Uow)
                                                                 Where k.KartaSkupina IsNot Nothing AndAlso klk.Contains(k.KartaSkupina.Oid.ToString())).Select(Function(k) k.Oid)


                ' A card also qualifies when its group is reached only through its catalog, so a
                ' second query covers that path.
                Dim tovSkupKatalogZoznam As IQueryable(Of Guid) = (From k As tKarta In New XPQuery(Of tKarta)(uPanel.Uow)
                                                                   Where k.Katalog IsNot Nothing AndAlso
                                                                         k.Katalog.KartaSkupina IsNot Nothing AndAlso
                                                                         klk.Contains(k.Katalog.KartaSkupina.Oid.ToString())).Select(Function(k) k.Oid)
                ' The union and Distinct run in the database for each batch. A card found in two
                ' batches would still be added twice, which the final Distinct removes.
                tovSkupList.AddRange(tovSkupKartaZoznam.Union(tovSkupKatalogZoznam).Distinct()) ' Add the batch results to the main list
            Next
            ' The result is an in-memory list wrapped as IQueryable, so later operators on it run
            ' as LINQ to Objects, not as database queries.
            tovSkupZoznam = tovSkupList.AsQueryable()
        Else
            Dim tovSkupList As New List(Of Guid)
            For i As Integer = 0 To dajFilter.Count Step 2000
                Dim kll As List(Of String) = dajFilter.Skip(i).Take(2000).ToList()
                Dim tovSkupKatalog As IQueryable(Of Guid) = (From kat As tKatalog In New XPQuery(Of tKatalog)(uPanel.Uow)
                                                             Where kat.KartaSkupina IsNot Nothing AndAlso kll.Contains(kat.KartaSkupina.Oid.ToString())).Select(Function(kat) kat.Oid)
                tovSkupList.AddRange(tovSkupKatalog.ToList())
            Next
            tovSkupZoznam = tovSkupList.AsQueryable()
        End If

        ' Distinct here removes duplicates that appear across batches.
        Return tovSkupZoznam.Distinct()
    End Function

    Private Sub BLookUpEditTypZmeny_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypZmeny.EditValueChanged
        Dim typZmeny As eZmenaCeny = Me.BLookUpEditTypZmeny.EditValue
        ' Every change of type first restores the default enabled and visible states, so settings
        ' from the previously chosen type do not linger.
        Me.BCalcEditValue.Enabled = True
        Me.BCheckEditCenaNakup.Enabled = True
        Me.LayoutControlItem15.ContentVisible = True

        ' Setting this to NemenitPrirazku fires the markup handler when the value actually
        ' changes, which hides the markup value and text items.
        Me.BImageComboBoxEditZmenaPrirazky.EditValue = eZmenaPrirazky.NemenitPrirazku
        Me.layPrirazkaZmena.Enabled = True
        Me.layPrirazkaZmena.ContentVisible = True
        Me.BLayoutControlItemZaokruhlovanie.Enabled = True

        ' The Nastaveny_filter choice exists only for Podla_prirazky_tovarovej_skupiny. It is
        ' removed here and added back below, and a selection left on it falls back to
        ' defaultTypVyberu.
        Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Nastaveny_filter)
        If Me.BLookUpEditTypVyberu.EditValue Is Nothing OrElse CInt(Me.BLookUpEditTypVyberu.EditValue) = eTypVyberu.Nastaveny_filter Then
            Me.BLookUpEditTypVyberu.EditValue = defaultTypVyberu
        End If

        If typZmeny = eZmenaCeny.Podla_prirazky Then
            Me.BCalcEditValue.Enabled = False
        ElseIf typZmeny = eZmenaCeny.Podla_prirazky_tovarovej_skupiny Then
            Me.BCalcEditValue.Enabled = False
            Me.BCheckEditCenaNakup.Enabled = False

            Me.layPrirazkaHodnota.ContentVisible = False

            Me.BImageComboBoxEditZmenaPrirazky.EditValue = eZmenaPrirazky.NastavitPrirazku
            Me.layPrirazkaZmena.Enabled = False

            Me.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Nastaveny_filter)
            Me.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.Nastaveny_filter}, New String() {"""Všetky"""})
            Me.BLookUpEditTypVyberu.EditValue = eTypVyberu.Nastaveny_filter
            Me.BImageComboBoxEditZaokruhlovanie.EditValue = eZaokruhlenie.Bez_zaokruhlovania

        Else
            ' Types other than the two markup modes do not use the markup change at all.
            Me.layPrirazkaZmena.ContentVisible = False
        End If

        ' Evaluated after the branches so it reflects the newly selected type.
        Me.layNaZakladeCeny.ContentVisible = DajVyhovujeZvolenyTypPreZmenuZakladuCeny()
    End Sub

    Private Sub BImageComboBoxEditZmenaPrirazky_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditZmenaPrirazky.EditValueChanged
        ' The markup value and text are shown only when the markup is actually changed and the
        ' type is not the group-markup mode.
        If CInt(Me.BImageComboBoxEditZmenaPrirazky.EditValue) = eZmenaPrirazky.NemenitPrirazku OrElse CInt(Me.BLookUpEditTypZmeny.EditValue) = eZmenaCeny.Podla_prirazky_tovarovej_skupiny Then
            Me.layPrirazkaHodnota.ContentVisible = False
            Me.layPrirazkaText.ContentVisible = False
        Else
            Me.layPrirazkaHodnota.ContentVisible = True
            Me.layPrirazkaText.ContentVisible = True
        End If
    End Sub

    Private Function DajVyhovujeZvolenyTypPreZmenuZakladuCeny() As Boolean
        Dim typZmeny As eZmenaCeny = Me.BLookUpEditTypZmeny.EditValue

        ' Only the percentage, value and value-multiple changes can be based on another price
        ' level.
        Dim vyhovujuci As eZmenaCeny() = {eZmenaCeny.O_percento, eZmenaCeny.O_hodnotu, eZmenaCeny.O_hodnotu_nasobok}

        Return vyhovujuci.Contains(typZmeny)
    End Function

    ''' <summary>
    ''' Returns (True, level) only for a qualifying type whose base is not Nemeniť_cenovú_hladinu.
    ''' For example, O_hodnotu with NakupnyCennik gives (True, CInt(NakupnyCennik)), while
    ''' Podla_prirazky with NakupnyCennik falls through to (False, 1).
    ''' </summary>
    Private Function DajZmenenaHladinaPreZakladCeny() As (hotovo As Boolean, hladina As Integer)
        If DajVyhovujeZvolenyTypPreZmenuZakladuCeny() Then
            Dim zakladCeny As eCenovaHladina_SCennikom = Me.BImageComboBoxEditNaZakladeCeny.EditValue

            If zakladCeny <> eCenovaHladina_SCennikom.Nemeniť_cenovú_hladinu Then
                Return (True, CInt(zakladCeny))
            End If
        End If

        Dim zakladem As eCenovaHladina_SCennikom = Me.BImageComboBoxEditNaZakladeCeny.EditValue

        If zakladem = eCenovaHladina_SCennikom.NakupnyCennik Then Return (False, 1)

        Return (False, 0) 'V podstate ani nenastala zmena...

    End Function

    Private Sub BImageComboBoxEditNaZakladeCeny_SelectedValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditNaZakladeCeny.SelectedValueChanged
        ' Resets to the default layout before checking the new value, so switching away from 9
        ' hides BLayoutControlItemNC again.
        Me.BLayoutControlItemNC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Me.LayoutControlItem15.ContentVisible = True
        Dim val = DirectCast(sender, Fw.Win.bImageComboBoxEdit).EditValue
        If CInt(val) = 9 Then
            Me.BLayoutControlItemNC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItem15.ContentVisible = False
        End If
        ' Any previously picked cennik is dropped on every base change, so a stale price list
        ' cannot be used after the choice moves.
        cennik = Nothing
    End Sub

    Private Sub BTextEditNakCennik_Click(sender As Object, e As EventArgs) Handles BTextEditNakCennik.Click

        ' Opens GridCennik modally in selection mode. Only OK updates cennik: a selected row is
        ' stored and its Nazov shown, OK with no row clears it, and any other result keeps the
        ' previous pick.
        Dim parametre As New Fw.Win.GridFormParametre
        parametre.RezimFormu = eFormRezim.VYBER
        parametre.VolajuciPrvok = Me
        Dim formCennik As New GridCennik(AplikaciaWin, parametre)
        Dim dlgResult As System.Windows.Forms.DialogResult = formCennik.ShowDialog()

        If dlgResult = System.Windows.Forms.DialogResult.OK Then
            If formCennik.GridPanel.VybranyObject IsNot Nothing Then
                cennik = CType(formCennik.GridPanel.VybranyObject, tCennik)
                Me.BTextEditNakCennik.EditValue = cennik.Nazov
            Else
                cennik = Nothing
            End If
        End If
    End Sub

    Partial Private Class PrehladavaniePanelGridu_tKartaSkladova
        Inherits PrehladavaniePanelGridu



        Protected layoutControl As bLayoutControl
        Private _tovaroveSkupiny As String

        ''' <summary>
        ''' Card and catalog grid panels both restrict the search to rows whose OznacX equals "I".
        ''' Other panels, or none, leave CustomCriteria untouched here.
        ''' </summary>
        Public Sub New(ByVal lLayoutControl As Fw.Win.bLayoutControl, ByVal lNastaveniaOasis As tNastaveniaOasisGlobal, Optional panelPrehladavania As uPanelGrid = Nothing)
            MyBase.New()
            layoutControl = lLayoutControl
            Me.nastaveniaOasis = lNastaveniaOasis
            If panelPrehladavania IsNot Nothing Then
                If TypeOf panelPrehladavania Is uPanelGridKatalog Then
                    CustomCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                                   "OznacX"), "I")

                ElseIf TypeOf panelPrehladavania Is uPanelGridKarta Then
                    CustomCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                                   "OznacX"), "I")
                End If
            End If
        End Sub

        Public Property DateValue As DateTime
            Get
                Return _dateValue
            End Get
            Set(ByVal value As DateTime)
                _dateValue = value
            End Set
        End Property

        Public Property Value As String
            Get
                Return _value
            End Get
            Set(ByVal value As String)
                _value = value
            End Set
        End Property

        Public Property TypZmeny As eZmenaCeny
            Get
                Return _typZmeny
            End Get
            Set(ByVal value As eZmenaCeny)
                _typZmeny = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the semicolon-separated group list that DajPodlaZvolenychTovSkupin splits.
        ''' </summary>
        Public Property TovaroveSkupiny As String
            Get
                Return _tovaroveSkupiny
            End Get
            Set(ByVal value As String)
                _tovaroveSkupiny = value
            End Set
        End Property

        Public Property ZmenaPrirazky As eZmenaPrirazky
        Public Property Prirazka As Decimal
        Public Property Zaokruhlenie As Fw.Data.eZaokruhlenie
        Public Property PouzitInuHladinuPreZakladCeny As Boolean
        Public Property HladinaPreZakladCeny As Integer

        ''' <summary>
        ''' Rows that are neither tKarta nor tKatalog, or that fail PatriDoToverSkupiny, are left
        ''' unchanged.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            Dim karta As tKarta = Nothing
            Dim katalog As tKatalog = Nothing
            Dim chb As bCheckEdit
            Dim index As Integer

            If TypeOf lRow Is tKarta Then
                karta = lRow
            ElseIf TypeOf lRow Is tKatalog Then
                katalog = lRow
            Else
                Exit Sub
            End If

            If PatriDoToverSkupiny(lRow) = False Then Exit Sub

            Dim naSklade As Boolean = False
            ' Catalog rows always take the catalog path, because naSklade stays False without a
            ' card.
            If karta IsNot Nothing Then naSklade = karta.Sklad.Neviazany


            index = 1
            ' Checks the check edits named CHB_NAME followed by 1 to 8, one per price level. For
            ' example, with levels 2 and 5 checked and enabled and a card whose Sklad.Neviazany is
            ' True, ZmenitCenuNaKarte runs for index 2 and 5.
            While index <= 8
                chb = CType(layoutControl.GetControlByName(FormZmenaCien.CHB_NAME & index.ToString), Fw.Win.bCheckEdit)
                If chb.Checked And chb.Enabled Then
                    If naSklade Then
                        ZmenitCenuNaKarte(karta, index)
                    Else
                        ' A card in a warehouse where Neviazany is False has its catalog changed
                        ' with False. A catalog row itself is changed with True.
                        If TypeOf lRow Is tKarta Then
                            ZmenitCenuNaKatalogu(karta.Katalog, index, False)
                        Else
                            ZmenitCenuNaKatalogu(katalog, index, True)
                        End If
                    End If
                End If
                index += 1
            End While

            ' The purchase price runs once per accepted row after all levels. Exactly one of karta
            ' and katalog is set.
            chb = CType(layoutControl.GetControlByName("BCheckEditCenaNakup"), Fw.Win.bCheckEdit)
            NastavCenuNakupnu(chb, karta, katalog)
        End Sub
    End Class

End Class
End Namespace
