' Builds a printable overview of "Komis" card sales for chosen suppliers and warehouses over a
' chosen period, then hands it to the inherited printing pipeline. The full constructor reshapes
' the period-selection panel into a table layout, opens its own unit of work with period
' parameters and keeps the caller's panel when it is a uPanelGridKarta. On load the supplier and
' warehouse pickers are filled from that unit of work. Tlac validates the period and builds a
' collection holding one tKartaKomisPrehladHeader whose rows depend on the period mode and on the
' tree node's ParentIndex (231 or 232). The base class then prepares the report layout that
' matches that index.
Imports System.Collections.Generic
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports System.Linq.Expressions
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class TlacakKomisPredaj
    Inherits TlacakEcoSun
    Dim panelKarta As uPanelGridKarta

    ''' <summary>
    ''' Only builds and rearranges the controls; unlike the other constructor it sets no Uow, so Uow
    ''' stays as the base class leaves it.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        NastavRozlozenieObdobia()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        NastavRozlozenieObdobia()
        ' Each form gets its own unit of work, so the queries in InitValues, PripravKolekciuNaTlac
        ' and GetCheckedDodavatelia all run against this one session.
        Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        Uow.ParamObjekt = New ParametreObdobiaPreUow(Uow.AplikaciaDataEcoSun.ROT.Obdobie, 12)

        If TypeOf lParamParEcoSun.Panel Is uPanelGridKarta Then
            panelKarta = CType(lParamParEcoSun.Panel, uPanelGridKarta)
        End If
    End Sub

    Private Sub NastavRozlozenieObdobia()
        ' Controls.Find with True searches nested controls by name, so the inner controls of the
        ' period panel are reached without direct references.
        Dim foundLC = Me.UPanelVyberObdobia1.Controls.Find("BLayoutControl1", True)
        Dim foundRB = Me.UPanelVyberObdobia1.Controls.Find("BRadioGroupObdobie", True)
        Dim foundAO = Me.UPanelVyberObdobia1.Controls.Find("BTextEditAktualneObdobie", True)
        Dim foundVM = Me.UPanelVyberObdobia1.Controls.Find("BLookUpEditObdobie", True)
        Dim foundOd = Me.UPanelVyberObdobia1.Controls.Find("BDateEditOd", True)
        Dim foundDo = Me.UPanelVyberObdobia1.Controls.Find("BDateEditDo", True)

        ' If any of the six controls is not found, the default layout of the period panel is kept
        ' and nothing below is changed.
        If (foundLC.Length = 0 OrElse foundRB.Length = 0 OrElse foundAO.Length = 0 OrElse foundVM.Length = 0 OrElse foundOd.Length = 0 OrElse foundDo.Length = 0) Then
            Exit Sub
        End If

        Dim layoutControl As DevExpress.XtraLayout.LayoutControl = CType(foundLC(0), DevExpress.XtraLayout.LayoutControl)
        Dim radioGroup As DevExpress.XtraEditors.RadioGroup = CType(foundRB(0), DevExpress.XtraEditors.RadioGroup)
        Dim layoutItemGroup As DevExpress.XtraLayout.LayoutControlGroup = layoutControl.Root
        Dim layoutItemRadioButtonGroup As DevExpress.XtraLayout.LayoutControlItem = layoutControl.GetItemByControl(radioGroup)
        Dim layoutItemAktualneObdobie As DevExpress.XtraLayout.LayoutControlItem = layoutControl.GetItemByControl(foundAO(0))
        Dim layoutItemVyberMesiaca As DevExpress.XtraLayout.LayoutControlItem = layoutControl.GetItemByControl(foundVM(0))
        Dim layoutItemDatumOd As DevExpress.XtraLayout.LayoutControlItem = layoutControl.GetItemByControl(foundOd(0))
        Dim layoutItemDatumDo As DevExpress.XtraLayout.LayoutControlItem = layoutControl.GetItemByControl(foundDo(0))

        ' Both layout controls are frozen so that the many property changes cause a single
        ' relayout; the Finally block makes sure EndUpdate runs even if a step throws, otherwise
        ' the layouts would stay locked.
        Me.BLayoutControl1.BeginUpdate()
        layoutControl.BeginUpdate()

        Try
            'navrhovane nastavenia
            radioGroup.Properties.Columns = 4
            radioGroup.Properties.ItemsLayout = RadioGroupItemsLayout.Column

            layoutItemGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table

            layoutItemGroup.OptionsTableLayoutGroup.ColumnDefinitions.Clear()
            layoutItemGroup.OptionsTableLayoutGroup.RowDefinitions.Clear()

            ' Four columns of 25 percent fill the whole width; the two rows are fixed at 55 and 30
            ' pixels, the first for the radio group and the second for the editors.
            For i = 1 To 4
                layoutItemGroup.OptionsTableLayoutGroup.ColumnDefinitions.Add(New DevExpress.XtraLayout.ColumnDefinition(layoutItemGroup, 25, SizeType.Percent))
            Next
            layoutItemGroup.OptionsTableLayoutGroup.RowDefinitions.Add(New DevExpress.XtraLayout.RowDefinition(layoutItemGroup, 55, SizeType.Absolute))
            layoutItemGroup.OptionsTableLayoutGroup.RowDefinitions.Add(New DevExpress.XtraLayout.RowDefinition(layoutItemGroup, 30, SizeType.Absolute))

            ' Empty space items are hidden so that they do not take cells in the new table layout.
            For Each layoutItem As DevExpress.XtraLayout.BaseLayoutItem In layoutItemGroup.Items
                If TypeOf layoutItem Is DevExpress.XtraLayout.EmptySpaceItem Then
                    layoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
            Next

            ' The radio group takes row 0 across all four columns. In row 1 the current-period and
            ' month editors both sit in column 0, the from-date spans columns 0 to 1 and the
            ' to-date spans columns 2 to 3.
            NastavPoziciuObdobia(layoutItemRadioButtonGroup, 0, 0, 4)

            NastavPoziciuObdobia(layoutItemAktualneObdobie, 1, 0)
            NastavPoziciuObdobia(layoutItemVyberMesiaca, 1, 0)
            NastavPoziciuObdobia(layoutItemDatumOd, 1, 0, 2)
            NastavPoziciuObdobia(layoutItemDatumDo, 1, 2, 2)
            layoutItemDatumOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Default
            layoutItemDatumDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Default

            'mozno treba zvacsit uPanelVyberObdobia
            Me.UPanelVyberObdobia1.MinimumSize = Size.Empty
            ' With the Custom constraint type the panel keeps a height of 115 pixels and a minimum
            ' width of 100; a maximum width of 0 leaves the width unlimited in the DevExpress
            ' layout.
            Me.LayoutControlItemPanel.MinSize = New Size(100, 115)
            Me.LayoutControlItemPanel.MaxSize = New Size(0, 115)
            Me.LayoutControlItemPanel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom

            'zmenseny odstup
            Me.EmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Finally
            layoutControl.EndUpdate()
            Me.BLayoutControl1.EndUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' Places a layout item into a table cell; columnSpan defaults to 1, so an item covers only its
    ''' own column unless told otherwise.
    ''' </summary>
    Private Shared Sub NastavPoziciuObdobia(item As DevExpress.XtraLayout.BaseLayoutItem, row As Integer, column As Integer, Optional columnSpan As Integer = 1)
        item.OptionsTableLayoutItem.RowIndex = row
        item.OptionsTableLayoutItem.ColumnIndex = column
        item.OptionsTableLayoutItem.ColumnSpan = columnSpan
    End Sub

    ''' <summary>
    ''' The export directory falls back to C:\Temp only when the text box is empty after
    ''' initialization.
    ''' </summary>
    Private Sub TlacakKomisPredaj_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitValues()

        If (String.IsNullOrEmpty(Me.BTextEditXlsDirectory.Text)) Then
            Me.BTextEditXlsDirectory.Text = "C:\Temp"
        End If
    End Sub

    Private Sub InitValues()
        ' Supplier items come from VyberDodavatelovKomisHelper; GetCheckedDodavatelia later reads
        ' their Tag as a Guid of a tOrganizacia.
        For Each lItem In VyberDodavatelovKomisHelper.DajZoznamKomisDodavatelov(Uow)
            Me.BCheckedComboBoxEditDodavatel.Properties.Items.Add(lItem)
        Next

        ' Only warehouses with a non-empty Cislo are offered, sorted by Cislo; the combo shows
        ' Cislo and keeps Oid as the value read in PripravKolekciuNaTlac.
        Dim skladNumbers = From s In New XPQuery(Of tSklad)(Uow) Where Not String.IsNullOrEmpty(s.Cislo) Order By s.Cislo
        SpolFun.BindCheckedComboBox(Me.BCheckedComboBoxSklady, skladNumbers, "Cislo", "Oid", Nothing, Nothing)

        Dim EndCurrentRok = Integer.Parse(Uow.AplikaciaData.ROT.AppRok.Rok)
    End Sub

    ''' <summary>
    ''' Returns False only when the period input fails validation. Otherwise it returns True, even
    ''' when the base Tlac or PripravMainKolekciu declines and no report is prepared.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace,
                            lcotlacim As eTypTlace) As Boolean

        If (Not UPanelVyberObdobia1.ValidateInput()) Then
            Return False
        End If

        ' MainCollection and TypCollection are set before the base methods are called below.
        MainCollection = PripravKolekciuNaTlac()
        Dim lParObj As New ReportParObjEcoSun
        lParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        TypCollection = GetType(tKartaKomisPrehladHeader)

        If MyBase.Tlac(odkial, lcotlacim) Then
            If MyBase.PripravMainKolekciu(CType(odkial, eGroupNastavenieTlace)) Then
                ' ParentIndex 231 selects the plain report and 232 the per-warehouse report; any
                ' other index prepares no report.
                Select Case oTlacakTree.ParentIndex
                    Case 231
                        PripravReport("RPT_FENREVEL_KomisPredaj", oTlacakTree.NodeNazov, Nothing, Nothing, lParObj, Nothing, False)

                    Case 232
                        PripravReport("RPT_FENREVEL_KomisPredajPoSkladoch", oTlacakTree.NodeNazov, Nothing, Nothing, lParObj, Nothing, False)
                End Select
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Uses the same 231/232 to report-name mapping as Tlac, and does so only when the tree item
    ''' asks to add a custom layout.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If (oTlacakTree.TypStav = eTypStav.Chcem_Pridat_Vlastne) Then
            Select Case oTlacakTree.ParentIndex
                Case 231
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_KomisPredaj")

                Case 232
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_KomisPredajPoSkladoch")
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The collection always holds exactly one header object; the selected suppliers, warehouses
    ''' and period only shape the rows that header builds.
    ''' </summary>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Dim lKolekcia = New XPCollectionSunDisplay(Uow, GetType(tKartaKomisPrehladHeader), False)
        Dim lHLavicka = New tKartaKomisPrehladHeader(Me.Uow)
        Dim skladOidList As List(Of Guid)
        ' When no warehouse is checked, GetCheckedValues gives Nothing and every warehouse Oid is
        ' used; otherwise only checked Oids that still exist in the database are kept.
        If Me.BCheckedComboBoxSklady.GetCheckedValues(True, False, False) Is Nothing Then
            skladOidList = (From s In New XPQuery(Of tSklad)(Uow) Select s.Oid).ToList()
        Else
            skladOidList = (From s In New XPQuery(Of tSklad)(Uow) Where Me.BCheckedComboBoxSklady.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(s.Oid) Select s.Oid).ToList()
        End If

        ' Each period mode calls the per-warehouse variant for ParentIndex 232 and the plain one
        ' otherwise. VybranyMesiac is always two digits, for example period 3 gives "03".
        Select Case Me.UPanelVyberObdobia1.GetSposobVyberuObdobia()
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Aktualne,
                 uPanelVyberObdobia.eSposobVyberuObdobia.Vybrane
                If (Me.oTlacakTree.ParentIndex = 232) Then
                    lHLavicka.NastavRiadkyPrehladuPoSkladoch(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList, Me.UPanelVyberObdobia1.VybraneObdobie)
                Else
                    lHLavicka.NastavRiadkyPrehladu(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList, Me.UPanelVyberObdobia1.VybraneObdobie)
                End If
                lHLavicka.VybranyMesiac = Me.UPanelVyberObdobia1.VybraneObdobie.ToString("D2")
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Interval
                If (Me.oTlacakTree.ParentIndex = 232) Then
                    lHLavicka.NastavRiadkyPrehladuPoSkladoch(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList, Me.UPanelVyberObdobia1.VybranyIntervalOd, Me.UPanelVyberObdobia1.VybranyIntervalDo)
                Else
                    lHLavicka.NastavRiadkyPrehladu(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList, Me.UPanelVyberObdobia1.VybranyIntervalOd, Me.UPanelVyberObdobia1.VybranyIntervalDo)
                End If
                ' In a calendar year the month of the interval end is used, so an end date in May
                ' gives "05". Otherwise the period number is derived from the end date.
                If (Uow.AplikaciaData.ROT.AppRok.JeKalendarny) Then
                    lHLavicka.VybranyMesiac = Me.UPanelVyberObdobia1.VybranyIntervalDo.Month.ToString("D2")
                Else
                    Dim mesiacPoRoku = 0
                    ' Setting 0 again on failure makes the month "00" whatever the Try method left
                    ' in the variable.
                    If Not Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Me.UPanelVyberObdobia1.VybranyIntervalDo, mesiacPoRoku) Then
                        mesiacPoRoku = 0
                    End If
                    lHLavicka.VybranyMesiac = mesiacPoRoku.ToString("D2")
                End If
            ' No period is passed to the row builders here, yet the month still comes from
            ' VybraneObdobie.
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky
                If (Me.oTlacakTree.ParentIndex = 232) Then
                    lHLavicka.NastavRiadkyPrehladuPoSkladoch(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList)
                Else
                    lHLavicka.NastavRiadkyPrehladu(GetCheckedDodavatelia(), Me.BCheckEditInternyPohyb.Checked, skladOidList)
                End If
                lHLavicka.VybranyMesiac = Me.UPanelVyberObdobia1.VybraneObdobie.ToString("D2")
        End Select

        lHLavicka.VybraneObdobie = Me.UPanelVyberObdobia1.GetVybraneObdobieText
        lKolekcia.Add(lHLavicka)

        Return lKolekcia
    End Function

    ''' <summary>
    ''' With checked suppliers, their Tag Guids are matched against tOrganizacia. With none checked,
    ''' it takes every organization that is the main supplier of a catalog used by a card of type
    ''' Komis, sorted by name and without duplicates.
    ''' </summary>
    Private Function GetCheckedDodavatelia() As List(Of tOrganizacia)
        Dim dodavateliaOrganizacie As New List(Of tOrganizacia)

        If Not String.IsNullOrEmpty(Me.BCheckedComboBoxEditDodavatel.Properties.GetCheckedItems) Then
            Dim checkedItems = Me.BCheckedComboBoxEditDodavatel.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)() _
                .Where(Function(i) i.CheckState = CheckState.Checked) _
                .Select(Function(i) CType(i.Tag, Guid)).ToList()
            dodavateliaOrganizacie = (From o In New XPQuery(Of tOrganizacia)(Uow) Where checkedItems.Contains(o.Oid) Select o).ToList()
        Else
            'ak nie je vybrny konkretny dodavatel, berie sa prvy dodavatel pri komisnom predaji ako vo vytvarani karty...
            dodavateliaOrganizacie = (From k In New XPQuery(Of tKarta)(Uow) Where k.Typ = eTypKarty.Komis And k.Katalog.HlavnyDodavatel IsNot Nothing Order By k.Katalog.HlavnyDodavatel.Organizacia.Nazov).Select(Function(k) k.Katalog.HlavnyDodavatel.Organizacia).Distinct.ToList
        End If
        Return dodavateliaOrganizacie
    End Function

    ''' <summary>
    ''' The directory chooser starts from the current text, and its result replaces the text.
    ''' </summary>
    Private Sub BSimpleButtonXlsDir_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonXlsDir.Click
        Me.BTextEditXlsDirectory.Text = SpolFun.FindDirectory(Me.BTextEditXlsDirectory.Text, "Vyberte adresár pre export XLS")
    End Sub

End Class
End Namespace
