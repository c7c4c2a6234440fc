' Code-behind for part of a sales editing form: bar menu items, grid popups and status-bar items
' are routed to actions on the receipt (Blocek) and its items (Polozka). Most handlers run only
' while a form button is enabled, so each button's state also controls its menu twin. Popups are
' opened by calling the grid's PopupMenuShowing handler with built event args. The nested
' clsZaloha keeps a two-flag state plus a number taken from the fiscal object. Option Compare Text
' makes the string comparisons here, including the Select Case on control names, case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    Private Const constPelmevexAktualnyNakupZlavaSuma As Decimal = 1000D
    Private Const constPelmevexNarodeninyPerc As Decimal = 5D




#Region "Zaloha"

    ''' <summary>
    ''' Prijat stores organization, amount and code and sets Prijate; Pouzit stores the saldo and
    ''' sets Pouzite. The two calls are independent, and neither clears the other's flag.
    ''' </summary>
    Private Class clsZaloha

        ''' <summary>
        ''' Kept from the constructor and read on every CisloStr access, so the number reflects the
        ''' fiscal object's state at the moment it is read, not at construction.
        ''' </summary>
        Private Fiscal As Data.FiscalEcoSun

        Public ReadOnly Property Organizacia As Data.tOrganizacia
        Public ReadOnly Property Saldo As Data.tSaldo
        Public ReadOnly Property Suma As Decimal

        Public ReadOnly Property Prijate As Boolean
        Public ReadOnly Property Pouzite As Boolean
        Public ReadOnly Property Kod As String

        Public ReadOnly Property CisloStr As String
            Get
                ' Each part is left-padded with zeros to four characters and then joined; for
                ' example DU 12 and number 345 give "00120345". PadLeft never truncates, so a part
                ' longer than four characters is kept whole and the result grows.
                Return String.Concat(Fiscal.Paragon_CisloDU().ToString.PadLeft(4, "0"c), Fiscal.Paragon_Cislo().ToString.PadLeft(4, "0"c)).Trim()
            End Get
        End Property

        Public ReadOnly Property Cislo As Long
            Get
                ' Parses CisloStr, so "00120345" becomes 120345 and the leading zeros are lost.
                ' Convert.ToInt64 throws if the joined text is not a valid integer.
                Return Convert.ToInt64(Me.CisloStr)
            End Get
        End Property

        Public ReadOnly Property OK As Boolean
            Get
                ' True only when exactly one flag is set: Prijat alone or Pouzit alone gives True,
                ' while both or neither gives False. After Zrusit it is False.
                Return Me.Prijate Xor Me.Pouzite
            End Get
        End Property

        Public ReadOnly Property ParagonPol As Data.tParagonPol


        Public Sub New(ByVal pFiscal As Data.FiscalEcoSun)
            Fiscal = pFiscal
        End Sub

        Public Sub Prijat(ByVal pOrganizacia As Data.tOrganizacia, ByVal pSuma As Decimal, ByVal pKod As String)
            _Organizacia = pOrganizacia
            _Suma = pSuma
            _Prijate = True
            _Kod = pKod
        End Sub

        Public Sub Pouzit(ByVal pSaldo As Data.tSaldo)
            _Saldo = pSaldo
            _Pouzite = True
        End Sub

        ''' <summary>
        ''' Only the flags are cleared; Organizacia, Suma, Kod and Saldo keep their last values.
        ''' </summary>
        Public Sub Zrusit()
            _Prijate = False
            _Pouzite = False
        End Sub


        ''' <summary>
        ''' Replaces the organization without touching Prijate, Pouzite, Suma or Kod.
        ''' </summary>
        Friend Sub SetOrganizacia(pOrganizacia As Data.tOrganizacia)
            Me._Organizacia = pOrganizacia
        End Sub

        Friend Sub SetParagonPol(pParagonPol As Data.tParagonPol)
            Me._ParagonPol = pParagonPol
        End Sub

    End Class

#End Region


#Region "Ceny"

    Private Sub ZobrazPopupCeny()
        Dim p = VratPopupPoziciu(True)
        ' The screen point is converted to grid client coordinates, and the shared handler is
        ' called directly with GridMenuType.User and no hit info so it builds the price menu as if
        ' the user had right-clicked.
        pbGridViewPolozky_PopupMenuShowing(pbGridViewPolozky, New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(DevExpress.XtraGrid.Views.Grid.GridMenuType.User, Nothing, pbGridControlPolozky.PointToClient(p), True))
        If pbPopupMenuGridPredajCeny.ItemLinks.Count > 0 AndAlso pbPopupMenuGridPredajCeny.ItemLinks(1).CanVisible Then
            pbPopupMenuGridPredajCeny.ItemLinks(1).Focus()
        End If
    End Sub

