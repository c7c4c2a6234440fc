' Edits one tVycisleniePravo record. The constructor binds the form's editors to the record's
' properties through the edit unit of work, then fills the lookups and sets defaults. The VAT
' rates offered are limited to those valid on the record's print date, and VyrobDPHColl also
' replaces the record's stored rate with the first valid one. The proceedings shown in two lookups
' are limited to the record's parent case, and the current proceeding defaults to the first of
' them. Two print reports are registered for the print button.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win.boGridControl


Partial Public Class EditVycisleniePravo
    Inherits ObneDor.Fw.Win._frmEditDetail


    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Binding runs only outside the designer, so opening the form in design mode does not read
    ''' EditObject or query data.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Order matters here: ParentPripad must be set before the proceedings query reads its Oid, and
    ''' VyrobDPHColl must run before the VAT lookup binds to DphCol.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditCisloMandZml, "CisloMandZml")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoCheckEdit(BCheckEditNepocitatTarif, "NeratajTarifu")

        BindXpoCheckEdit(BCheckEdit1ZSumySDph, "ZobrazZDph")
        BindXpoTextEdit(BTextEditSumZal, "SumaZaloh")
        PrepniBinding()
        BindXpoTextEdit(BTextEditSumSDPH, "SumaCelkomsDPH")
        BindXpoTextEdit(BTextEditSumBezDPH, "SumaCelkomBezDPH")

        ParentPripad = CType(EditObject, tVycisleniePravo).Pripad
        BindXpoLookup(BLookUpTyp, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tTypPravo)), "Typ!", New String() {"Nazov"})
        BindXpoLookup(BLookUpEditXpcVycVeci, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tHodnotuVeciVyjadreniePravo)), "VycislVeciVyjadrenie!", New String() {"Kod", "Nazov", "Podiel"})

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoDateEdit(BDateEditDatumMZ, "DatumMZ")
        BindImageComboBoxEditEnum(BLookUpTypTypVycislenieTrov, GetType(eTypVycisleniaSpisu), "TypVycisleniaSpisu", False)

        BindXpoDateEdit(BDateEditDatTlace, "DatumTlace")
        BindXpoLookup(BLookUpEditPomenovanie, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPopisUcastnikaPravo)), "PopisUcast!", New String() {"Nazov"})

        VyrobDPHColl()
        ' Falls back to the first listed rate when the record still has none.
        If lEditVycislenieObject.DphSadzba Is Nothing Then
            If DphCol.Count > 0 Then lEditVycislenieObject.DphSadzba = CType(DphCol(0), tDphSadzba)
        End If

        BindXpoLookup(BLookUpEditSadzbaDPH, "Percento", DphCol, "DPHSadzba!", New String() {"Percento"})


        ' Holds only this case's proceedings that have a number. The same collection feeds both
        ' lookups below: one is bound to the current proceeding and the other to the proceeding
        ' used for printing.
        Dim ColVsetkyKonania = New XPCollectionSun(EditUnitOfWork, GetType(tSuvisiacaOrganizacia), CriteriaOperator.Parse("Projekt.Oid=? And not isnull(Cislo)", ParentPripad.Oid), New SortProperty() {})

        BindXpoLookup(BLookUpCisKonania, "Cislo", ColVsetkyKonania, "AktualneKonanie!", New String() {"Cislo", "Stupen.Nazov", "SkrSudu", "Datum"}, 3)

        BindXpoLookup(BLookUpEditStupen, "Stupen.Nazov", ColVsetkyKonania, "KonanieTlac!", New String() {"Cislo", "Stupen.Nazov", "SkrSudu", "Datum"}, 3)


        SetGridPanels()

        ' When no current proceeding is chosen, the first proceeding of the case is preselected.
        ' If the case has none, the lookup stays empty.
        If Not DataSpolFun.MaHodnotu(BLookUpCisKonania.EditValue) Then
            If ColVsetkyKonania.Count > 0 Then BLookUpCisKonania.EditValue = CType(ColVsetkyKonania(0), tSuvisiacaOrganizacia)
        End If

        BarButtonItemTlacUni.Visibility = BarItemVisibility.Always
        BindXpoLookup(BLookUpEditXpcStupen, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", New String() {"Nazov"})

        ' Each report is registered under its display name.
        PrintReportsEdit.Add("Hlavička_vyčíslenia_trov_konania", New ObjektTlace("rpt_HlavVycisPravo", True, True, "prav"))
        PrintReportsEdit.Add("Vyčíslenie_náhrady_trov_konania", New ObjektTlace("rpt_VycisNahrPravo", True, True, "prav"))

        ZapisKtorStupne()

    End Sub

    ''' <summary>
    ''' Rebuilds DphCol from the rates valid on the print date and aligns the record's rate with it.
    ''' </summary>
    Private Sub VyrobDPHColl()
        If lEditVycislenieObject IsNot Nothing Then
            Dim altDatTlace As Date = Now
            altDatTlace = lEditVycislenieObject.DatumTlace
            ' An unset print date is replaced by the current time, so the validity filter below
            ' always has a date to compare.
            If altDatTlace.Equals(DBNull.Value) Or Not IsDate(altDatTlace) Or altDatTlace = Nothing Then
                lEditVycislenieObject.DatumTlace = Now
                altDatTlace = lEditVycislenieObject.DatumTlace
            End If


            ' Both bounds are inclusive, so a rate whose PlatnostDo equals the print date still
            ' matches. No sort order is given, so which rate comes first depends on the
            ' collection's own order.
            DphCol = New XPCollection(EditUnitOfWork, GetType(tDphSadzba), CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", altDatTlace, altDatTlace), New SortProperty() {})


            ' A stored rate that differs from the first matching rate is overwritten. When no rate
            ' matches, the stored rate is kept unchanged.
            If DphCol.Count > 0 Then
                If lEditVycislenieObject.DphSadzba IsNot Nothing Then
                    If Not lEditVycislenieObject.DphSadzba.Equals(CType(DphCol(0), tDphSadzba)) Then
                        lEditVycislenieObject.DphSadzba = CType(DphCol(0), tDphSadzba)
                    End If
                Else
                    lEditVycislenieObject.DphSadzba = CType(DphCol(0), tDphSadzba)
                End If
            End If

        End If
    End Sub

End Class
