' Shows cash drawer records (tZasuvka) in a grid and runs fiscal printer actions on the focused
' record. Two bar filters, one for the register (DKP) and one for closure status, feed
' AplikovatFilter, which rebuilds the data source's fixed filter whenever either value changes. A
' record whose Stav is "U" is treated as closed: it cannot be edited, and it can be deleted only
' with Ctrl held. The servicing action zeroes the drawer balance by committing a closed,
' offsetting drawer record. Option Compare Text makes the Select Case string matches below
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridShopZasuvka

#Region "Helpers"
    Private ReadOnly Property EditZasuvka As tZasuvka
        Get
            Return VratEditZasuvka()
        End Get
    End Property

    ''' <summary>
    ''' Gets the focused record in one of two ways: through Data.GetFocusedDataObject for a LINQ
    ''' source, or from the focused view's FocusedRowHandle otherwise. The second way requires the
    ''' focused view to be a GridView, because CType throws on any other view type.
    ''' </summary>
    Private Function VratEditZasuvka() As tZasuvka
        Dim EditVysl As tZasuvka = Nothing

        If IsLinqDatasource Then
            EditVysl = CType(Me.Data.GetFocusedDataObject(GridView), tZasuvka)
        Else
            EditVysl = CType(Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tZasuvka)
        End If

        Return EditVysl

    End Function

    ''' <summary>
    ''' Builds two criteria and ANDs them into FixedFilterCriteria: od limits rows to one register
    ''' and ou limits them by whether a daily closure document exists. A Nothing operand stands for
    ''' "no restriction" on that part.
    ''' </summary>
    Private Sub AplikovatFilter(HodnotaDKP As String, UzatvoreneZaznamy As String)
        Dim od As CriteriaOperator = Nothing
        Dim ou As CriteriaOperator = Nothing

        ' With no DKP value, the method returns and the previous filter stays in force.
        If HodnotaDKP Is Nothing Then
            Exit Sub
        End If
        Dim zdrojDat As XPServerCollectionSourceSun = CType(MyBase.DataSource, XPServerCollectionSourceSun)
        If zdrojDat Is Nothing Then
            Exit Sub
        End If

        Dim dkp As String

        ' Without a configured fiscal register, no DKP criterion is built and the status bar item
        ' shows the setup error in red.
        If FiskalPokladna IsNot Nothing Then
            dkp = HodnotaDKP
            Select Case dkp
                Case "Všetky"
                    od = Nothing
                Case Else
                    od = CriteriaOperator.Parse(String.Format("{0} = ?", "DKP"), HodnotaDKP)
            End Select
        Else
            od = Nothing
            BarStaticItemDKP.Caption = "DKP: Chybné nastavenie!"
            BarStaticItemDKP.ItemAppearance.Normal.ForeColor = Color.Red
        End If


        ' od is Nothing when "Všetky" is chosen or no register is configured, which would list
        ' every register's rows. The user must then hold Tvorba access to SHOP_PREHLADINYCHDKP,
        ' and the ShopZasuvka agenda permission must not be NieJe. Otherwise the "False" criterion
        ' hides all rows. Or evaluates both permission calls. A specific DKP value skips this
        ' check entirely.
        If od Is Nothing AndAlso (Not (CType(ADE, AplikaciaData).AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") = ePristup.Tvorba) Or (CType(ADE, AplikaciaData).AktualnyUzivatel.PristupAgendyCZV("ShopZasuvka", Nothing, False) = eOpravnenieAgendaUzivatel.NieJe)) Then
            od = CriteriaOperator.Parse("False")
        End If


        ' "Dnešné" keeps records that have no daily closure document yet, and "Uzatvorené" keeps
        ' those that do. Any other value leaves ou Nothing, so no closure filter applies.
        Select Case UzatvoreneZaznamy
            Case "Všetky"
                ou = Nothing
            Case "Dnešné"
                ou = CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), False)
            Case "Uzatvorené"
                ou = CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), True)
        End Select
        zdrojDat.FixedFilterCriteria = CriteriaOperator.And(od, ou)

    End Sub

#End Region

#Region "uPanelGrid implementácia"
    ''' <summary>
    ''' Defaults the closure filter to "Dnešné" and applies it. EditValue.ToString requires both
    ''' filter items to hold a value here.
    ''' </summary>
    Friend Overrides Sub DataInicializacia()
        MyBase.DataInicializacia()
        Me.BarEditItemUzatvoreneFilter.EditValue = "Dnešné"
        AplikovatFilter(Me.BarEditItemBlockyDKPFilter.EditValue.ToString, Me.BarEditItemUzatvoreneFilter.EditValue.ToString)
    End Sub

    Friend Overrides Sub DesignInicializacia()
        MyBase.DesignInicializacia()

        MyBase.PridajPolozkyNaHlavnyBar(BarFilter, 15)
        MyBase.PridajPolozkyNaHlavnyBar(BarDKP, 16)

        ' Both handlers re-run AplikovatFilter. They are detached again in the Disposed handler.
        AddHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
        AddHandler Me.BarEditItemUzatvoreneFilter.EditValueChanged, AddressOf BarEditItemUzatvoreneFilter_EditValueChanged
    End Sub

