Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel

''' <summary>
''' V hlavičke sa používajú objekty XpoEcoSunBase (zaznamová úroveň).
''' V položkách sa používajú objekty tPolBase (odvodené od zaznamovej úrovne).
''' </summary>
Public Class uPanelGridPolCPD
    Inherits uPanelGrid

    ''' <summary>
    ''' Zazanamenaný doklad obsahuje ItemCount = 0.
    ''' </summary>
    Public ReadOnly Property EditDoklad() As tDoklad
        Get
            Return DirectCast(ParentObject, tDoklad)
        End Get
    End Property

    ''' <summary>
    ''' Ak sa v grade nenachádza žiadna položka, vráti nothing (EditPolozky vracia NewPolozka).
    ''' </summary>
    Public ReadOnly Property EditPolozka() As tPol
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return DirectCast(FocusedObject, tPol)
            End If
        End Get
    End Property

    Public Sub New()

        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' Ak má užívateľ nastavené 'Triedit položky vždy podľa poradia'
    ''' tak sa v móde Novy a Edit bude doklad vždy triediť podľa poradia.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        Dim oNastaveniaFenrevel As NastaveniaFenrevel = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia
        If oNastaveniaFenrevel.UzivatelOasis.TrieditPolozkyVzdyPodlaPoradia _
                And (Me.Rezim = ePanelRezim.ePrNovy Or Me.Rezim = ePanelRezim.ePrEdit) Then

            uPanelSortGrid.ZapniVlastneUtriedenie(Me.GridView, True, "PoradieRiadku", True, False, DevExpress.Data.ColumnSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Zobrazenie prehľadov karty umožníme aj cez číselné klávesy.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Shift Then
            If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 Then
                ' Digit keys without Ctrl or Shift open the overview with the same number, e.g.
                ' Keys.D3 - Keys.D0 = 3. Any digit 0-9 is passed on, not only those with menu
                ' items.
                Me.UkazPrehladyKarty(CInt(e.KeyCode - Keys.D0))

            ElseIf e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                ' The numeric keypad maps the same way, so NumPad9 gives 9, like the "Zobraziť
                ' pohyby za sklady a obdobie" item.
                Me.UkazPrehladyKarty(CInt(e.KeyCode - Keys.NumPad0))
            End If
        End If
    End Sub

    Private Sub BarButtonItemZobrazitPrehlady_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick
        ' These numbers match the shortcut digits shown on the menu items: 1, 2, 3 and 9.
        Me.UkazPrehladyKarty(1)
    End Sub

    Private Sub BarButtonItemZobrazitPrehlad_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick
        Me.UkazPrehladyKarty(2)
    End Sub

    Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick
        Me.UkazPrehladyKarty(3)
    End Sub

    Private Sub BarButtonItemZobrazitPohybAdv_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPohybAdv.ItemClick
        Me.UkazPrehladyKarty(9)
    End Sub

    Private Sub UkazPrehladyKarty(ByVal lPrehladCislo As Integer)
        ' With no focused item, e.g. an empty grid, neither the keys nor the menu items open
        ' anything.
        If Me.EditPolozka Is Nothing Then
            Return
        End If

        If Not oAplikaciaData Is Nothing Then

            Dim lMesiac As Integer
            ' In a calendar year the month comes from the document date; otherwise it is the
            ' document's period month. The calendar branch casts ParentObject to tDokladFenrevelShop,
            ' so any other parent type throws here.
            If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                lMesiac = DirectCast(Me.ParentObject, tDokladFenrevelShop).Datum.Month
            Else
                lMesiac = DirectCast(Me.ParentObject, tDoklad).ObdobieMesiac
            End If

            Dim oFormPrehlady As FormKartaPrehlady = New FormKartaPrehlady(oAplikaciaWin, Me.EditPolozka.SkladKarta, lMesiac, Me)

            oFormPrehlady.UkazPrehladyKarty(lPrehladCislo)
        End If

    End Sub

    Private Overloads Sub oStlpceHelper_FieldFormatSet(ByVal Stlpec As String, ByVal SunFormat As eFormatField, ByRef Format As String) Handles oStlpceHelper.FieldFormatSet
        ' Only fields formatted as eFfProcentDPH are changed. If the document is neither a sale
        ' nor a purchase, the format passed in stays.
        If SunFormat = eFormatField.eFfProcentDPH Then
            'zlavnena cena bez DPH - opatrime ju rovnakym formatom ako ceny s DPH pri predaji a nakupe (blizsie pozri triedu uPanelGridPol)
            If DirectCast(ParentObject, tDokladFenrevelShop).TpohPredaj Then
                Format = oAplikaciaData.SpolocneAppData.FormatDict(eFormatField.eFfCenaExcPredDPH)
            ElseIf DirectCast(ParentObject, tDokladFenrevelShop).TpohNakup Then
                Format = oAplikaciaData.SpolocneAppData.FormatDict(eFormatField.eFfCenaExcNakDPH)
            End If
        End If
    End Sub

End Class
End Namespace
