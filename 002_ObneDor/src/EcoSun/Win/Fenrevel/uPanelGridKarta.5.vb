' Supplies the warehouse chooser and the start-up wiring of a stock-card grid panel.
' DajPovoleneSklady returns the allowed-warehouse string for the user or the shop, and
' DajZoznamSkladov uses it to build the chooser's list. PoInit sets the card character and the
' warehouse filter before the price selector is marked started and its grid refresh is enabled. It
' also hides or disables toolbar items by licence, visibility and margin access, and seeds the
' date values. Other members open the bulk-change dialog, relay warehouse changes from the toolbar
' helper and switch the panel to view-only or sale mode.
Option Strict Off
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Win.ucExtraPanels
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Resources
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

    ''' <summary>
    ''' Získa zoznam skladov aj zakodované možnosti autorizácie na sklady
    ''' </summary>
    ''' <param name="uow">unitofwork</param>
    ''' <param name="ZakazZmenySkladu">Ak true a zároveň je nastavená nejaký sklad, tak ak nemá povolenie na zmenu skladiek. Tak zoznam bude obmedzený len na dany sklad</param>
    ''' <param name="RezimAplikacia">Ide o obyčajne rozdielnenie medzi eShopom a Oasis-om</param>
    ''' <returns>zoznam skladov</returns>
    Public Shared Function DajZoznamSkladov(ByVal SkladOid As Guid, ByVal Uow As UnitOfWorkEcoSun, Optional ByVal ZakazZmenySkladu As Boolean = False, Optional ByVal RezimAplikacia As eAplikaciaTyp = eAplikaciaTyp.Fenrevel) As Collections.Generic.List(Of ListSklad)
        ' The result always starts with one "all warehouses" entry, followed by each matched
        ' warehouse, so its count is one more than the number matched.
        Dim items = New List(Of ListSklad)
        Dim itemVsetky As ListSklad
        Dim xpql = New DevExpress.Xpo.XPQuery(Of tSklad)(Uow)
        Dim Skladiky As IEnumerable
        Dim lSklady As String = DajPovoleneSklady(Uow, RezimAplikacia)

        ' A fixed warehouse wins over any allowed list: the query returns just that record,
        ' unsorted, though the "all" entry is still added first.
        If SkladOid <> Guid.Empty And ZakazZmenySkladu Then
            ' znamená že ostáva vybraný sklad
            Skladiky = xpql.Where(Function(f) f.Oid = SkladOid).Select(Function(f) New With {f.Oid, f.Cislo, f.Nazov, f.Neviazany}).ToList

        Else

            ' An empty allowed string means no restriction, so every warehouse is listed, ordered
            ' by number.
            If lSklady.IsEmpty Then
                Skladiky = xpql.OrderBy(Function(f) f.Cislo).Select(Function(f) New With {f.Oid, f.Cislo, f.Nazov, f.Neviazany}).ToList
            Else
                ' Matching is a substring test on the allowed string. In eShop mode a warehouse
                ' whose Cislo is 02 is kept if the text "02" occurs anywhere in it. Other modes
                ' look for the warehouse Oid's text instead.
                If RezimAplikacia = eAplikaciaTyp.eShop Then
                    Skladiky = xpql.OrderBy(Function(f) f.Cislo).Where(Function(f) lSklady.Contains(f.Cislo)).Select(Function(f) New With {f.Oid, f.Cislo, f.Nazov, f.Neviazany}).ToList
                Else
                    Skladiky = xpql.OrderBy(Function(f) f.Cislo).Where(Function(f) lSklady.Contains(f.Oid.ToString)).Select(Function(f) New With {f.Oid, f.Cislo, f.Nazov, f.Neviazany}).ToList
                End If
            End If

        End If
        ' The "all" entry's Oid shows whether a restriction applies: Guid.Empty when unrestricted,
        ' and the parsed GUID_VSETKY when an allowed list is in force.
        If lSklady.IsEmpty Then
            itemVsetky = New ListSklad
            itemVsetky.Cislo = "(Všetky sklady)"
            itemVsetky.Oid = Guid.Empty
            itemVsetky.Vsetky = True
            ' pridanie prázdneho
            items.Add(itemVsetky)
        Else
            itemVsetky = New ListSklad
            itemVsetky.Cislo = "(Všetky sklady)"
            itemVsetky.Oid = Guid.Parse(GUID_VSETKY)
            itemVsetky.Vsetky = True
            ' pridanie prázdneho
            items.Add(itemVsetky)
        End If


        ' Skladiky is a non-generic IEnumerable of anonymous objects, so item.Cislo and the other
        ' members resolve by late binding, which Option Strict Off permits.
        For Each item In Skladiky
            itemVsetky = New ListSklad
            itemVsetky.Cislo = item.Cislo
            itemVsetky.Nazov = item.Nazov
            itemVsetky.Oid = item.Oid
            itemVsetky.Neviazany = item.Neviazany
            items.Add(itemVsetky)
        Next

        Return items

    End Function

    ''' <summary>
    ''' Returns String.Empty for "no restriction". That happens when the Kaktus flag is set or the
    ''' matching setting is empty. Otherwise it returns the shop group's list in eShop mode, or the
    ''' Oasis user's allowed warehouses in other modes.
    ''' </summary>
    Public Shared Function DajPovoleneSklady(ByVal uow As UnitOfWorkEcoSun, ByVal RezimAplikacia As eAplikaciaTyp) As String
        Dim lSklady As String = String.Empty
        If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
            Return String.Empty
        Else
            If RezimAplikacia = eAplikaciaTyp.eShop Then
                If Not uow.AplikaciaDataEcoSun.Nastavenia.SkupinaShop.ZoznamSkladov.IsEmpty Then
                    lSklady = uow.AplikaciaDataEcoSun.Nastavenia.SkupinaShop.ZoznamSkladov
                End If
            Else
                If Not uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.IsEmpty Then
                    lSklady = uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady
                End If
            End If
            Return lSklady
        End If
    End Function

    ''' <summary>
    ''' The progress handler is attached only while the recalculation runs and is detached after it
    ''' returns, so repeated calls do not stack handlers on the same event.
    ''' </summary>
    Public Shared Sub PrepocetPoslednejNakupnejCeny(ByVal oAplikaciaData As AplikaciaDataEcosun)
        Dim pr = New PrepoctyOasis(oAplikaciaData)
        AddHandler pr.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        pr.PrepocetPoslednejNakupnejCeny()
        RemoveHandler pr.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub
    Private Sub BarButtonItemPrepocetObj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetObj.ItemClick
        Me.PrepocetObjednavok(Me.oAplikaciaData)
    End Sub

    ''' <summary>
    ''' Guid.Empty is ignored here, so this setter cannot clear the selection;
    ''' NastavHodnotyFilterSkladu resets it by calling the helper directly.
    ''' </summary>
    Public WriteOnly Property SkladGetCmatOid() As Guid
        ' vybrat danom sklad a neskor Skladiky dlhsi zoznam
        Set(ByVal value As Guid)
            If value.Equals(Guid.Empty) Then Return
            Me.VyberSkladuHelper.NastavVybranySklad(value)
        End Set
    End Property
    Public Overrides Sub PoInit()

        ' The returned text is discarded; only reading the helper property before the base
        ' initialisation matters.
        Me.VyberSkladuHelper.ToString()

        ' The variant helper is created before MyBase.PoInit runs.
        VyberTypVariantov = New VyberVariantovToolbarHelper(Me, BarEditItemVarianty, ADE)
        MyBase.PoInit()

        ' A warehouse passed in the price parameters takes effect only when grid settings are
        ' suppressed and the Oid is not empty.
        If Not Me.ParametrePreCeny Is Nothing Then
            If ParametrePreCeny.PotlacitNastavenieGridu And ParametrePreCeny.OidSkladu <> Guid.Empty Then
                loidsklad = ParametrePreCeny.OidSkladu
            End If
        End If

        If Me.ObjectType Is GetType(tKartaSkladova) Then
            ' pridane v poinit lebo sa tu vlana aplikuje filter ktory by bol prepísaný vyberom ceny a tým aj použitý skôr 
            Charakter = eCharakterKarty.Skladová
        ElseIf Me.ObjectType Is GetType(tKartaNeskladova) Then
            Charakter = eCharakterKarty.Neskladová
        ElseIf Me.ObjectType Is GetType(tKartaObal) Then
            Charakter = eCharakterKarty.Obal
        ElseIf Me.ObjectType Is GetType(tKartaKomis) Then
            Charakter = eCharakterKarty.Komis
        End If

        ' The filter is applied after Charakter is set, so it uses the card type matched above.
        NastavFilterSkladu()

        ' The price selector is marked started, and its grid refresh is enabled, only after the
        ' character and warehouse filter are in place.
        UzNastartoval = True
        VyberTypuCeny1.UzNastartoval = UzNastartoval

        If Not Me.ParametrePreCeny Is Nothing Then
            If Me.ParametrePreCeny.ZakazZmenySkladu Then
                BarEditItemSklad.Enabled = False
            End If
            If Me.ParametrePreCeny.PotlacitNastavenieGridu Then
                Me.ParametrePreCeny.CenaVypocet = Me.ParametrePreCeny.CenaVypocet
                Me.VyberTypuCeny1.zakazVybery()
            End If
        End If

        VyberTypuCeny1.ZapniRefreshGridu()

        ' Serial-number functions need both the module's visibility and a licence other than Mini.
        MamVc = Me.oAplikaciaData.DajViditelnost("FenrevelModulyVyrCisla") And Not Licencie.Mini

        If MamVc = False Then
            Me.BarButtonVyrobneCisla.Visibility = BarItemVisibility.Never
        End If

        ' Users who may not see margin lose the views that show prices or margins. Labels stay
        ' enabled under Tormero.
        If Me.oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Pristup_ZAKAZANY Then
            Me.BarButtonItemPociatocnyStav.Enabled = False
            Me.BarButtonItemZobrazitPrehlady.Enabled = False
            Me.BarButtonItemZobrazitPrehlad.Enabled = False
            Me.BarButtonItemZobrazitPriemCeny.Enabled = False
            Me.BarButtonItemZobrazitPohybyAdv.Enabled = False
            If oAplikaciaData.SpolocneAppData.Tormero Then
                Me.BarButtonItemEtikety.Enabled = True
            End If

        End If

        Me.BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        Dim lNastavenieUzivat As tNastaveniaOasisUzivatel = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis
        AktualizujDatumPoslednyPredaj()
        ' With no saved day the stock date becomes tomorrow. A saved day D becomes D plus one.
        AplikaciaData.StavKDatumu = If(lNastavenieUzivat.StavKDatumu = Nothing, Date.Today, lNastavenieUzivat.StavKDatumu).AddDays(1)
        NastavPredajZaPosledneDni()
        NastavStavKDatumu()


    End Sub

    Public Overrides Sub RefreshGrid()
        MyBase.RefreshGrid()
        ' Recomputing after each refresh keeps the last-sale window relative to the current day.
        AktualizujDatumPoslednyPredaj()
    End Sub

    Private Sub AktualizujDatumPoslednyPredaj()
        ' Subtracts the configured number of days from today; with 30 the date lands 30 days
        ' before today.
        AplikaciaData.DatumPoslednyPredaj = Date.Today.AddDays(ADE.Nastavenia.UzivatelOasis.PredajNaKartachDniDozadu * -1)
    End Sub

    Public Overrides Sub HromadnaZmena()

        ' The dialog is modal, and the form is disposed right after it closes.
        Dim HZForm As New HromadnaZmenaKarta(Me)
        HZForm.ShowDialog()
        HZForm.Dispose()

    End Sub

    Private Sub NastavHodnotyFilterSkladu()
        Me.VyberSkladuHelper.NastavVybranySklad(Guid.Empty)
    End Sub

    ''' <summary>
    ''' Relays the toolbar helper's warehouse change as this panel's own ZmenaSkladu event.
    ''' </summary>
    Private Sub ZmenaSkladuZToolbaru(lSkladOid As Guid) Handles _VyberSkladuHelper.ZmenaSkladu
        RaiseEvent ZmenaSkladu(lSkladOid)
    End Sub

    Public Overrides Sub ZapniLenPrezeranie()
        Me.BarButtonItemNovaKartaZKatalogu.Visibility = BarItemVisibility.Never
        MyBase.ZapniLenPrezeranie()
    End Sub

    ''' <summary>
    ''' RezimPredaja is set before view-only mode is applied. The two submenus are made visible
    ''' afterwards, so their visibility is the last value set.
    ''' </summary>
    Public Sub ZapniLenRezimPredaja()
        RezimPredaja = True
        ZapniLenPrezeranie()
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        BarSubItemDalsie.Visibility = BarItemVisibility.Always

    End Sub

    Public Overrides Sub InitAsParent(lQueryHelper As QueryHelper, luow As UnitOfWorkSun, lDataObjectType As Type, editForm As Type, lAplikaciaWin As AplikaciaWin, lparams As Object, Optional lLenPrehlad As Boolean = False, Optional ByVal DalsiPanel As Boolean = False)

        ' All arguments go to the base class unchanged.
        MyBase.InitAsParent(lQueryHelper, luow, lDataObjectType, editForm, lAplikaciaWin, lparams, lLenPrehlad, DalsiPanel)
    End Sub

End Class

End Namespace
