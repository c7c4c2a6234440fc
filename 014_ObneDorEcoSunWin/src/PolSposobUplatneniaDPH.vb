' Shows a dialog for choosing how VAT is claimed on one line item, and binds its controls directly
' to the edit object held by a bLookUpEditDphPol. The constructor takes the current rate from the
' lookup, builds a filtered list of tDphPlnenie choices, and binds each control to a property name
' the lookup supplies. Load derives the checkbox states from the bound values. The three checkbox
' handlers then switch controls on or off, fill percentages from global settings, and commit each
' change to the bound object with EndCurrentEdit.
Imports DevExpress.Data.Filtering

Public Class PolSposobUplatneniaDPH
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Rate read once in the constructor; the handlers later cast it to XpoEcoSun to reach the
    ''' global percentage settings.
    ''' </summary>
    Dim DphSadzba As Data.tDphSadzba
    Dim Lookup As bLookUpEditDphPol

    Public Sub New(blookup As bLookUpEditDphPol)
        InitializeComponent()
        Lookup = blookup
        DphSadzba = Lookup.EditValue
        Dim DphPlnenie = DajDphPlnenie(Lookup, DphSadzba)
        ' The lookup's value member is Kod, and it displays the Kod and Popis columns.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditDphPlnenie, "Kod", DphPlnenie, String.Format("{0}!", Lookup.DphPlneniePole), {"Kod", "Popis"}, Lookup.EditObject, 0)
        Fw.Win.SpolFun.BindXpoCheckEdit(BCheckKoeficient, Lookup.KoeficientPole, Lookup.EditObject)
        Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditKratenieBezZakladu, Lookup.BezKrateniaZakladuPole, Lookup.EditObject)
        Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditPomernyOdpocet, Lookup.PomernyOdpocetPole, Lookup.EditObject, Lookup.EditObject, False)
        Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditPomOdpocetZaklad, Lookup.PomernyOdpocetZakladPole, Lookup.EditObject, Lookup.EditObject, False)
        ' Only the proportional deduction percentage gets two decimals; the base percentage keeps
        ' the editor's default precision.
        BCalcEditPomernyOdpocet.Properties.Precision = 2
    End Sub
    Private Function DajDphPlnenie(lookup As bLookUpEditDphPol, DphSadzba As Data.tDphSadzba) As Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)
        Dim col As Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)
        ' When a movement type is known, the choices come from that type's allowed list, filtered
        ' by rate kind. A DphTuz rate keeps only DphTuz items, and both Základná and Znížená keep
        ' DphZakladna items. Any other rate type adds nothing, so the collection stays empty.
        If lookup.TypPohybu IsNot Nothing Then
            col = New Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)(lookup.uow, False)
            For Each itm As Data.tDphPlneniePreTyp In lookup.TypPohybu.DphPlneniePreTyp
                Select Case DphSadzba.TypDph
                    Case Data.eDphTyp.DphTuz
                        If itm.PlnenieDph.TypDph = Data.eDphTyp.DphTuz Then
                            col.Add(itm.PlnenieDph)
                        End If
                    Case Data.eDphTyp.Základná
                        If itm.PlnenieDph.TypDph = Data.eDphTyp1.DphZakladna Then
                            col.Add(itm.PlnenieDph)
                        End If
                    Case Data.eDphTyp.Znížená
                        If itm.PlnenieDph.TypDph = Data.eDphTyp1.DphZakladna Then
                            col.Add(itm.PlnenieDph)
                        End If
                End Select
            Next
        Else
            ' Without a movement type, the choices are queried by criteria that depend on the edit
            ' object's type. Cash document lines and money journal lines also filter by movement
            ' direction, and plain journal lines filter only by VAT type.
            If TypeOf lookup.EditObject Is Data.tPokladnicnyDokladPol Then
                ' If the direction matches none of the three cases, PV keeps the enum's default
                ' value.
                Dim PV As Data.eDphPV
                Select Case DirectCast(lookup.EditObject, Data.tPokladnicnyDokladPol).PokladnaDoklad.PV
                    Case Data.ePoklPohyb.Príjem
                        PV = Data.eDphPV.Prijem
                    Case Data.ePoklPohyb.Výdaj
                        PV = Data.eDphPV.Vydaj
                    Case Data.ePoklPohyb.PrijemVydaj
                        PV = Data.eDphPV.Ziadne
                End Select
                ' A DphTuz rate maps to eDphTyp1.DphTuz and every other rate maps to DphZakladna.
                ' For example, a Znížená rate on a cash receipt gives TypDph=DphZakladna and
                ' PV=Prijem.
                col = New Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)(lookup.uow, CriteriaOperator.Parse("TypDph=? and PV=?", If(DphSadzba.TypDph = Data.eDphTyp.DphTuz, Data.eDphTyp1.DphTuz, Data.eDphTyp1.DphZakladna), PV))
            ElseIf TypeOf lookup.EditObject Is Data.tDennik Then
                col = New Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)(lookup.uow, CriteriaOperator.Parse("TypDph=?", If(DphSadzba.TypDph = Data.eDphTyp.DphTuz, Data.eDphTyp1.DphTuz, Data.eDphTyp1.DphZakladna)))
            ElseIf TypeOf lookup.EditObject Is Data.tPenaznyDennik Then
                Dim PV As Data.eDphPV
                Select Case DirectCast(lookup.EditObject, Data.tPenaznyDennik).DennikDoklad.PV
                    Case Data.ePoklPohyb.Príjem
                        PV = Data.eDphPV.Prijem
                    Case Data.ePoklPohyb.Výdaj
                        PV = Data.eDphPV.Vydaj
                    Case Data.ePoklPohyb.PrijemVydaj
                        PV = Data.eDphPV.Ziadne
                End Select
                col = New Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)(lookup.uow, CriteriaOperator.Parse("TypDph=? and PV=?", If(DphSadzba.TypDph = Data.eDphTyp.DphTuz, Data.eDphTyp1.DphTuz, Data.eDphTyp1.DphZakladna), PV))
            Else
                ' The fallback compares TypDph with the rate's own eDphTyp value directly, without
                ' mapping it to eDphTyp1.
                col = New Fw.Data.XPCollectionSun(Of Data.tDphPlnenie)(lookup.uow, CriteriaOperator.Parse("TypDph=?", DphSadzba.TypDph))
            End If
        End If

        Return col
    End Function
    ''' <summary>
    ''' OK only closes the form, because the values have already been written through the bindings.
    ''' </summary>
    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        Close()
    End Sub


    Private Sub PolSposobUplatneniaDPH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A checked "without base" option forces reduction on. Otherwise an empty or zero
        ' percentage means reduction off, so a stored 0 leaves the percentage editor disabled.
        If BCheckEditKratenieBezZakladu.Checked Then
            BCheckEditKratenieBezZakladu.Enabled = True
            BCalcEditPomernyOdpocet.Enabled = True
            BCheckEditKratenie.Checked = True
        ElseIf Not Fw.Data.DataSpolFun.MaHodnotu(BCalcEditPomernyOdpocet.EditValue) Then
            BCalcEditPomernyOdpocet.Enabled = False
            BCheckEditKratenieBezZakladu.Enabled = False
            BCheckEditKratenie.Checked = False
        Else
            If CDec(BCalcEditPomernyOdpocet.EditValue) = 0 Then
                BCalcEditPomernyOdpocet.Enabled = False
                BCheckEditKratenie.Checked = False
                BCheckEditKratenieBezZakladu.Enabled = False
            Else
                BCalcEditPomernyOdpocet.Enabled = True
                BCheckEditKratenie.Checked = True
                BCheckEditKratenieBezZakladu.Enabled = True
            End If
        End If
        ' The base reduction checkbox reflects whether a nonzero base percentage is stored;
        ' otherwise the base editor is locked.
        If Fw.Data.DataSpolFun.MaHodnotu(BCalcEditPomOdpocetZaklad.EditValue) AndAlso CDec(BCalcEditPomOdpocetZaklad.EditValue) <> 0 Then
            BCheckEditKratenieZakladu.Checked = True
        Else
            BCheckEditKratenieZakladu.Checked = False
            BCalcEditPomOdpocetZaklad.Enabled = False
        End If

    End Sub

    Private Sub BCheckEditKratenie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenie.EditValueChanged
        ' Setting Checked during Load raises this event; the guard stops it from replacing stored
        ' percentages with global defaults.
        If Not Loaded Then Return
        If BCheckEditKratenie.Checked Then
            ' Turning reduction on replaces any stored percentage with the global default.
            BCalcEditPomernyOdpocet.EditValue = DirectCast(DphSadzba, Data.XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalPu.KratenieDphPercento
            BCalcEditPomernyOdpocet.Enabled = True
            BCheckEditKratenieBezZakladu.Enabled = True
        Else
            BCalcEditPomernyOdpocet.Enabled = False
            BCheckEditKratenieBezZakladu.Enabled = False
            ' Clearing this fires the "without base" handler, which sets the standard percentage;
            ' the next line then overwrites it with 0.
            BCheckEditKratenieBezZakladu.Checked = False
            BCalcEditPomernyOdpocet.EditValue = 0
        End If
        ' Pushes the programmatically set control values into the bound edit object.
        Me.BindingContext(Lookup.EditObject).EndCurrentEdit()
    End Sub

    Private Sub BCheckEditKratenieZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieZakladu.EditValueChanged
        If Not Loaded Then Return
        If BCheckEditKratenieZakladu.Checked Then
            ' Turning base reduction on loads the global base percentage, and turning it off
            ' stores 0.
            BCalcEditPomOdpocetZaklad.EditValue = DirectCast(DphSadzba, Data.XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalPu.KratenieDphPercentoZaklad
            BCalcEditPomOdpocetZaklad.Enabled = True
        Else
            BCalcEditPomOdpocetZaklad.EditValue = 0
            BCalcEditPomOdpocetZaklad.Enabled = False
        End If
        Me.BindingContext(Lookup.EditObject).EndCurrentEdit()
    End Sub

    Private Sub BCheckEditKratenieBezZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieBezZakladu.EditValueChanged
        If BCheckEditKratenieBezZakladu.Checked Then
            ' The "without base" variant uses its own global percentage. It zeroes and locks the
            ' base reduction, so the two never apply together.
            BCalcEditPomernyOdpocet.EditValue = DirectCast(DphSadzba, Data.XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalPu.KratenieDphPercentoBezZakladu
            BCalcEditPomOdpocetZaklad.EditValue = 0
            BCalcEditPomOdpocetZaklad.Enabled = False
            BCheckEditKratenieZakladu.Enabled = False
            BCheckEditKratenieZakladu.Checked = False
        Else
            ' Unchecking restores the standard global percentage and lets base reduction be chosen
            ' again.
            BCalcEditPomernyOdpocet.EditValue = DirectCast(DphSadzba, Data.XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalPu.KratenieDphPercento
            BCheckEditKratenieZakladu.Enabled = True
        End If
        ' Commits only when an edit object exists, since BindingContext needs a data source.
        If Lookup.EditObject IsNot Nothing Then
            Me.BindingContext(Lookup.EditObject).EndCurrentEdit()
        End If
    End Sub

End Class
