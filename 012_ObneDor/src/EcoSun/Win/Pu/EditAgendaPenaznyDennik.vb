' Edit form for one cash-journal agenda record (tAgendaPenaznyDennik). The constructor binds each
' editor to a property of the edited object, then lays out the form for the agenda type held in
' Kod. Changing the agenda combo re-runs that layout switch. Toggling the currency check box
' re-runs only the currency part. Per-agenda methods enable or disable editors and show or hide
' layout items. Two checks then run after them, so that currency and cent-rounding items follow
' Kod and the check box whatever the agenda method set.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditAgendaPenaznyDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Returns the base form's EditObject typed as tAgendaPenaznyDennik, so the layout code can
    ''' read Kod directly; the edited object must be of that type.
    ''' </summary>
    Public ReadOnly Property EditObjectPohyb As tAgendaPenaznyDennik
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Designer-only constructor: it never calls InitProperties, so a form built this way has no
    ''' data bindings.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runtime constructor. The parameters go to the base form first, which supplies EditObject and
    ''' EditUnitOfWork; InitializeComponent must then create the controls before InitProperties
    ''' binds them.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub


    ''' <summary>
    ''' Binds every editor to a property of the edited object, then sets the initial layout from the
    ''' loaded Kod.
    ''' </summary>
    Private Sub InitProperties()
        ' The agenda combo lists eJUagenda values and writes the choice to Kod, which drives
        ' agendaVyber.
        BindImageComboBoxEditEnum(BImageComboBoxAgenda, GetType(eJUagenda), "Kod")

        BindXpoTextEdit(BTextEditTextDruhPohybu, "Cislo")
        ' The check box named ZlucitPolozky is bound to Devizova; its state decides which currency
        ' items checkDevizova shows.
        BindXpoCheckEdit(BCheckEditZlucitPolozky, "Devizova")

        ' The currency list is built in EditUnitOfWork, so the picked tMena belongs to the same
        ' unit of work as the edited record.
        BindXpoLookup(BLookUpEditMena, "KodMeny", New XPCollectionSun((EditUnitOfWork), GetType(tMena)), "Mena!", {"KodMeny", "Nazov"})

        BindXpoTextEdit(BTextEditTextNaVypise, "Nazov")
        BindXpoTextEdit(BTextEditIBAN, "BankaIBAN")
        BindXpoTextEdit(BTextEditUcet, "BankaUcet")
        BindXpoTextEdit(BTextEditKBU, "BankaKod")
        BindXpoTextEdit(BTextEditSwift, "BankaSWIFT")

        BindXpoTextEdit(BTextEditAdresar, "ImportVypisCesta")
        BindXpoCheckEdit(BCheckEditPrirastkoveCislovanie, "PrirastkoveCislovanie")

        ' Receipt and expense document types share one unfiltered tDruhUctDokladu view and differ
        ' only in the target property; the number series below follow the same pattern.
        BindXpoLookupView(BLookUpEditDruhDok, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), "PrijemDruhDokladu!", {"Druh", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXpcDruhDokV, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), "VydajDruhDokladu!", {"Druh", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXpcCisRad, "OdDo", GetView(Of tCiselnyRad)(Nothing, Nothing), "PrijemCiselnyRad!", {"OdDo", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXpcCisRadV, "OdDo", GetView(Of tCiselnyRad)(Nothing, Nothing), "VydajCiselnyRad!", {"OdDo", "Nazov"}, 0)

        ' The four VAT lookups filter tDphPlnenie on receipt/expense (PV) and zero/standard rate
        ' (TypDph). Each of the four combinations feeds its own property, e.g. PV = Prijem with
        ' TypDph = Nulová goes to DphPlnenieNulovaPrijem.
        BindXpoLookupView(BLookUpEditNulovaP, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.Prijem, eDphTyp1.Nulová), Nothing), "DphPlnenieNulovaPrijem!", {"Kod", "Nazov", "TypDph"}, 0)
        BindXpoLookupView(BLookUpEditZakladnaP, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.Prijem, eDphTyp1.Zakladna), Nothing), "DphPlneniePrijem!", {"Kod", "Nazov", "TypDph"}, 0)
        BindXpoLookupView(BLookUpEditNulovaV, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.Vydaj, eDphTyp1.Nulová), Nothing), "DphPlnenieNulovaVydaj!", {"Kod", "Nazov", "TypDph"}, 0)
        BindXpoLookupView(BLookUpEditZakladnaV, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.Vydaj, eDphTyp1.Zakladna), Nothing), "DphPlnenieVydaj!", {"Kod", "Nazov", "TypDph"}, 0)


        ' Date and calc editors go through the text-edit binding helper as well.
        BindXpoTextEdit(BDateEditPocStavDat, "PocStavDatum")
        BindXpoTextEdit(BCalcEditPocStav, "PocStav")
        BindXpoTextEdit(BCalcEditPocStavCM, "PocStavCM")

        BindXpoTextEdit(BDateEditZavierkovyDatum, "ZavKurzDatum")
        BindXpoTextEdit(BCalcEditZavierkovyKR, "ZavKurzEur")

        ' The criterion uses NameOf for PV, so renaming that property keeps the filter in step;
        ' receipt items see only Príjem movements and expense items only Výdaj.
        BindXpoLookupView(BLookUpEditXpcCVprijem, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.Príjem), Nothing), "PohybPrijemCV!", {"DruhPohybu", "NazovPohybu"}, 0)
        BindXpoLookupView(BLookUpEditXpcCVvydavok, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.Výdaj), Nothing), "PohybVydajCV!", {"DruhPohybu", "NazovPohybu"}, 0)
        BindXpoLookupView(BLookUpEditXpcUctDoklad, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), "UctDoklad!", {"Druh", "Nazov"}, 0)
        ' These two journal lookups use the full, unfiltered movement list.
        BindXpoLookupView(BLookUpEditXpcPrijem, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing), "PrijemJU!", {"DruhPohybu", "NazovPohybu"}, 0)
        BindXpoLookupView(BLookUpEditXpcVydaj, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing), "VydajJU!", {"DruhPohybu", "NazovPohybu"}, 0)

        ' Panels are set up before agendaVyber, so the first layout matches the record's stored
        ' agenda before the user changes anything.
        InitPanels()
        agendaVyber()
    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to the base form's reset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Only the currency items depend on this check box, so just checkDevizova is re-run.
    ''' </summary>
    Private Sub BCheckEditZlucitPolozky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZlucitPolozky.CheckedChanged
        checkDevizova()
    End Sub

    Private Sub EditAgenda_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    ''' <summary>
    ''' Re-runs the full layout switch; it reads Kod from the edited object, so it relies on the
    ''' binding having written the new selection first.
    ''' </summary>
    Private Sub BImageComboBoxAgenda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxAgenda.SelectedIndexChanged
        agendaVyber()
    End Sub

    Private Sub agendaVyber()
        ' Picks one layout method per agenda. Any value not listed, including future enum members,
        ' falls to agendaSocialny.
        Select Case EditObjectPohyb.Kod
            Case eJUagenda.Pokladna
                agendaPokladna()
            Case eJUagenda.Banka
                agendaBanka()
            Case eJUagenda.OstatnePV
                agendaInyPV()
            Case eJUagenda.Priebezna
                agendaPriebezna()
            Case Else
                agendaSocialny()
        End Select
        ' These two checks run after the agenda method, so their show/hide decisions apply on top
        ' of the agenda's layout.
        checkDevizova()
        CheckCentove()
    End Sub

    ''' <summary>
    ''' The cent-rounding label, its receipt and expense items and a spacer are shown only for
    ''' Pokladna and hidden for every other agenda.
    ''' </summary>
    Private Sub CheckCentove()
        If EditObjectPohyb.Kod = eJUagenda.Pokladna Then
            SimpleLabelItemCentove.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            layCentovePrijem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            layCentoveVydaj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            SimpleLabelItemCentove.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layCentovePrijem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            layCentoveVydaj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Checked: the currency lookup and the opening balance in currency (PocStavCM) are shown, with
    ''' a spacer to fill the row. Unchecked: all of these are hidden. The closing-rate label, date
    ''' and rate items end up hidden in both branches.
    ''' </summary>
    Private Sub checkDevizova()
        If BCheckEditZlucitPolozky.Checked Then
            layMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemPocstavCM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SimpleLabelItemZavKR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            LayoutControlItemZavKrDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemZavKrEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            BEmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            layMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemPocstavCM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SimpleLabelItemZavKR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            LayoutControlItemZavKrDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemZavKrEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            BEmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Cash-desk layout. The currency check box and lookup are enabled. Bank identifiers are
    ''' disabled and their items hidden. Document types, number series and VAT settings are shown
    ''' and enabled for both receipts and expenses.
    ''' </summary>
    Private Sub agendaPokladna()
        BCheckEditZlucitPolozky.Enabled = True
        LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLookUpEditMena.Enabled = True
        ' A cash desk has no bank account, so IBAN, account, bank code and SWIFT are locked here
        ' and their layout items hidden below.
        BTextEditIBAN.Enabled = False
        BTextEditKBU.Enabled = False
        BTextEditUcet.Enabled = False
        BTextEditSwift.Enabled = False
        SimpleLabelItemPrijem.Enabled = True
        SimpleLabelItemVydaj.Enabled = True


        BLookUpEditDruhDok.Enabled = True
        BLookUpEditXpcDruhDokV.Enabled = True
        BLookUpEditXpcCisRad.Enabled = True
        BLookUpEditXpcCisRadV.Enabled = True
        BLookUpEditNulovaP.Enabled = True
        BLookUpEditNulovaV.Enabled = True
        BLookUpEditZakladnaP.Enabled = True
        BLookUpEditZakladnaV.Enabled = True
        ' The closing date and rate editors are enabled here, but their layout items stay hidden
        ' because checkDevizova hides them afterwards.
        BDateEditZavierkovyDatum.Enabled = True
        BCalcEditZavierkovyKR.Enabled = True

        LayoutControlItemIBAN.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemSwift.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemKBU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        SimpleLabelItemPrijem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        SimpleLabelItemVydaj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


        LayoutControlItemDruhDok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemDruhDokV.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemCisRad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemCisRadV.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        LayoutControlItemPrijemNulova.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemVydajNulova.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemPrijemZakladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemVydajZakladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        ' The statement import folder and incremental numbering are hidden for a cash desk, along
        ' with the spacer that sits beside them.
        LayoutControlItemAdresar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemPrirastkoveCislovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BEmptySpaceItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


        SimpleLabelItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        SimpleLabelItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        ' The code (Cislo) and name (Nazov) editors stay editable and visible for this agenda.
        BTextEditTextDruhPohybu.Enabled = True
        LayoutControlItemDruhPohybu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        BTextEditTextNaVypise.Enabled = True
        LayoutControlItemTextNaVypise.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

    End Sub

End Class
End Namespace
