' Shows a dialog that compares the prices one catalogue card can get: its current price, the
' prices from the chosen price lists, and up to eight extra price levels from the global settings
' whose currency matches. The constructor stores the card, the unit of work and the selection
' mode, then builds the list at once from the CenyNaKarte object held in the unit of work's
' PomocnyObjekt. The Load handler closes the form if that list could not be built, and otherwise
' sets up the buttons and the price column. In selection mode, the chosen row's price and origin
' are returned through VybranaCena and VybranyPovod. Option Compare Text makes the currency-code
' comparisons below case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class PorovnanieCien
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Casts the base AplikaciaData to the EcoSun type; CType throws InvalidCastException if it
    ''' holds another type.
    ''' </summary>
    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lFocusedKarta As ObneDor.EcoSun.Data.tKarta, lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, lVyber As Boolean)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní metódy InitializeComponent().
        Me.Vyber = lVyber
        ' These fields must be set before Incializuj runs, because it reads all of them.
        Me.FocusedKarta = lFocusedKarta
        Me.Uow = lUow

        Me.Incializuj()
    End Sub

    Private AktCenyNaKarte As ObneDor.EcoSun.Data.CenyNaKarte
    Private FocusedKarta As ObneDor.EcoSun.Data.tKarta
    Private Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private Vyber As Boolean = False
    ''' <summary>
    ''' Decimal.MaxValue means no price was chosen; callers read this after the dialog closes.
    ''' </summary>
    Public VybranaCena As Decimal = Decimal.MaxValue
    Public VybranyPovod As ObneDor.EcoSun.Data.ePovodCeny = ObneDor.EcoSun.Data.ePovodCeny.Nedefinovaný

    Private Sub Incializuj()

        ' Builds nothing, leaving AktCenyNaKarte as Nothing, when the card or unit of work is
        ' missing or PomocnyObjekt is not a CenyNaKarte; the Load handler then closes the form.
        If Me.FocusedKarta IsNot Nothing And Me.Uow IsNot Nothing Then
            If Me.Uow.PomocnyObjekt IsNot Nothing Then
                If TypeOf Me.Uow.PomocnyObjekt Is CenyNaKarte Then
                    Me.AktCenyNaKarte = CType(Me.Uow.PomocnyObjekt, CenyNaKarte)
                    Dim tMJ = ""
                    If Me.FocusedKarta.Katalog.GetPocetMJ <> 1 Then
                        ' For example, a pack of 100 with unit code "ks" gives " za 100 ks"; a
                        ' pack of 1 leaves it empty.
                        tMJ = String.Format(" za {0} {1}", Me.FocusedKarta.Katalog.GetPocetMJ, Me.FocusedKarta.Katalog?.MJ?.Kod & "")
                    End If

                    Me.Text = Me.FocusedKarta.Katalog.CisloNazov


                    Dim Zoznam As New List(Of ObneDor.EcoSun.Data.CenyNaKarte.CennikItem)

                    ' DajNajlepsiuCenu is called before the header text and lCenaZKarty are read
                    ' below.
                    Dim tCena = Me.AktCenyNaKarte.DajNajlepsiuCenu(Me.FocusedKarta, ObneDor.EcoSun.Data.tCennik.eTypCennika.Na_zákazníka)


                    ' The placeholders are used out of order. The currency falls back to the
                    ' domestic currency's code when KodMenyZaCenu is null or empty.
                    Me.BTextEdit1.Text = String.Format("{0}{3}, Mena: {2}, Platnosť: {1}", Me.AktCenyNaKarte.PouzitaCenaZCennika.Nazov, Me.AktCenyNaKarte.PouzitaCenaZCennika.Platnost, IIf(Not String.IsNullOrEmpty(Me.AktCenyNaKarte.KodMenyZaCenu), Me.AktCenyNaKarte.KodMenyZaCenu, Me.ADE.Nastavenia.Global.DomacaMena.KodMeny), tMJ)
                    Zoznam.Add(Me.AktCenyNaKarte.lCenaZKarty)
                    If Me.AktCenyNaKarte.ZoznamVybranychCennikov IsNot Nothing Then
                        For Each Polozka As ObneDor.EcoSun.Data.CenyNaKarte.CennikItem In Me.AktCenyNaKarte.ZoznamVybranychCennikov
                            ' Price lists with a zero price are left out of the comparison.
                            If Polozka.CenaCennikova <> 0 Then
                                Zoznam.Add(Polozka)
                            End If
                        Next
                    End If

                    'cezde môžeme pridať prípadne ďalšie ceny do zoznamu, ktore hladáme 
                    Dim tKarta = Me.AktCenyNaKarte.Clone()
                    ' The extra levels are computed on the object returned by Clone, so the level
                    ' and flag that PridajDalsiuCenu sets are written there, not to
                    ' AktCenyNaKarte.
                    With Me.ADE.Nastavenia.GlobalOasis
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny1, .MenaCeny1, eCenoveHladiny.Cena_1, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny2, .MenaCeny2, eCenoveHladiny.Cena_2, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny3, .MenaCeny3, eCenoveHladiny.Cena_3, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny4, .MenaCeny4, eCenoveHladiny.Cena_4, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny5, .MenaCeny5, eCenoveHladiny.Cena_5, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny6, .MenaCeny6, eCenoveHladiny.Cena_6, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny7, .MenaCeny7, eCenoveHladiny.Cena_7, Zoznam)
                        Me.PridajDalsiuCenu(tKarta, .CharakterCeny8, .MenaCeny8, eCenoveHladiny.Cena_8, Zoznam)
                    End With


                    Me.GridControl1.DataSource = Zoznam
                End If

            End If
        End If

    End Sub

    Private Sub PridajDalsiuCenu(ByVal DalsieCeny As ObneDor.EcoSun.Data.CenyNaKarte, ByVal charakterCeny As eCharakterCeny, ByVal mena As ObneDor.EcoSun.Data.tMena, ByVal hladina As eCenoveHladiny, ByVal lZoznamCennikov As List(Of ObneDor.EcoSun.Data.CenyNaKarte.CennikItem))
        ' Skips levels marked as unused and the level already in effect, whose price is already in
        ' the list as the card price.
        If charakterCeny = eCharakterCeny.Nepoužívať Or Me.AktCenyNaKarte.CenovaHladina = hladina Then Exit Sub
        If Me.JeZhodnaMena(mena) = False Then Exit Sub
        DalsieCeny.CenovaHladina = hladina
        ' The extra level is priced with NechcemCennik set; a result of zero adds no row.
        DalsieCeny.NechcemCennik = True
        Dim tNovejsia = DalsieCeny.DajNajlepsiuCenu(Me.FocusedKarta, ObneDor.EcoSun.Data.tCennik.eTypCennika.Na_zákazníka)
        If tNovejsia <> 0 Then
            lZoznamCennikov.Add(DalsieCeny.lCenaZKarty)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when both sides count as domestic. Otherwise, a Nothing currency matches only
    ''' an empty card currency code, and a given currency matches when its code equals the card's
    ''' code. For example, card code "usd" and level code "USD" match under Option Compare Text.
    ''' </summary>
    Private Function JeZhodnaMena(ByVal mena As ObneDor.EcoSun.Data.tMena) As Boolean

        Dim LeviJeNulova As Boolean = False
        Dim PraviJeNulova As Boolean = False

        ' And binds tighter than OrElse: the card side is domestic when its code is empty and
        ' there is no domestic currency, or when its code equals the domestic code.
        If Me.AktCenyNaKarte.KodMenyZaCenu.IsEmpty And Me.ADE.Nastavenia.Global.DomacaMena Is Nothing OrElse Me.AktCenyNaKarte.KodMenyZaCenu = Me.ADE.Nastavenia.Global?.DomacaMena.KodMeny Then LeviJeNulova = True
        If mena Is Nothing OrElse mena?.KodMeny = Me.ADE.Nastavenia.Global?.DomacaMena.KodMeny Then PraviJeNulova = True

        If LeviJeNulova = True And PraviJeNulova = True Then
            Return True
        Else
            If mena Is Nothing Then
                If Me.AktCenyNaKarte.KodMenyZaCenu.IsEmpty Then
                    Return True
                Else
                    Return False
                End If
            Else
                If Me.AktCenyNaKarte.KodMenyZaCenu.IsEmpty Then
                    Return False
                Else
                    If Me.AktCenyNaKarte.KodMenyZaCenu = mena.KodMeny Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
        End If
    End Function

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub PorovnanieCien_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' AktCenyNaKarte is still Nothing here when Incializuj found no usable CenyNaKarte.
        If Me.AktCenyNaKarte Is Nothing Or Me.FocusedKarta Is Nothing Or Me.Uow Is Nothing Then
            Me.Close()
            Exit Sub
        End If

        ' The two layout items are toggled so that exactly one of them is visible, depending on
        ' selection mode.
        If Vyber Then
            Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Takes the rounding setting for sale prices, turns it into a mask, and uses that mask as
        ' the grid's numeric format string.
        Dim tFormat = DataSpolFun.NastavFormatCenyDajMasku(Me.ADE.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, "")
        Dim tnieco = SpolFun.NastavFormatCisla(CInt(tFormat))

        Dim tMJ = ""
        If Me.FocusedKarta.Katalog.GetPocetMJ <> 1 Then
            tMJ = String.Format("(za {0} {1})", Me.FocusedKarta.Katalog.GetPocetMJ, Me.FocusedKarta.Katalog?.MJ?.Kod & "")
        End If

        Dim Stlpec1 As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView1.Columns("CenaCennikova")
        If Stlpec1 IsNot Nothing Then
            ' For example, with currency "EUR" and a pack of 100 "ks", the caption reads "Cena EUR
            ' (za 100 ks)".
            Stlpec1.Caption = String.Concat("Cena ", Me.AktCenyNaKarte.KodMenyZaCenu, " ", tMJ)
            Stlpec1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Stlpec1.DisplayFormat.FormatString = tnieco
        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.VyberHodnotZoZobrazenia()
    End Sub

    Private Sub VyberHodnotZoZobrazenia()
        ' Resetting the value first means a stale earlier choice is never returned.
        Me.VybranaCena = Decimal.MaxValue
        If Me.GridView1.SelectedRowsCount > 0 Then
            ' Only the first selected row is used.
            Dim tDecimalValue As Decimal = CType(Me.GridView1.GetRowCellValue(Me.GridView1.GetSelectedRows()(0), "CenaCennikova"), Decimal)
            Me.VybranaCena = tDecimalValue
            Me.VybranyPovod = CType(Me.GridView1.GetRow(Me.GridView1.GetSelectedRows()(0)), CenyNaKarte.CennikItem).DajPovodCeny()
            Me.DialogResult = DialogResult.OK
        End If
        If Me.VybranaCena = Decimal.MaxValue Then
            ' With no row selected, DialogResult is set to Cancel; on a modal form this closes it.
            Me.DialogResult = DialogResult.Cancel
        Else
            Me.Close()
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Me.VyberHodnotZoZobrazenia()
    End Sub

    Private Sub GridControl1_KeyUp(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyUp
        ' Plain Enter triggers the selection; Alt+Enter and Ctrl+Enter are ignored, while
        ' Shift+Enter still counts.
        If e.Alt = False And e.Control = False And e.KeyCode = Keys.Enter Then
            Me.VyberHodnotZoZobrazenia()
        End If
    End Sub

End Class
End Namespace
