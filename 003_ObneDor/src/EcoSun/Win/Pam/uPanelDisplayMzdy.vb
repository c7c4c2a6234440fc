' Builds a read-only payroll summary panel for one employment relationship, month and year, and
' lets the user override a few leave and average fields. Nacitaj stores the inputs and starts a
' one-millisecond timer. The tick loads the monthly calculation record and its computed wage
' items, then fills three layout groups from the record's public members, taken in declaration
' order. Marker members along the way insert wage-item groups and switch the target group. Menu
' links on the parent form are inserted on each rebuild and removed by Vymaz. Override edits are
' written back through a fresh unit of work on each change.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class uPanelDisplayMzdy
    Inherits Fw.Win.bPanelData
    ''' <summary>
    ''' Query over computed wage items, created on the first tick from the unit of work passed to
    ''' the first Nacitaj call and reused on later ticks.
    ''' </summary>
    Dim dc As DevExpress.Xpo.XPQuery(Of Data.tPamMzdyVypocetPolozky) = Nothing
    ''' <summary>
    ''' Every computed wage item for the current relationship and month, loaded on each tick;
    ''' VlozSkupinuMzdovychPoloziek and VlozMzdovuPolozku filter this list, so they only work after
    ''' the tick has filled it.
    ''' </summary>
    Dim PamMzdoveVypocitanePolozkyCol As List(Of MzdPol) = Nothing
    Dim Uow As Data.UnitOfWorkEcoSun = Nothing
    Private Rok As Integer = Nothing
    Private Mesiac As Integer = Nothing
    Private PracPomer As Data.tPamPracovnyPomer = Nothing
    ''' <summary>
    ''' Defers the rebuild out of Nacitaj; it is created once and its Tick handler stays hooked
    ''' until the handle is destroyed.
    ''' </summary>
    Dim DisplayTimer As Timer
    ''' <summary>
    ''' True from the moment a rebuild is scheduled until the tick finishes, so repeated Nacitaj
    ''' calls in between do not schedule it again.
    ''' </summary>
    Dim TimerRuning As Boolean = False
    ''' <summary>
    ''' Monthly calculation record shown by the last rebuild, or Nothing when none exists for the
    ''' relationship, month and year.
    ''' </summary>
    Dim lPamMzdyVypocetAktual As Data.tPamMzdyVypocet = Nothing

    Sub New()

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only the first call stores the unit of work, year and month and creates the timer; every
    ''' later call changes only PracPomer. If a rebuild is already pending, the call just swaps the
    ''' relationship, so several quick calls lead to one rebuild for the last relationship passed.
    ''' </summary>
    Public Sub Nacitaj(in_Uow As Data.UnitOfWorkEcoSun, in_Rok As Integer, in_Mesiac As Integer, in_PracPomer As Data.tPamPracovnyPomer)
        If IsNothing(DisplayTimer) Then
            Uow = in_Uow
            Rok = in_Rok
            Mesiac = in_Mesiac
            DisplayTimer = New Timer
            DisplayTimer.Interval = 1
            AddHandler DisplayTimer.Tick, AddressOf OnDisplayTimerTick
        End If
        PracPomer = in_PracPomer
        If TimerRuning Then
        Else
            TimerRuning = True
            DisplayTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the panel in a fixed order: stop the timer, load the data, clear the old editors
    ''' and menu links, insert new menu links, then walk the record's members. The member walk
    ''' places each value into a layout group and injects wage-item groups at marker members. In
    ''' design mode it does nothing.
    ''' </summary>
    Private Sub OnDisplayTimerTick(sender As Object, e As EventArgs)
        If Systemove.IsDesignMode Then

        Else
            ' Stopping first makes the tick run once per Nacitaj; a later Nacitaj re-enables it.
            DisplayTimer.Stop()
            If IsNothing(dc) Then
                dc = New DevExpress.Xpo.XPQuery(Of Data.tPamMzdyVypocetPolozky)(Uow)

            End If
            ' Only the wage item and its amount are projected here; the insert helpers later copy
            ' code, name, order and display group out of MzdovaPolozka.
            PamMzdoveVypocitanePolozkyCol = (From c In dc Where c.PracovnyPomer.Oid = PracPomer.Oid AndAlso c.Mesiac = Mesiac Select New MzdPol() With {.MzdovaPolozka = c.MzdovaPolozka, .Ciastka = c.Ciastka}).ToList()
            ' Current target group: 2 until NaVyplatu, then 4 until DovVymeskaneHodiny, then 3. In
            ' group 4 every member is shown even when zero, so the fixed item positions that
            ' ZmenHodnoty relies on stay in place.
            Dim PosledneZobrazenaSkupina As Integer = 2
            lPamMzdyVypocetAktual = Uow.FindObject(Of Data.tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(Data.tPamMzdyVypocet.PracPomer)}.{NameOf(Data.tPamPracovnyPomer.Oid)}=? And {NameOf(Data.tPamMzdyVypocet.Mesiac)}=? And {NameOf(Data.tPamMzdyVypocet.Rok)}=?", PracPomer.Oid, Mesiac, Rok))
            ' Drawing stays suspended until after the member walk, so the user does not see the
            ' groups being cleared and refilled.
            ModuleSuspendDrawing.SuspendDrawing(Me)
            LayoutControlGroup2.BeginUpdate()
            ' Vymaz disposes the previous editors and removes the menu links inserted by the last
            ' tick, so the inserts below never duplicate them.
            Vymaz()
            If Not IsNothing(lPamMzdyVypocetAktual) Then
                ' OwnMembers excludes inherited members; the order of this sequence decides where
                ' each value lands, because the group switches are tied to member names.
                Dim poloziky As IEnumerable(Of DevExpress.Xpo.Metadata.XPMemberInfo) = (From x In lPamMzdyVypocetAktual.ClassInfo.OwnMembers Where x.IsPublic)
                ' A VB array bound gives Count + 1 slots; each visible member takes one slot and
                ' the insert helpers take further slots through the same counter.
                Dim CalcEditArray(poloziky.Count) As Fw.Win.bCalcEdit
                ' Holds the check-box editors for the five overridable fields; countermen advances
                ' only when one of them is placed.
                Dim CalcEditManArray(10) As Fw.Win.ucCheckEditCalcEdit
                Dim Mzda As Decimal = Nothing
                Dim mesacData As Object = Nothing
                Dim counter As Integer = 0
                Dim countermen As Integer = 0
                ' Exact type test: any parent other than GridSpracovanieMzdy is cast to
                ' GridSpracovanieMiezdAktMes in the Else branch, so the panel must sit on one of
                ' these two forms.
                If Me.ParentForm.GetType Is GetType(GridSpracovanieMzdy) Then
                    ' The six links go in at positions 0 to 5; Vymaz detects them by the caption
                    ' of position 0 and removes six links from the front.
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(0, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarButtonItemPoistne)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(1, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.UdajePreVypocetDVZ)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(2, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.UdajePreVypocetPriemeru)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(3, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.PrijmyNepravidelneOdmenovani)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(4, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.KontoPracovnehoCasu)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(5, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.barStaticItem1)
                    ' A locked month offers cancelling the monthly closing and turns editing off
                    ' in the absence, deviation and wage-item grids; an open month offers the
                    ' closing and turns editing on.
                    If lPamMzdyVypocetAktual.Uzamknute Then
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.BarItemMenu.ItemLinks.Insert(0, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.ZrusitMesacnuUzavierku)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridNepritomnost1.PovolitEditTlacitka(False)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridNepritomnost1.ZakazEdit = True
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridOdchylkyPodlaCisla1.PovolitEditTlacitka(False)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridOdchylkyPodlaCisla1.ZakazEdit = True
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridMzdovePlozky1.PovolitEditTlacitka(False)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridMzdovePlozky1.ZakazEdit = True
                    Else
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.BarItemMenu.ItemLinks.Insert(0, DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.MesacnaUzavierka)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridNepritomnost1.ZakazEdit = False
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridNepritomnost1.PovolitEditTlacitka(True)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridOdchylkyPodlaCisla1.ZakazEdit = False
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridOdchylkyPodlaCisla1.PovolitEditTlacitka(True)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridMzdovePlozky1.PovolitEditTlacitka(True)
                        DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridMzdovePlozky1.ZakazEdit = False
                    End If
                Else
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(0, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarButtonItemPoistne)
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(1, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.UdajePreVypocetDVZ)
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(2, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.UdajePreVypocetPriemeru)
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(3, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.PrijmyNepravidelneOdmenovani)
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(4, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.KontoPracovnehoCasu)
                    DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.Insert(5, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).UPanelGridPracovnyPomerVypocet1.barStaticItem1)
                End If
                ' Members before Fond are skipped: until Fond is seen, the Do While condition
                ' holds and Continue For jumps to the next member, and after that the inner loop
                ' never runs.
                Dim FirstTrue As Boolean = False
                For Each Member As DevExpress.Xpo.Metadata.XPMemberInfo In poloziky
                    Do While Member.Name <> "Fond" AndAlso FirstTrue = False
                        Continue For
                    Loop

                    FirstTrue = True

                    ' GetMemberValue returns Object and is converted to Decimal, so every member
                    ' from Fond on must hold a numeric value.
                    Mzda = lPamMzdyVypocetAktual.GetMemberValue(Member.Name)
                    ' A member is shown if its value is nonzero, if the target is group 4, or if
                    ' its name occurs in the override string. For example, a zero DanovyBonus in
                    ' group 2 is skipped, while a zero DovolenkaNarok in group 4 is shown.
                    If Mzda <> 0 Or PosledneZobrazenaSkupina = 4 Or (Not IsNothing(lPamMzdyVypocetAktual.ManualneZmenenaPolozka) AndAlso lPamMzdyVypocetAktual.ManualneZmenenaPolozka.Contains(Member.Name)) Then
                        Select Case Member.Name
                            ' These five fields get a check box plus editor so the user can mark
                            ' them as overridden; PriemerNaNahradu is built with 4 passed to the
                            ' constructor, the others with the default.
                            Case "RocNarokDovTyzdne", "DovolenkaNarok", "DodatocnaDovolenka", "DovolenkaZostatokMinulyRok", "PriemerNaNahradu"
                                If Member.Name = "PriemerNaNahradu" Then
                                    CalcEditManArray(countermen) = New Fw.Win.ucCheckEditCalcEdit(4)
                                Else
                                    CalcEditManArray(countermen) = New Fw.Win.ucCheckEditCalcEdit
                                End If
                                ' Width 0 leaves the width free; the height is twice the font size
                                ' plus 2, so a font size of 8.25 gives 18.5, which becomes 18 when
                                ' converted to an integer.
                                CalcEditManArray(countermen).MaximumSize = New System.Drawing.Size(0, ((Me.Font.Size) * 2.0F) + 2)
                                CalcEditManArray(countermen).Editor.EditValue = Mzda
                                CalcEditManArray(countermen).bChkEdit.Visible = True
                                ' The check box starts ticked only when the member name occurs in
                                ' the override string.
                                CalcEditManArray(countermen).bChkEdit.Checked = (Not IsNothing(lPamMzdyVypocetAktual.ManualneZmenenaPolozka) AndAlso lPamMzdyVypocetAktual.ManualneZmenenaPolozka.Contains(Member.Name))
                                CalcEditManArray(countermen).Name = Member.Name
                                ' Ticking the check box and leaving the editor write back through
                                ' separate handlers; VymazPrvkyZLayoutControlGroup unhooks both
                                ' before disposal.
                                AddHandler CalcEditManArray(countermen).bChkEdit.EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
                                AddHandler CalcEditManArray(countermen).bCalcEdit.LostFocus, AddressOf ManualneZmenenaPolozka_ValueChanged
                            Case Else
                                ' In this branch the manual array slot stays empty, and that empty
                                ' slot is how the placement code below chooses the plain editor.
                                CalcEditArray(counter) = New Fw.Win.bCalcEdit(True)
                                CalcEditArray(counter).Properties.Buttons.Clear()
                                If Member.Name = "DennyVymeriavaciZaklad" Then
                                    CalcEditArray(counter).Properties.Precision = 4
                                Else
                                    CalcEditArray(counter).Properties.Precision = 2
                                End If
                                CalcEditArray(counter).ZobrazovatNulyZaDesCiarkou = True
                                CalcEditArray(counter).EditValue = Mzda
                                ' Light grey background with ReadOnly marks the value as
                                ' display-only.
                                CalcEditArray(counter).BackColor = Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
                                CalcEditArray(counter).Properties.ReadOnly = True
                                CalcEditArray(counter).Name = Member.Name
                                If Member.Name = "DovOdpracovaneDni" Then
                                    ' Leave day counts are shown cumulatively: the month's value
                                    ' plus the sum of the same field over earlier months of the
                                    ' same year for this relationship.
                                    CalcEditArray(counter).EditValue = CDec(CalcEditArray(counter).EditValue) + CDec(Uow.Evaluate(GetType(Data.tPamMzdyVypocet), CriteriaOperator.Parse("Sum(DovOdpracovaneDni)"), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac<?", PracPomer.Oid, Rok, Mesiac)))
                                ElseIf Member.Name = "DovVymeskaneDni" Then
                                    CalcEditArray(counter).EditValue = CDec(CalcEditArray(counter).EditValue) + CDec(Uow.Evaluate(GetType(Data.tPamMzdyVypocet), CriteriaOperator.Parse("Sum(DovVymeskaneDni)"), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac<?", PracPomer.Oid, Rok, Mesiac)))
                                ElseIf Member.Name = "DovVymeskaneHodiny" Then
                                    CalcEditArray(counter).EditValue = CDec(CalcEditArray(counter).EditValue) + CDec(Uow.Evaluate(GetType(Data.tPamMzdyVypocet), CriteriaOperator.Parse("Sum(DovVymeskaneHodiny)"), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac<?", PracPomer.Oid, Rok, Mesiac)))
                                    Dim PlanovanyDennyfond As Decimal = lPamMzdyVypocetAktual.GetMemberValue("PlanovanyDennyFond")
                                    If PlanovanyDennyfond > 0 Then
                                        ' Int floors, so only whole days move. For example, 20
                                        ' missed hours with a daily fund of 8 gives 2 days; 4
                                        ' hours stay here and 2 are added to the editor created
                                        ' just before, at counter - 1.
                                        Dim PocetCelychDni As Decimal = Int(CDec(CalcEditArray(counter).EditValue) / PlanovanyDennyfond)
                                        CalcEditArray(counter).EditValue = CDec(CalcEditArray(counter).EditValue) - (PocetCelychDni * PlanovanyDennyfond)
                                        CalcEditArray(counter - 1).EditValue = CDec(CalcEditArray(counter - 1).EditValue) + PocetCelychDni
                                    End If
                                End If
                        End Select
                        ' NezdanitelnaSumaNaDanovnika goes to group 2 whatever the current target.
                        If PosledneZobrazenaSkupina = 2 OrElse Member.Name = "NezdanitelnaSumaNaDanovnika" Then
                            If Not IsNothing(CalcEditManArray(countermen)) Then
                                LayoutControlGroup2.AddItem(Member.DisplayName, CalcEditManArray(countermen))
                                LayoutControlGroup2.Item(LayoutControlGroup2.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                                countermen += 1
                            Else
                                LayoutControlGroup2.AddItem(Member.DisplayName, CalcEditArray(counter))
                                LayoutControlGroup2.Item(LayoutControlGroup2.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                            End If

                        ElseIf PosledneZobrazenaSkupina = 3 Then
                            LayoutControlGroup3.AddItem(Member.DisplayName, CalcEditArray(counter))
                            LayoutControlGroup3.Item(LayoutControlGroup3.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                        Else
                            If Not IsNothing(CalcEditManArray(countermen)) Then
                                LayoutControlGroup4.AddItem(Member.DisplayName, CalcEditManArray(countermen))
                                LayoutControlGroup4.Item(LayoutControlGroup4.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                                countermen += 1
                            Else
                                LayoutControlGroup4.AddItem(Member.DisplayName, CalcEditArray(counter))
                                LayoutControlGroup4.Item(LayoutControlGroup4.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                            End If
                        End If
                        ' The counter advances even when a check-box editor was placed, leaving
                        ' its plain slot empty.
                        counter += 1
                    End If

                    ' This switch runs for every member after Fond, shown or not, so the inserted
                    ' groups and the group changes happen even when the marker value is zero.
                    Select Case Member.Name
                        Case "OdpracovaneHodiny"
                            ' Display group 1 is read as 0 inside VlozSkupinuMzdovychPoloziek.
                            VlozSkupinuMzdovychPoloziek(7, PracPomer, Mesiac, CalcEditArray, counter)
                            VlozSkupinuMzdovychPoloziek(1, PracPomer, Mesiac, CalcEditArray, counter)
                        Case "PoistneZamestnanecSpolu"
                            VlozMzdovuPolozku("M2_903", PracPomer, Mesiac, CalcEditArray, counter)
                        Case "DanovyBonus"
                            VlozSkupinuMzdovychPoloziek(2, PracPomer, Mesiac, CalcEditArray, counter)
                        Case "DanOdvod"
                            VlozSkupinuMzdovychPoloziek(3, PracPomer, Mesiac, CalcEditArray, counter)
                        Case "DDSZamestnanec"
                            VlozSkupinuMzdovychPoloziek(4, PracPomer, Mesiac, CalcEditArray, counter)
                        Case "DDSVratZNec"
                            VlozSkupinuMzdovychPoloziek(4, PracPomer, Mesiac, CalcEditArray, counter)
                        Case "NaVyplatu"
                            VlozSkupinuMzdovychPoloziek(5, PracPomer, Mesiac, CalcEditArray, counter)
                            ' From here members go to group 4; group 2 is closed for update and
                            ' group 4 opened and emptied.
                            PosledneZobrazenaSkupina = 4
                            LayoutControlGroup2.EndUpdate()
                            LayoutControlGroup4.BeginUpdate()
                            LayoutControlGroup4.Clear()
                        Case "DovolenkaZostatokHodiny"
                            ' A blank 20-pixel label adds a spacer row in group 4.
                            Dim label As New Fw.Win.bLabel
                            label.MaximumSize = New Size(0, 20)
                            LayoutControlGroup4.AddItem(" ", label)
                        Case "DovVymeskaneHodiny"
                            ' Closes group 4 and switches to group 3;
                            ' LayoutControlGroup3.EndUpdate after the loop closes it.
                            LayoutControlGroup4.EndUpdate()

                            LayoutControlGroup3.BeginUpdate()
                            LayoutControlGroup3.Clear()
                            PosledneZobrazenaSkupina = 3
                        Case "RfsOdvodZamestnavatel"
                            ' Items here land in layout group 3 because of the last argument.
                            VlozSkupinuMzdovychPoloziek(6, PracPomer, Mesiac, CalcEditArray, counter, 3)
                            VlozMzdovuPolozku("M2_907", PracPomer, Mesiac, CalcEditArray, counter, 3)
                        Case "MZPztel"
                            VlozSkupinuMzdovychPoloziek(6, PracPomer, Mesiac, CalcEditArray, counter, 3)
                            VlozMzdovuPolozku("MZPztel", PracPomer, Mesiac, CalcEditArray, counter, 3)
                        Case "CenaPrace"

                        Case "AktKontoPCHodiny"

                        Case "AktKontoPCCiastka"
                            ' Ends the walk at the last member handled; members declared after it
                            ' are never shown.
                            TimerRuning = False
                            Exit For
                    End Select
                Next
            End If

            LayoutControlGroup3.EndUpdate()

            ModuleSuspendDrawing.ResumeDrawing(Me)
            TimerRuning = False
        End If

    End Sub
    ''' <summary>
    ''' Adds the computed wage items of one display group, ordered by Poradie, as read-only editors.
    ''' Slots come from the caller's array, and in_Counter is ByRef so the caller's position moves
    ''' past them. Codes M2_801, M2_903 and M2_907 are always left out here; M2_903 and M2_907 are
    ''' placed one by one through VlozMzdovuPolozku. An in_ControlGroup other than 2 or 3 still
    ''' fills and counts the slot but adds nothing to the layout.
    ''' </summary>
    Private Sub VlozSkupinuMzdovychPoloziek(in_SkupinaZobrazenia As Integer, in_PracPomer As Data.tPamPracovnyPomer, in_Mesiac As Integer, in_CalcEdit() As Fw.Win.bCalcEdit, ByRef in_Counter As Integer, Optional in_ControlGroup As Integer = 2)
        Dim MzdoveVypocitanePolozkyCol As List(Of MzdPol) = Nothing
        Dim skupinaZobrazeniaROT As Integer = in_SkupinaZobrazenia
        Dim StenkaName As New List(Of String)
        StenkaName.Add("M2_801")
        StenkaName.Add("M2_903")
        StenkaName.Add("M2_907")
        ' Display group 1 is looked up as 0.
        If in_SkupinaZobrazenia = 1 Then
            skupinaZobrazeniaROT = 0
        End If
        MzdoveVypocitanePolozkyCol = (From b In PamMzdoveVypocitanePolozkyCol Where b.MzdovaPolozka.SkupinaZobrazenia = skupinaZobrazeniaROT AndAlso Not StenkaName.Contains(b.MzdovaPolozka.Kod) Order By b.MzdovaPolozka.Poradie Select New MzdPol() With {.Poradie = b.MzdovaPolozka.Poradie, .Kod = b.MzdovaPolozka.Kod, .Nazov = b.MzdovaPolozka.Nazov, .Ciastka = b.Ciastka, .SkupinaZobrazenia = b.MzdovaPolozka.SkupinaZobrazenia}).ToList()
        ' Each editor is named after the item code, not a record member, so ZmenHodnoty and Vymaz
        ' never find it by name.
        For Each lPamMzdovaPolozka In MzdoveVypocitanePolozkyCol
            in_CalcEdit(in_Counter) = New Fw.Win.bCalcEdit(True)
            in_CalcEdit(in_Counter).Name = lPamMzdovaPolozka.Kod
            in_CalcEdit(in_Counter).Properties.Buttons.Clear()
            in_CalcEdit(in_Counter).Properties.Precision = 2
            in_CalcEdit(in_Counter).ZobrazovatNulyZaDesCiarkou = True
            in_CalcEdit(in_Counter).EditValue = lPamMzdovaPolozka.Ciastka
            in_CalcEdit(in_Counter).Properties.ReadOnly = True
            in_CalcEdit(in_Counter).BackColor = Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
            Select Case in_ControlGroup
                Case 2
                    LayoutControlGroup2.AddItem(lPamMzdovaPolozka.Nazov, in_CalcEdit(in_Counter))
                    LayoutControlGroup2.Item(LayoutControlGroup2.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                Case 3
                    LayoutControlGroup3.AddItem(lPamMzdovaPolozka.Nazov, in_CalcEdit(in_Counter))
                    LayoutControlGroup3.Item(LayoutControlGroup3.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
            End Select
            in_Counter += 1
        Next

    End Sub
    ''' <summary>
    ''' Adds the computed wage items with one exact code, ordered by Poradie, in the same way as
    ''' VlozSkupinuMzdovychPoloziek but with no exclusion list; no match adds nothing and leaves
    ''' in_Counter unchanged.
    ''' </summary>
    Private Sub VlozMzdovuPolozku(in_MzdovaPolozkaKod As String, in_PracPomer As Data.tPamPracovnyPomer, in_Mesiac As Integer, in_CalcEdit() As Fw.Win.bCalcEdit, ByRef in_Counter As Integer, Optional in_ControlGroup As Integer = 2)
        Dim MzdoveVypocitanePolozkyCol As List(Of MzdPol) = Nothing
        MzdoveVypocitanePolozkyCol = (From b In PamMzdoveVypocitanePolozkyCol Where b.MzdovaPolozka.Kod = in_MzdovaPolozkaKod Order By b.MzdovaPolozka.Poradie Select New MzdPol() With {.Poradie = b.MzdovaPolozka.Poradie, .Kod = b.MzdovaPolozka.Kod, .Nazov = b.MzdovaPolozka.Nazov, .Ciastka = b.Ciastka, .SkupinaZobrazenia = b.MzdovaPolozka.SkupinaZobrazenia}).ToList()
        For Each lPamMzdovaPolozka In MzdoveVypocitanePolozkyCol
            in_CalcEdit(in_Counter) = New Fw.Win.bCalcEdit(True)
            in_CalcEdit(in_Counter).Name = lPamMzdovaPolozka.Kod
            in_CalcEdit(in_Counter).Properties.Buttons.Clear()
            in_CalcEdit(in_Counter).Properties.Precision = 2
            in_CalcEdit(in_Counter).ZobrazovatNulyZaDesCiarkou = True
            in_CalcEdit(in_Counter).EditValue = lPamMzdovaPolozka.Ciastka
            in_CalcEdit(in_Counter).Properties.ReadOnly = True
            in_CalcEdit(in_Counter).BackColor = Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
            Select Case in_ControlGroup
                Case 2
                    LayoutControlGroup2.AddItem(lPamMzdovaPolozka.Nazov, in_CalcEdit(in_Counter))
                    LayoutControlGroup2.Item(LayoutControlGroup2.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
                Case 3
                    LayoutControlGroup3.AddItem(lPamMzdovaPolozka.Nazov, in_CalcEdit(in_Counter))
                    LayoutControlGroup3.Item(LayoutControlGroup3.Count - 1).Padding = New DevExpress.XtraLayout.Utils.Padding(2)
            End Select
            in_Counter += 1
        Next

    End Sub

    ''' <summary>
    ''' Tears down what the tick built: named check-box and editor controls first, then every item
    ''' of the three groups, then the menu links the tick inserted. It runs before every rebuild and
    ''' when the handle is destroyed.
    ''' </summary>
    Sub Vymaz()
        ' Controls.Find searches all nested controls, so it reaches the parts of the check-box
        ' editors inside the layout.
        Dim Prvky() As Control = Me.Controls.Find("RocNarokDovTyzdneChecker", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("PriemerNaNahraduChecker", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DovolenkaNarokChecker", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DodatocnaDovolenkaChecker", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DovolenkaZostatokMinulyRokChecker", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("RocNarokDovTyzdneEditor", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), Control).LostFocus, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("PriemerNaNahraduEditor", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), Control).LostFocus, AddressOf ManualneZmenenaPolozka_CheckedChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DovolenkaNarokEditor", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), Control).LostFocus, AddressOf ManualneZmenenaPolozka_ValueChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DodatocnaDovolenkaEditor", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), Control).LostFocus, AddressOf ManualneZmenenaPolozka_ValueChanged
            Prvky(0).Dispose()
        End If
        Prvky = Me.Controls.Find("DovolenkaZostatokMinulyRokEditor", True)
        If Prvky.Count > 0 Then
            RemoveHandler DirectCast(Prvky(0), Control).LostFocus, AddressOf ManualneZmenenaPolozka_ValueChanged
            Prvky(0).Dispose()
        End If
        ' Items are disposed one by one before Clear, so their editors are released and their
        ' handlers unhooked.
        VymazPrvkyZLayoutControlGroup(LayoutControlGroup2)
        VymazPrvkyZLayoutControlGroup(LayoutControlGroup3)
        VymazPrvkyZLayoutControlGroup(LayoutControlGroup4)
        LayoutControlGroup2.Clear()
        LayoutControlGroup4.Clear()
        LayoutControlGroup3.Clear()
        ' Menu links are removed only when the parent is GridSpracovanieMzdy; for any other parent
        ' this branch removes nothing.
        If Not Systemove.IsDesignMode Then
            If Me.ParentForm.GetType Is GetType(GridSpracovanieMzdy) Then
                ' The caption of link 0 tells whether the six links from the tick are present; if
                ' so, six RemoveAt(0) calls take them off from the front.
                If CTypeDynamic(Me.ParentForm, GetType(GridSpracovanieMzdy)).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks(0).Caption = "Poistné" Then
                    CTypeDynamic(Me.ParentForm, GetType(GridSpracovanieMzdy)).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.BarItemMenu.ItemLinks.RemoveAt(0)
                End If
                ' A first link whose caption contains this text is taken as the closing link
                ' inserted at position 0 by the tick.
                If CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.BarItemMenu.ItemLinks(0).Caption.Contains("uzávierk") Then
                    DirectCast(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.BarItemMenu.ItemLinks.RemoveAt(0)
                End If
            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Works on a copy of the item list because removing items while iterating the live collection
    ''' would change it. Check-box editors lose both handlers before disposal; non-control items are
    ''' only detached and disposed.
    ''' </summary>
    Private Sub VymazPrvkyZLayoutControlGroup(grp As DevExpress.XtraLayout.LayoutControlGroup)
        Dim arr = grp.Items.ToArray
        For Each bli As DevExpress.XtraLayout.BaseLayoutItem In arr
            If TypeOf bli Is DevExpress.XtraLayout.LayoutControlItem Then
                Dim lci As DevExpress.XtraLayout.LayoutControlItem = CType(bli, DevExpress.XtraLayout.LayoutControlItem)
                If TypeOf lci.Control Is Fw.Win.ucCheckEditCalcEdit Then
                    Dim chCalced As Fw.Win.ucCheckEditCalcEdit = CType(lci.Control, Fw.Win.ucCheckEditCalcEdit)
                    RemoveHandler chCalced.bChkEdit.EditValueChanged, AddressOf ManualneZmenenaPolozka_CheckedChanged
                    RemoveHandler chCalced.bCalcEdit.LostFocus, AddressOf ManualneZmenenaPolozka_ValueChanged
                End If
                lci.Parent.Remove(lci)
                If Not lci.Control Is Nothing Then lci.Control.Dispose()
                lci.Dispose()
            Else
                bli.Parent.Remove(bli)
                bli.Dispose()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Gets the application data of the known parent forms; any other parent gets a new EcoPAM
    ''' instance, so the write-back methods still receive a value.
    ''' </summary>
    Private Function DajMojeAplikaciaData() As Fw.Data.AplikaciaData
        Dim AppData As Fw.Data.AplikaciaData = Nothing
        If Me.ParentForm.GetType Is GetType(GridSpracovanieMzdy) Then
            AppData = CType(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData
        ElseIf Me.ParentForm.GetType Is GetType(GridSpracovanieMiezdAktMes) Then
            AppData = CType(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData
        Else
            AppData = New Fw.Data.AplikaciaData(Fw.Base.eAplikaciaTyp.EcoPAM, New Fw.Data.SpolocneAppData)
        End If
        Return AppData
    End Function
    ''' <summary>
    ''' Late-bound: the sender's Name is passed on as the item name, including the Checker suffix.
    ''' </summary>
    Private Sub ManualneZmenenaPolozka_CheckedChanged(sender As Object, e As EventArgs)
        Dim appdata As Fw.Data.AplikaciaData = DajMojeAplikaciaData()
        NastavManualneZmenene(in_Polozka:=sender.Name, in_AplikaciaData:=appdata)
    End Sub
    ''' <summary>
    ''' Late-bound: the sender is the inner calc editor, and its parent's Name, set to the member
    ''' name in the tick, selects the field to change.
    ''' </summary>
    Private Sub ManualneZmenenaPolozka_ValueChanged(sender As Object, e As EventArgs)
        Dim appdata As Fw.Data.AplikaciaData = DajMojeAplikaciaData()
        ZmenHodnoty(sender.Parent.Name, sender.EditValue, appdata)
    End Sub
    ''' <summary>
    ''' Records or clears the override mark for one field in its own unit of work and commits at
    ''' once, so the change does not depend on the panel's main unit of work. The override string is
    ''' the field names joined with no separator, and membership is a substring test. For example,
    ''' "DovolenkaNarok" plus "PriemerNaNahradu" gives "DovolenkaNarokPriemerNaNahradu".
    ''' </summary>
    Private Sub NastavManualneZmenene(in_Polozka As String, in_AplikaciaData As Fw.Data.AplikaciaData)
        If Systemove.IsDesignMode Then
        Else
            If Not IsNothing(Me.ParentForm) Then
                Using Uow As New Data.UnitOfWorkEcoSun(in_AplikaciaData)
                    ' The record is found by the panel's relationship, month and year; the code
                    ' below then expects it to exist.
                    Dim lPamMzdyVypocetAktual As Data.tPamMzdyVypocet = Uow.FindObject(Of Data.tPamMzdyVypocet)(CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? and Rok=?", PracPomer.Oid, Mesiac, Rok))
                    Dim Prvky() As Control = Me.Controls.Find(in_Polozka, True)
                    ' The first control found under the given name must be a bCheckEdit; its
                    ' current state decides between clearing and setting the mark.
                    If Not CType(Prvky(0), Fw.Win.bCheckEdit).Checked Then
                        If Not String.IsNullOrEmpty(lPamMzdyVypocetAktual.ManualneZmenenaPolozka) Then
                            ' Replace removes every occurrence of the field name, so unticking
                            ' PriemerNaNahradu turns "DovolenkaNarokPriemerNaNahradu" into
                            ' "DovolenkaNarok".
                            lPamMzdyVypocetAktual.ManualneZmenenaPolozka = lPamMzdyVypocetAktual.ManualneZmenenaPolozka.Replace(in_Polozka.Replace("Checker", String.Empty), String.Empty)
                        End If
                        If in_Polozka = "DovolenkaNarokChecker" Then
                            ' Clearing the leave-entitlement override also resets its entered
                            ' value to 0.
                            lPamMzdyVypocetAktual.DovolenkaNarokZadane = 0
                        End If
                    Else
                        If String.IsNullOrEmpty(lPamMzdyVypocetAktual.ManualneZmenenaPolozka) Then
                            lPamMzdyVypocetAktual.ManualneZmenenaPolozka = in_Polozka.Replace("Checker", String.Empty)
                        Else
                            ' A name is appended only when it does not occur yet, so ticking twice
                            ' does not duplicate it.
                            If Not lPamMzdyVypocetAktual.ManualneZmenenaPolozka.Contains(in_Polozka.Replace("Checker", String.Empty)) Then
                                lPamMzdyVypocetAktual.ManualneZmenenaPolozka += in_Polozka.Replace("Checker", String.Empty)
                            End If
                        End If
                    End If
                    lPamMzdyVypocetAktual.Save()
                    Uow.CommitChanges()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the calculation record for the panel's relationship but takes month and year from the
    ''' parent form's application data, not from the panel's fields; for any other parent it returns
    ''' Nothing.
    ''' </summary>
    Private Function DajMiPamMzdyVypocet(in_UOW As Data.UnitOfWorkEcoSun) As Data.tPamMzdyVypocet
        Dim PamMzdyVypocet As Data.tPamMzdyVypocet = Nothing
        If Me.ParentForm.GetType Is GetType(GridSpracovanieMzdy) Then
            PamMzdyVypocet = in_UOW.FindObject(Of Data.tPamMzdyVypocet)(CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Rok=?", PracPomer.Oid, DirectCast(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.Obdobie, DirectCast(Me.ParentForm, GridSpracovanieMzdy).AplikaciaData.ROT.AppRok.Rok))
        ElseIf Me.ParentForm.GetType Is GetType(GridSpracovanieMiezdAktMes) Then
            PamMzdyVypocet = in_UOW.FindObject(Of Data.tPamMzdyVypocet)(CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Rok=?", PracPomer.Oid, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.Obdobie, DirectCast(Me.ParentForm, GridSpracovanieMiezdAktMes).AplikaciaData.ROT.AppRok.Rok))
        Else

        End If
        Return PamMzdyVypocet
    End Function

    ''' <summary>
    ''' Writes an edited override value to the record in a new unit of work and, except for
    ''' PriemerNaNahradu, recalculates the leave totals shown in group 4 and commits. The
    ''' recalculation reads fixed positions 0 to 13 of group 4, so it depends on the members there
    ''' appearing in declaration order, all of them shown.
    ''' </summary>
    Private Sub ZmenHodnoty(in_Polozka As String, in_Value As Decimal, in_AplikaciaData As Fw.Data.AplikaciaData)
        If Systemove.IsDesignMode Then
        Else
            If Not IsNothing(Me.ParentForm) Then
                Using Uow As New Data.UnitOfWorkEcoSun(in_AplikaciaData)
                    Dim PamMzdyVypocet As Data.tPamMzdyVypocet = DajMiPamMzdyVypocet(Uow)
                    Dim Prvky() As Control = Me.Controls.Find(in_Polozka, True)
                    ' Sets the edited field by name first; the branches below then adjust related
                    ' fields and refresh the editors.
                    PamMzdyVypocet.SetMemberValue(in_Polozka, in_Value)
                    If in_Polozka <> "PriemerNaNahradu" Then
                        Dim CalcEdits(14) As Fw.Win.bCalcEdit
                        Dim i As Int16 = Nothing
                        ' Collects the editors of the first 14 group-4 items, unwrapping check-box
                        ' editors to their inner calc editor so every slot can be read and written
                        ' the same way.
                        For i = 0 To 13
                            Dim lControl As Control = CType(CType(LayoutControlGroup4.Items(i), DevExpress.XtraLayout.LayoutControlItem).Control, Control)
                            lControl.Padding = New System.Windows.Forms.Padding(2)
                            If TypeOf lControl Is Fw.Win.ucCheckEditCalcEdit Then
                                CalcEdits(i) = CType(lControl, Fw.Win.ucCheckEditCalcEdit).bCalcEdit
                            Else
                                CalcEdits(i) = lControl
                            End If
                        Next
                        If in_Polozka = "DovolenkaZostatokMinulyRok" Then
                            PamMzdyVypocet.DovolenkaZostatokMinulyRok = in_Value
                        End If
                        ' A weekly entitlement also becomes the base weekly measure and sets days
                        ' as five per week; for example 5 weeks gives 25 days. The day entitlement
                        ' is then marked as overridden and its check box ticked.
                        If in_Polozka = "RocNarokDovTyzdne" Then
                            PamMzdyVypocet.RocNarokDovTyzdne = in_Value
                            CalcEdits(0).EditValue = in_Value
                            PamMzdyVypocet.ZaklVymeraDovTyzdne = in_Value
                            CalcEdits(1).EditValue = in_Value
                            PamMzdyVypocet.DovolenkaNarok = in_Value * 5
                            PamMzdyVypocet.DovolenkaNarokZadane = PamMzdyVypocet.DovolenkaNarok
                            CalcEdits(3).EditValue = PamMzdyVypocet.DovolenkaNarok
                            If String.IsNullOrEmpty(PamMzdyVypocet.ManualneZmenenaPolozka) OrElse Not PamMzdyVypocet.ManualneZmenenaPolozka.Contains("DovolenkaNarok") Then
                                PamMzdyVypocet.ManualneZmenenaPolozka += "DovolenkaNarok"
                                Prvky = Me.Controls.Find("DovolenkaNarokChecker", True)
                                If Prvky.Count > 0 Then
                                    DirectCast(Prvky(0), DevExpress.XtraEditors.CheckEdit).Checked = True
                                    ' When more than one control matches, the extra ones are
                                    ' disposed.
                                    If Prvky.Count > 1 Then
                                        Prvky(1).Dispose()
                                    End If

                                End If
                            End If
                        End If
                        ' (v * U / 5) / U reduces to v / 5 for a nonzero weekly load U, so 25 days
                        ' gives 5.00 weeks, rounded half away from zero.
                        If in_Polozka = "DovolenkaNarok" AndAlso Not IsNothing(PracPomer.Parametre.UvazokHodin) Then
                            Dim PrepoctovanyPocetHodin As Decimal = Math.Round(((in_Value * PracPomer.Parametre.UvazokHodin / 5) / PracPomer.Parametre.UvazokHodin), 2, MidpointRounding.AwayFromZero)
                            PamMzdyVypocet.ZaklVymeraDovTyzdne = PrepoctovanyPocetHodin
                            CalcEdits(1).EditValue = PrepoctovanyPocetHodin
                            PamMzdyVypocet.ZaklVymeraDovTyzdne = PrepoctovanyPocetHodin
                            PamMzdyVypocet.DovolenkaNarok = in_Value
                            PamMzdyVypocet.DovolenkaNarokZadane = PamMzdyVypocet.DovolenkaNarok

                        End If

                        CalcEdits(5).EditValue = CDec(CalcEdits(2).EditValue) + CDec(CalcEdits(3).EditValue) + CDec(CalcEdits(4).EditValue)  'Dovolenka Nárok + dodmamestnanec + prevodzminuleho roka.
                        CalcEdits(12).EditValue = CDec(CalcEdits(5).EditValue) - CDec(CalcEdits(6).EditValue) - CDec(CalcEdits(8).EditValue) - CDec(CalcEdits(10).EditValue) 'Dovolenka Dovolenka Nárok + dodmamestnanec + predovdzminuleho roka. - vycerpano - zaradnleho na rehab  
                        ' For example, 25 + 0 + 2 = 27 days of total entitlement, minus 10 + 0 + 2
                        ' = 12, leaves 15 days here.
                        PamMzdyVypocet.DovolenkaZostatok = CalcEdits(12).EditValue
                        ' Converts the remaining days to hours at one fifth of the weekly load per
                        ' day; for example, 15 days at 40 hours gives 120.00 hours. The hours are
                        ' only shown, not stored on the record.
                        CalcEdits(13).EditValue = Math.Round((CDec(CalcEdits(12).EditValue) * PracPomer.Parametre.UvazokHodin / 5), 2, MidpointRounding.AwayFromZero)
                    End If
                    PamMzdyVypocet.Save()

                    Uow.CommitChanges()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' On handle destruction the tick handler is unhooked so a pending tick no longer rebuilds, and
    ''' Vymaz releases the editors and menu links.
    ''' </summary>
    Private Sub PanelDisplayMzdy_Closed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed

        If Not IsNothing(DisplayTimer) Then
            RemoveHandler DisplayTimer.Tick, AddressOf OnDisplayTimerTick

        End If

        Vymaz()
    End Sub

End Class

''' <summary>
''' Projection of a computed wage item. The tick fills only MzdovaPolozka and Ciastka; the insert
''' helpers build new instances with code, name, order, amount and display group copied out and
''' MzdovaPolozka left unset.
''' </summary>
Class MzdPol

    Public Property MzdovaPolozka As Data.tDefiniciaMzdovaPolozka
    Public Property Kod As String
    Public Property Nazov As String
    Public Property Poradie As Integer
    Public Property Ciastka As Decimal
    Public Property SkupinaZobrazenia As Integer

End Class
End Namespace