#End Region

#Region "Udalostná procedúra"

    Private Sub uPanelGridShopZasuvka_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
    End Sub

    Private Sub uPanelGridShopDennaUzavierka_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If IsDisposed Then Exit Sub
        RemoveHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
        RemoveHandler Me.BarEditItemUzatvoreneFilter.EditValueChanged, AddressOf BarEditItemUzatvoreneFilter_EditValueChanged
    End Sub

    Private Sub BarEditItemBlockyDKPFilter_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        AplikovatFilter(Me.BarEditItemBlockyDKPFilter.EditValue.ToString, Me.BarEditItemUzatvoreneFilter.EditValue.ToString)
    End Sub

    Private Sub BarEditItemUzatvoreneFilter_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        AplikovatFilter(Me.BarEditItemBlockyDKPFilter.EditValue.ToString, Me.BarEditItemUzatvoreneFilter.EditValue.ToString)
    End Sub

    ''' <summary>
    ''' A closed ("U") record is deleted only while Ctrl is held. Otherwise a warning is shown and
    ''' MyBase.Vymaz is not called. Open records and an empty focus go straight to the base delete.
    ''' </summary>
    Public Overrides Sub Vymaz()
        If EditZasuvka IsNot Nothing Then
            If CStr(EditZasuvka.Stav) = "U" Then
                If Not My.Computer.Keyboard.CtrlKeyDown Then
                    Info.Vystraha("Vytlačený zápis do peňažnej zásuvky nie je možné vymazať!")
                    Exit Sub
                End If
            End If
        End If
        MyBase.Vymaz()
    End Sub

    ''' <summary>
    ''' Plain F6 prints a duplicate and Alt+F6 displays one. Ctrl combinations return early. Other
    ''' modifier combinations reach no branch and do nothing.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = False AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    BarButtonItemDuplikatTlacit.PerformClick()
            End Select
            Exit Sub
        End If
        If e.Control = True AndAlso e.Alt = False AndAlso e.Shift = False Then
            Exit Sub
        End If
        If e.Control = False AndAlso e.Alt = True AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    BarButtonItemDuplikatZobrazit.PerformClick()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Setting nespusti to True stops the edit form from opening; this handler never resets it to
    ''' False. Vymazat always cancels here. Opravit cancels for a closed record. Any other mode
    ''' still has to pass fiscal initialization and VratJeMoznyPredaj.
    ''' </summary>
    Private Sub uPanelGridShopZasuvka_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        Dim nespustitTemp As Boolean = False

        Select Case EditMod
            Case Fw.Win.EditMod.Novy
            Case Fw.Win.EditMod.Opravit
                If EditZasuvka IsNot Nothing Then
                    If CStr(EditZasuvka.Stav) = "U" Then
                        Fw.Win.Info.Vystraha("Vytlačený zápis do peňažnej zásuvky nie je možné zmeniť!")
                        nespustitTemp = True
                    End If
                End If
            Case Fw.Win.EditMod.Vymazat
                nespustitTemp = True
            Case Fw.Win.EditMod.Tlac
        End Select

        If nespustitTemp Then
            nespusti = True
        Else
            If Not FiscalInicializacia(False) Then
                nespusti = True
                Exit Sub
            End If
            If Not VratJeMoznyPredaj() Then
                nespusti = True
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' A duplicate is printed only for a closed record with a non-zero document number. The
    ''' record's date is passed to the printer split into year, month and day, together with that
    ''' number.
    ''' </summary>
    Private Sub BarButtonItemBlocekDuplikat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDuplikatTlacit.ItemClick

        Dim Zasuvka As tZasuvka = Nothing

        Zasuvka = VratEditZasuvka()

        If Zasuvka Is Nothing Then
            Exit Sub
        Else
            If Zasuvka.Stav <> "U"c Then
                Info.Vystraha("Doklad nie je uzatvorený, tlač duplikátu nie je možná!")
            ElseIf Zasuvka.CisloDokladu = 0 Then
                Info.Vystraha("Doklad nemá priradené číslo, tlač duplikátu nie je možná!")
            Else
                If Not FiscalInicializacia(False) Then
                    Exit Sub
                End If
                ' The wait window is shown before the printer call and closed after it returns.
                SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
                Fiscal.DisplayText("Duplikát", "")
                Dim vysl As Boolean = Fiscal.DuplikatParagon(Year(Zasuvka.Datum), Month(Zasuvka.Datum), Microsoft.VisualBasic.DateAndTime.Day(Zasuvka.Datum), Zasuvka.CisloDokladu)
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same closed-and-numbered checks as printing, but displays the duplicate through
    ''' the printer interface without a wait window.
    ''' </summary>
    Private Sub BarButtonItemBlocekDuplikatZobrazit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDuplikatZobrazit.ItemClick

        Dim Zasuvka As tZasuvka = Nothing

        Zasuvka = VratEditZasuvka()

        If Zasuvka Is Nothing Then
            Exit Sub
        Else
            If Zasuvka.Stav <> "U"c Then
                Info.Vystraha("Doklad nie je uzatvorený, zobrazenie duplikátu nie je možné!")
            ElseIf Zasuvka.CisloDokladu = 0 Then
                Info.Vystraha("Doklad nemá priradené číslo, zobrazenie duplikátu nie je možné!")
            Else
                If Not FiscalInicializacia(False) Then
                    Exit Sub
                End If
                Fiscal.DuplikatParagonZobrazit(Year(Zasuvka.Datum), Month(Zasuvka.Datum), Microsoft.VisualBasic.DateAndTime.Day(Zasuvka.Datum), Zasuvka.CisloDokladu)
            End If
        End If
    End Sub

    Private Sub BarButtonItemZasuvkaStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZasuvkaStav.ItemClick
        If Not FiscalInicializacia(False) Then
            Exit Sub
        End If
        ' Opens the drawer status dialog modally, sharing this panel's unit of work.
        Dim okno As ShopZasuvkaStav = New ShopZasuvkaStav(oAplikaciaWin, Me.ParentForm, CType(MyBase.Uow, UnitOfWorkEcoSun), Nothing)
        okno.ShowDialog()

    End Sub

    Private Sub BarButtonItemSERVISVynulovatCelkovyStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSERVISVynulovatCelkovyStav.ItemClick
        If Not FiscalInicializacia(False) Then
            Exit Sub
        End If
        ' An open business day only triggers a recommendation to run the daily closure first. The
        ' user may continue anyway.
        If JeOtvorenyObchodnyDen(ADE) Then
            If Not Info.Yn("Pred nulovaním celkového stavu zásuvky je <b>doporučené spustiť</b> dennú uzávierku!", "Pokračovať v nulovaní napriek tomu?") Then
                Exit Sub
            End If
        End If

        Dim stav As ZasuvkaStav
        ' A new unit of work, separate from MyBase.Uow, is used for the balance read and for the
        ' new record, and it is what gets committed below.
        Dim UowT As New UnitOfWorkEcoSun(CType(ADE, AplikaciaData))
        stav = Fiscal.ZasuvkaVratStav(UowT, True)
        If stav.Zasuvka = 0 Then
            Info.Oznam("Celkový stav zásuvky je nulový, nie je čo nulovať.")
            Exit Sub
        Else
            If Not Info.Yn(String.Format("Vynulovať celkový stav ({0:C2}) zásuvky?", stav.Zasuvka)) Then
                Exit Sub
            End If
            Dim PohybZasuvky As tZasuvka.eZasuvkaPohyb
            ' A positive balance is offset by a withdrawal and a negative one by a deposit. For
            ' example, 125.50 yields a Vyber record for 125.50, and -30 yields a Vklad record.
            ' Zero already returned above, so Case Else and the following check only guard against
            ' Nedefinovany.
            Select Case stav.Zasuvka
                Case Is > 0
                    PohybZasuvky = tZasuvka.eZasuvkaPohyb.Vyber
                Case Is < 0
                    PohybZasuvky = tZasuvka.eZasuvkaPohyb.Vklad
                Case Else
                    PohybZasuvky = tZasuvka.eZasuvkaPohyb.Nedefinovany
            End Select
            If PohybZasuvky = tZasuvka.eZasuvkaPohyb.Nedefinovany Then
                Exit Sub
            End If

            Dim Zasuvka As tZasuvka
            Zasuvka = Fiscal.VratZasuvkuNovu(UowT, PohybZasuvky, stav.Zasuvka)
            Zasuvka.Poznamka = String.Format("Nulovanie ({0:C2})", stav.Zasuvka)
            ' The zeroing record is created already closed, so the Stav "U" rules for editing and
            ' deleting apply to it at once.
            Zasuvka.Stav = "U"c
            Zasuvka.DatumUzatvorenia = Now
            UowT.CommitChanges()
            ' Reloads the grid so the committed zeroing record becomes visible under the current
            ' filter.
            RefreshGrid()
            Info.Oznam("Po nulovaní celkového stavu zásuvky je <b>doporučené spustiť</b> dennú uzávierku!")
        End If
    End Sub

#End Region

End Class
End Namespace
