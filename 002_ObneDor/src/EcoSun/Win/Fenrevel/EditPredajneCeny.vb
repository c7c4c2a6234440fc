' Lets the user edit one price-list item's selling price for a single card, either as a markup
' percentage or as a price with or without VAT. The constructor reloads the edited card by Oid
' into a private unit of work and collection. On load, the form binds the price panel and makes
' editable only the price side that matches the price list's character. It then reads the card's
' reference price from a member chosen by the global markup settings and shows the item's price
' against it. Three fields (markup, primary price, counterpart price) are kept consistent through
' their Validated handlers, and after saving the edited price is exposed through CenaDPH or
' CenaBez.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Fenrevel
Public Class EditPredajneCeny

    ''' <summary>
    ''' Both come from the item passed to the constructor; Cennik.Charakter decides which price side
    ''' is primary in every calculation below.
    ''' </summary>
    Private ReadOnly Cennik As tCennik
    Private ReadOnly CennikPolozka As tCennikPolozka
    ''' <summary>
    ''' Private unit of work; EditKarta is the edited object found again by Oid inside it, and
    ''' EditKolekcia holds just that one object.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly EditKolekcia As XPCollectionSun
    Private ReadOnly EditKarta As XPObjectObneDor

    ''' <summary>
    ''' The card's reference prices and VAT rate, set once in InicializaciaCeny; they are the
    ''' baseline the markup is measured against.
    ''' </summary>
    Private ReadOnly Property KartaCenaDPH As Decimal
    Private ReadOnly Property KartaCenaBez As Decimal
    Private ReadOnly Property KartaSadzbaDPH As tDphSadzba

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Filled in AfterSave; only the side matching the price list's character gets a value, the
    ''' other stays 0.
    ''' </summary>
    Public ReadOnly Property CenaDPH As Decimal
    Public ReadOnly Property CenaBez As Decimal

    ''' <summary>
    ''' Konštrukotr pre Designer
    ''' </summary>
    Public Sub New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New(lEDP As EditDetailParametre, pEditCennikPolozka As tCennikPolozka)

        MyBase.New(lEDP)
        InitializeComponent()
        'Loadovanie docu

        Cennik = pEditCennikPolozka.Cennik
        CennikPolozka = pEditCennikPolozka
        Uow = New UnitOfWorkEcoSun(ADE)
        ' Loads the edited object through Uow by its Oid rather than using lEDP.EditObject
        ' directly, so edits go through this form's own unit of work.
        EditKarta = CType(Uow.FindObject(lEDP.EditObjectType, CriteriaOperator.Parse("Oid = ?", lEDP.EditObject.Oid)), XPObjectObneDor)
        EditKolekcia = New XPCollectionSun(Uow, lEDP.EditObjectType, False)

        EditKolekcia.Add(EditKarta)

    End Sub

    ''' <summary>
    ''' Runs the price setup only after the panel is bound, because InicializaciaCeny reads
    ''' PanelCeny.JeSkladNeviazany and PanelCeny.SadzbaDPH.
    ''' </summary>
    Private Sub EditPredajneCeny_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Nie in design mode
        If Systemove.IsDesignMode Then Return

        PanelCeny.Nabinduj(Me)
        PanelCeny.BLayoutControlPredajneCeny.ZmenReadOnlyAllControls(EditMod.Reading)


        InicializaciaDesign()
        InicializaciaCeny()

    End Sub

    Private Sub EditPredajneCeny_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Focuses the markup field with its text selected, so typing replaces the value.
        BCalcEditPrirazka.Select()
        BCalcEditPrirazka.SelectAll()

    End Sub

    Private Sub InicializaciaDesign()

        SimpleLabelItemCenaCennik.Text = Cennik.Nazov

        BCalcEditCenaSDph.ReadOnly = False
        BCalcEditCenaSDph.TabStop = True

        BCalcEditCenaBezDph.ReadOnly = False
        BCalcEditCenaBezDph.TabStop = True

        ' Retail lists edit only the price with VAT, and wholesale lists edit only the price
        ' without VAT; any other character leaves both fields editable.
        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                BCalcEditCenaBezDph.ReadOnly = True
                BCalcEditCenaBezDph.TabStop = False
            Case tCennik.eCharakterCennika.Veľkoobchodný
                BCalcEditCenaSDph.ReadOnly = True
                BCalcEditCenaSDph.TabStop = False
        End Select

    End Sub

    Private Sub InicializaciaCeny()

        ' Suffix "Neviazana" selects the unbound-store members; the "Katalog." prefix reads
        ' through the related catalog object unless the edited object is itself a tKatalog or the
        ' store is unbound.
        Dim lNeviazana As String = If(PanelCeny.JeSkladNeviazany, "Neviazana", String.Empty)
        Dim lKatalog As String = If(TypeOf (EditObject) Is tKatalog OrElse PanelCeny.JeSkladNeviazany, String.Empty, "Katalog.")

        Dim lMemberCelaBez As String
        Dim lMemberCelaSDph As String
        ' Vsetky maps to level 1; any other value is used as the level number, and numbers outside
        ' 1 to 8 fall back to the PrirazkaCeny1 setting.
        Dim lPriradenaHladina As Integer = If(Cennik.PlatiPreCenu = tCennik.eHladina.Vsetky, 1, Cennik.PlatiPreCenu)
        Dim lJePrimaCena As eCenoveHladiny

        'Vyberiem prihodnu prirazku
        Select Case lPriradenaHladina
            Case 1 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny1
            Case 2 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny2
            Case 3 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny3
            Case 4 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny4
            Case 5 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny5
            Case 6 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny6
            Case 7 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny7
            Case 8 : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny8
            Case Else : lJePrimaCena = ADE.Nastavenia.GlobalOasis.PrirazkaCeny1
        End Select

        ' Maps the configured price level to member names, e.g. Cena_3 with a bound store on a
        ' non-catalog object gives "Katalog.CenaBezDph3", and with an unbound store gives
        ' "CenaBezDph3Neviazana".
        Select Case lJePrimaCena
            Case eCenoveHladiny.Cena_1
                lMemberCelaBez = String.Format("CenaBezDph1{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph1{0}", lNeviazana)
            Case eCenoveHladiny.Cena_2
                lMemberCelaBez = String.Format("CenaBezDph2{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph2{0}", lNeviazana)
            Case eCenoveHladiny.Cena_3
                lMemberCelaBez = String.Format("CenaBezDph3{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph3{0}", lNeviazana)
            Case eCenoveHladiny.Cena_4
                lMemberCelaBez = String.Format("CenaBezDph4{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph4{0}", lNeviazana)
            Case eCenoveHladiny.Cena_5
                lMemberCelaBez = String.Format("CenaBezDph5{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph5{0}", lNeviazana)
            Case eCenoveHladiny.Cena_6
                lMemberCelaBez = String.Format("CenaBezDph6{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph6{0}", lNeviazana)
            Case eCenoveHladiny.Cena_7
                lMemberCelaBez = String.Format("CenaBezDph7{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph7{0}", lNeviazana)
            Case eCenoveHladiny.Cena_8
                lMemberCelaBez = String.Format("CenaBezDph8{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph8{0}", lNeviazana)
            Case eCenoveHladiny.Nákupná_cena
                lMemberCelaBez = String.Format("CenaNakupBezDph{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaNakupSDph{0}", lNeviazana)
            Case eCenoveHladiny.Nákupná_cena_s_ON
                lMemberCelaBez = String.Format("CenaNakupBezDphOn{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaNakupSDphOn{0}", lNeviazana)
            ' The average price uses one member for both sides, drops the unbound suffix, and
            ' restores the catalog prefix even for an unbound store.
            Case eCenoveHladiny.Priemerna
                lMemberCelaBez = "CenaPriem12"
                lMemberCelaSDph = "CenaPriem12"
                lKatalog = If(TypeOf (EditObject) Is tKatalog, String.Empty, "Katalog.")
                lNeviazana = String.Empty
            Case Else
                lMemberCelaBez = String.Format("CenaBezDph1{0}", lNeviazana)
                lMemberCelaSDph = String.Format("CenaDph1{0}", lNeviazana)
        End Select

        _KartaCenaBez = GetMemberCena(EditObject, String.Format("{0}{1}", lKatalog, lMemberCelaBez))
        _KartaCenaDPH = GetMemberCena(EditObject, String.Format("{0}{1}", lKatalog, lMemberCelaSDph))
        _KartaSadzbaDPH = PanelCeny.SadzbaDPH

        ' The average price is a price without VAT, so for retail the with-VAT baseline is
        ' derived: 100 at 20 % gives 100 * 1.2 = 120.
        If lJePrimaCena = eCenoveHladiny.Priemerna AndAlso Cennik.Charakter = tCennik.eCharakterCennika.Maloobchodný Then
            _KartaCenaDPH = _KartaCenaBez * ((_KartaSadzbaDPH.Percento / 100) + 1)
        End If

        ' Input masks follow the members of the assigned level lPriradenaHladina, not the level
        ' chosen for the reference price.
        NastavMaskuFormatPodlaFieldu(BCalcEditPrirazka, String.Format("{0}Prirazka{1}{2}", lKatalog, lPriradenaHladina, lNeviazana), EditKarta.GetType(), ADE)
        NastavMaskuFormatPodlaFieldu(BCalcEditCenaSDph, String.Format("{0}CenaDph{1}{2}", lKatalog, lPriradenaHladina, lNeviazana), EditKarta.GetType(), ADE)
        NastavMaskuFormatPodlaFieldu(BCalcEditCenaBezDph, String.Format("{0}CenaBezDph{1}{2}", lKatalog, lPriradenaHladina, lNeviazana), EditKarta.GetType(), ADE)

        NaplnCeny()

    End Sub

    ''' <summary>
    ''' A path with exactly one dot is read in two steps, so "Katalog.CenaDph2" reads Katalog and
    ''' then CenaDph2 on it; any other path is read as one member name, and a Nothing value converts
    ''' to 0.
    ''' </summary>
    Private Function GetMemberCena(pObject As XPObjectObneDor, pPole As String) As Decimal

        Dim lCena As Decimal

        If pPole.Split(New Char() {"."c}).Length = 2 Then
            Dim lSubObject = CType(pObject.GetMemberValue(pPole.Split(New Char() {"."c})(0)), XPObjectObneDor)
            lCena = Convert.ToDecimal(lSubObject.GetMemberValue(pPole.Split(New Char() {"."c})(1)))

        Else
            lCena = Convert.ToDecimal(pObject.GetMemberValue(pPole))
        End If

        Return lCena

    End Function

#Region "Ceny"

    ''' <summary>
    ''' Starts from the card's reference prices and replaces the editable side with the item's
    ''' stored price when that price is nonzero; a zero item price therefore shows the card price
    ''' with a markup of 0.
    ''' </summary>
    Private Sub NaplnCeny()

        Dim lCenaDph As Decimal = KartaCenaDPH
        Dim lCenaBez As Decimal = KartaCenaBez

        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                If CennikPolozka.CenaDph <> 0 Then lCenaDph = CennikPolozka.CenaDph
            Case tCennik.eCharakterCennika.Veľkoobchodný
                If CennikPolozka.CenaBezDph <> 0 Then lCenaBez = CennikPolozka.CenaBezDph
            Case Else
        End Select

        BCalcEditCenaSDph.EditValue = lCenaDph
        BCalcEditCenaBezDph.EditValue = lCenaBez

        ' The markup is computed from the primary side first, then the counterpart is derived from
        ' the primary side.
        VypocitajPercento()
        VypocitajCenuDruhu()

    End Sub

    ''' <summary>
    ''' Markup is new / old * 100 - 100, e.g. old 80 and new 100 give 25; if either price is 0 the
    ''' markup is set to 0, which also avoids dividing by zero. The result is rounded to 3 decimals,
    ''' away from zero.
    ''' </summary>
    Private Sub VypocitajPercento()

        Dim lPrirazka As Decimal
        Dim lCenaNova As Decimal
        Dim lCenaStara As Decimal

        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                lCenaNova = Convert.ToDecimal(BCalcEditCenaSDph.EditValue)
                lCenaStara = KartaCenaDPH
            Case tCennik.eCharakterCennika.Veľkoobchodný
                lCenaNova = Convert.ToDecimal(BCalcEditCenaBezDph.EditValue)
                lCenaStara = KartaCenaBez
        End Select


        If lCenaNova * lCenaStara = 0 Then
            lPrirazka = 0
        Else
            lPrirazka = ((100 * lCenaNova) / lCenaStara) - 100
        End If

        BCalcEditPrirazka.EditValue = Math.Round(lPrirazka, 3, MidpointRounding.AwayFromZero)

    End Sub

    ''' <summary>
    ''' Inverse of VypocitajPercento: the primary price is baseline * (1 + markup / 100), e.g. 80
    ''' with a markup of 25 gives 100.
    ''' </summary>
    Private Sub VypocitajCenu()

        Dim lCenaOld As Decimal
        Dim lCalcEdit As bCalcEdit = Nothing

        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                lCenaOld = KartaCenaDPH
                lCalcEdit = BCalcEditCenaSDph
            Case tCennik.eCharakterCennika.Veľkoobchodný
                lCenaOld = KartaCenaBez
                lCalcEdit = BCalcEditCenaBezDph
        End Select

        Dim lPrirazka As Decimal = Convert.ToDecimal(BCalcEditPrirazka.EditValue)

        lCalcEdit.EditValue = lCenaOld * ((lPrirazka / 100) + 1)

    End Sub

    ''' <summary>
    ''' Derives the non-editable side from the editable one using the card's VAT rate, e.g. retail
    ''' 120 at 20 % gives 100, and wholesale 100 gives 120; without a rate both sides are equal.
    ''' </summary>
    Private Sub VypocitajCenuDruhu()

        Dim lCena As Decimal
        Dim lNovaCena As Decimal
        Dim lSadzba As Decimal
        Dim lCalcEdit As bCalcEdit = Nothing

        If KartaSadzbaDPH IsNot Nothing Then lSadzba = KartaSadzbaDPH.Percento
        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                lCena = Convert.ToDecimal(BCalcEditCenaSDph.EditValue)
                lNovaCena = lCena / ((lSadzba / 100) + 1)
                lCalcEdit = BCalcEditCenaBezDph
            Case tCennik.eCharakterCennika.Veľkoobchodný
                lCena = Convert.ToDecimal(BCalcEditCenaBezDph.EditValue)
                lNovaCena = lCena * ((lSadzba / 100) + 1)
                lCalcEdit = BCalcEditCenaSDph
        End Select

        lCalcEdit.EditValue = lNovaCena

    End Sub

#End Region

    ''' <summary>
    ''' The primary price must be recomputed before the counterpart, because VypocitajCenuDruhu
    ''' reads the primary field.
    ''' </summary>
    Private Sub BCalcEditPrirazka_Validated(sender As Object, e As EventArgs) Handles BCalcEditPrirazka.Validated
        VypocitajCenu()
        VypocitajCenuDruhu()
    End Sub

    ''' <summary>
    ''' A changed price updates the markup against the card baseline and then refreshes the
    ''' counterpart price.
    ''' </summary>
    Private Sub BCalcEditCenaBezDph_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaBezDph.Validated
        VypocitajPercento()
        VypocitajCenuDruhu()
    End Sub

    Private Sub BCalcEditCenaSDph_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaSDph.Validated
        VypocitajPercento()
        VypocitajCenuDruhu()
    End Sub

    ''' <summary>
    ''' Resets both results first, so a price list with another character reports 0 for both.
    ''' </summary>
    Private Sub EditPredajneCeny_AfterSave() Handles Me.AfterSave

        _CenaDPH = 0
        _CenaBez = 0
        Select Case Cennik.Charakter
            Case tCennik.eCharakterCennika.Maloobchodný
                _CenaDPH = Convert.ToDecimal(BCalcEditCenaSDph.EditValue)
            Case tCennik.eCharakterCennika.Veľkoobchodný
                _CenaBez = Convert.ToDecimal(BCalcEditCenaBezDph.EditValue)
            Case Else
        End Select

    End Sub

End Class
End Namespace