#End Region

#Region "Suma"

    Private Sub ZobrazPopupSummary(ByVal pStred As Boolean)
        Dim p = VratPopupPoziciu(pStred)
        ' Same route as the price popup but with GridMenuType.Summary; pStred is passed to
        ' VratPopupPoziciu to choose where the menu appears.
        pbGridViewPolozky_PopupMenuShowing(pbGridViewPolozky, New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(DevExpress.XtraGrid.Views.Grid.GridMenuType.Summary, Nothing, pbGridControlPolozky.PointToClient(p), True))
    End Sub

#End Region

#Region "Controls"

    ''' <summary>
    ''' Najde predchadzajuci prvok v poradi, ktory je (pravdepodobne) focusovatelny, podla Tabulatora
    ''' </summary>
    Private Function NajdiPredchadzajuciPrvok(ByVal podlaPrvku As Control) As Control
        ' Candidates are controls with TabIndex not above the given one, plus every bLayoutControl
        ' whatever its TabIndex; grid controls and grid views are excluded. CObj is needed because
        ' bGridView is not a Control type. The highest TabIndex wins: with the current control at
        ' 5 and others at 3 and 7, the result is the 5 itself if listed, else 3. A layout control
        ' at 9 would beat both. Returns Nothing when no control qualifies.
        Dim vyb = (From c In Me.ZoznamPrvkovPoPoradi Where (c.TabIndex <= podlaPrvku.TabIndex OrElse TypeOf (c) Is bLayoutControl) AndAlso TypeOf (c) IsNot bGridControl AndAlso TypeOf CObj(c) IsNot bGridView).OrderByDescending(Function(c) c.TabIndex).FirstOrDefault()
        Return vyb
    End Function

#End Region

#Region "UserActions"

    ''' <summary>
    ''' Unlike the other user items, this one is gated by the new-item button, not by the edit
    ''' button.
    ''' </summary>
    Private Sub pbBarButtonItemUserPolozkaNova_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserPolozkaNova.ItemClick
        If Me.pbSimpleButtonPolozkaNova.Enabled Then
            PolozkaNova(Nothing)
        End If
    End Sub

    Private Sub pbBarButtonItemUserZlavaIndividualna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserZlavaIndividualna.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekZlavaIndividualnaPridat()
        End If
    End Sub

    Private Sub pbBarButtonItemUserZlavaIndividualnaOznacene_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserZlavaIndividualnaOznacene.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekZlavaIndividualnaPridatOznacene()
        End If
    End Sub

    Private Sub pbBarButtonItemUserZlavaIndividualnaZrusit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserZlavaIndividualnaZrusit.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekZlavaIndividualnaVymazat()
        End If
    End Sub


    ''' <summary>
    ''' Row-menu items use the same gate as the form's edit button, so a disabled button also
    ''' silences its menu twin.
    ''' </summary>
    Private Sub pbBarButtonItemRowPolozkaUpravit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemRowPolozkaUpravit.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaDataOpravit()
        End If
    End Sub

    Private Sub pbBarButtonItemRowPolozkaStorno_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemRowPolozkaStorno.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaStorno()
        End If
    End Sub

    Private Sub pbBarButtonItemRowZlavaIndividualna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemRowZlavaIndividualna.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaZlavaIndividualnaPridat()
        End If
    End Sub

    Private Sub pbBarButtonItemRowZlavaMnozstevna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemRowZlavaMnozstevna.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaZlavaMnozstevnaPridat()
        End If
    End Sub

    Private Sub pbBarSubItemRowZlavaZmrazit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarSubItemRowZlavaZmrazit.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaZlavaZmrazit()
        End If
    End Sub

    Private Sub pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            PolozkaZlavaVsetkyVymazat()
        End If
    End Sub


    Private Sub pbBarButtonItemSummaryMedzisucet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemSummaryMedzisucet.ItemClick
        ' The displayed value is the total minus the individual-discount entitlement; for example
        ' 100 and 10 show 90.
        Fiscal.DisplayMedziSucet(Me.Paragon.Celkom - Me.Paragon.ZlavaIndividualnaNarok, "Medzisúčet")
    End Sub

    Private Sub pbBarButtonItemSummaryZasuvka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemSummaryZasuvka.ItemClick
        Fiscal.ZasuvkaOtvorit()
    End Sub

    ''' <summary>
    ''' One handler serves all nine price items. The item name picks the price level, and a name
    ''' that matches none leaves Žiadna_cena, which ends the handler. Only after that is the lock
    ''' checked, and a locked receipt ends it too.
    ''' </summary>
    Private Sub pbBarButtonItemCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemCenyP1.ItemClick, pbBarButtonItemCenyP2.ItemClick, pbBarButtonItemCenyP3.ItemClick, pbBarButtonItemCenyP4.ItemClick, pbBarButtonItemCenyP5.ItemClick, pbBarButtonItemCenyP6.ItemClick, pbBarButtonItemCenyP7.ItemClick, pbBarButtonItemCenyP8.ItemClick, pbBarButtonItemCenyN.ItemClick
        Dim cenovaHladina = Data.eCenoveHladiny.Žiadna_cena

        Dim sendr = CType(e.Item, DevExpress.XtraBars.BarButtonItem)

        Select Case sendr.Name
            Case Me.pbBarButtonItemCenyP1.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_1
            Case Me.pbBarButtonItemCenyP2.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_2
            Case Me.pbBarButtonItemCenyP3.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_3
            Case Me.pbBarButtonItemCenyP4.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_4
            Case Me.pbBarButtonItemCenyP5.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_5
            Case Me.pbBarButtonItemCenyP6.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_6
            Case Me.pbBarButtonItemCenyP7.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_7
            Case Me.pbBarButtonItemCenyP8.Name
                cenovaHladina = Data.eCenoveHladiny.Cena_8
            Case Me.pbBarButtonItemCenyN.Name
                cenovaHladina = Data.eCenoveHladiny.Nákupná_cena
        End Select

        If cenovaHladina = Data.eCenoveHladiny.Žiadna_cena Then Exit Sub

        If BlocekZamknuty() Then Exit Sub

        PolozkyZmenaCenyOtazka(cenovaHladina, False)
    End Sub


    Private Sub pbBarButtonItemUserPoznamka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserPoznamka.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekPoznamkaPridat()
        End If
    End Sub


    Private Sub pbBarButtonItemUserIdentifikator_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserIdentifikator.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekIdentifikatorPridat()
        End If
    End Sub

    Private Sub pbBarButtonItemUserZlavaZmrazit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserZlavaZmrazit.ItemClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            BlocekZmrazitZlavyOznacene()
        End If
    End Sub

    Private Sub pbBarButtonItemUserZlavaZmrazitVsetko_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarButtonItemUserZlavaZmrazitVsetko.ItemClick
        ' This item runs without the edit-button gate that the marked-items variant above uses.
        BlocekZmrazitZlavyVsetko()
    End Sub

    Private Function DajCriteriaNeplatnaKarta() As DevExpress.Data.Filtering.CriteriaOperator
        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.NezobrazovatNeplatneKartyPriVybere Then
            ' NameOf keeps the property name in the filter text in step with tKarta, giving the
            ' expression "PlatnostKarty <> 1". When the setting is off, Nothing is returned and no
            ' filter is applied.
            Return DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} <> {1}", NameOf(tKarta.PlatnostKarty), 1))
        Else
            Return Nothing
        End If
    End Function

    Private Sub pbBarStaticItemZakaznickaKarta_ItemDoubleClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarStaticItemZakaznickaKarta.ItemDoubleClick
        ' Double-click opens card selection without any button gate.
        BlocekZakaznickaKartaVybrat()
    End Sub

    Private Sub pbBarStaticItemZlava_ItemDoubleClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles pbBarStaticItemZlava.ItemDoubleClick
        If Me.pbSimpleButtonPolozkaUpravit.Enabled Then
            ' Removing the individual discount needs a Yes answer in addition to the enabled edit
            ' button.
            If Info.Yn({"Zrušiť individuálnu zľavu?"}) Then
                BlocekZlavaIndividualnaVymazat()
            End If
        End If
    End Sub

#End Region

#Region "Layout"

    Private Sub pbLayoutControlHlavne_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles pbLayoutControlHlavne.LayoutUpgrade
        ' The layout upgrade is handed to LayoutUpgradeReset together with the sender and its
        ' event args.
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

End Class
End Namespace
