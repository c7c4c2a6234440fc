' Shows a read-only block of discount values (three percentage and amount pairs plus a total) for
' one tDoklad. The values come either from the focused row of a parent grid or from an edit-detail
' form. InitAsGridChild registers the panel under a grid panel and calls ConnectPanelDataSource,
' which passes the focused object to NabindujzGridu; Nabinduj serves the edit-detail form instead.
' Both binding paths first clear old bindings, then choose between "Cm"-prefixed and unprefixed
' property names from a flag, and set the value caption from DphVypocet. Naformatuj gives all
' seven editors the same two-decimal, read-only display.
Imports DevExpress.XtraLayout

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelZlavy
    Inherits Fw.Win.bPanelData

    ''' <summary> nabindovanie udajov z gridu </summary>
    Public Sub NabindujzGridu(lEditObject As XPObjectObneDor, JeVCudzejMene As Boolean)

        ' The implicit conversion to tDoklad fails for an object of any other type, so callers
        ' must pass a document.
        Dim lDoklad As tDoklad = lEditObject
        If lDoklad.Mena Is Nothing Then JeVCudzejMene = False

        ' Bindings are cleared before rebinding, so each editor ends up tied only to the object
        ' passed in now.
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav1Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav1Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav2Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav2Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav3Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav3Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEdit1Celkom)
        Fw.Win.SpolFun.ZrusBinding(BCalcEdit1Celkom)

        ' Percentages bind to the same properties whatever the flag; only the amount and total
        ' editors switch to the "Cm" names.
        Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav1Perc, "ZlavaIndividPercento", lEditObject, lEditObject, False)
        Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav2Perc, "ZlavaObratPercento", lEditObject, lEditObject, False)
        Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav3Perc, "ZlavaPartnerPercento", lEditObject, lEditObject, False)
        'bind doklady
        If JeVCudzejMene Then
            ' With the flag on, amounts come from the "Cm" properties and the total caption gets
            ' the document's KodMeny, e.g. "USD" gives "Celkom USD".
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav1Hodn, "CmZlavaIndivid", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav2Hodn, "CmZlavaObrat", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav3Hodn, "CmZlavaPartner", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEdit1Celkom, "CmZlavaDokladCelkom", lEditObject, lEditObject, False)
            SimpleLabelZlava4.Text = "Celkom " & lDoklad.Mena.KodMeny
        Else
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav1Hodn, "ZlavaIndivid", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav2Hodn, "ZlavaObrat", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditZalav3Hodn, "ZlavaPartner", lEditObject, lEditObject, False)
            Fw.Win.SpolFun.BindXpoTextEdit(BCalcEdit1Celkom, "ZlavaDokladCelkom", lEditObject, lEditObject, False)
            SimpleLabelZlava4.Text = "Celkom "
        End If

        ' The value caption follows DphVypocet; a value outside these three cases leaves the
        ' previous caption unchanged.
        Select Case lDoklad.DphVypocet
            Case eDphVypocet.Zdola
                SimpleLabelItemHotnota.Text = "Bez DPH"
            Case eDphVypocet.Zhora
                SimpleLabelItemHotnota.Text = "S DPH"
            Case eDphVypocet.Nepočítať
                SimpleLabelItemHotnota.Text = "Hodnota"
        End Select

    End Sub

    ''' <summary> nabindovanie do frmEditDetail</summary>
    Public Sub Nabinduj(lofrmEditDetail As Fw.Win._frmEditDetail, ByVal SomZPol As Boolean, ByVal SomVCm As Boolean, ByVal lDoklad As tDoklad)
        ' The edit-form path also starts by clearing every editor's binding, so panels reused
        ' between item and document forms don't keep stale sources.
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav1Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav1Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav2Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav2Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav3Perc)
        Fw.Win.SpolFun.ZrusBinding(BCalcEditZalav3Hodn)
        Fw.Win.SpolFun.ZrusBinding(BCalcEdit1Celkom)
        Fw.Win.SpolFun.ZrusBinding(BCalcEdit1Celkom)
        'bind polozka
        If SomZPol Then
            ' SomZPol selects item-level properties (Mnozstevna, TovarOdber, PolozkaCelkom), and
            ' the row captions are rewritten in both sub-branches.
            If SomVCm Then
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Perc, "ZlavaIndividPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Hodn, "CmZlavaIndivid")
                SimpleLabelZlava1.Text = "Individuálna zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Perc, "ZlavaMnozstevnaPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Hodn, "CmZlavaMnozstevna")
                SimpleLabelZlava2.Text = "Množstevná zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Perc, "ZlavaTovarOdberPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Hodn, "CmZlavaTovarOdber")
                SimpleLabelZlava3.Text = "Tovarovo-odber.zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEdit1Celkom, "CmZlavaPolozkaCelkom")
                ' The null-conditional gives "Celkom " with nothing appended when the document has
                ' no Mena.
                SimpleLabelZlava4.Text = "Celkom " & lDoklad.Mena?.KodMeny
            Else
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Perc, "ZlavaIndividPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Hodn, "ZlavaIndivid")
                SimpleLabelZlava1.Text = "Individuálna zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Perc, "ZlavaMnozstevnaPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Hodn, "ZlavaMnozstevna")
                SimpleLabelZlava2.Text = "Množstevná zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Perc, "ZlavaTovarOdberPercento")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Hodn, "ZlavaTovarOdber")
                SimpleLabelZlava3.Text = "Tovarovo-odber.zľava"

                lofrmEditDetail.BindXpoTextEdit(BCalcEdit1Celkom, "ZlavaPolozkaCelkom")
            End If
        Else
            'bind doklady
            LabelZlava.Text = "Zľavy dokladové"
            ' Document captions are reset here because the same panel may have shown item captions
            ' on an earlier call.
            SimpleLabelZlava1.Text = "Individuálna zľava"
            SimpleLabelZlava2.Text = "Obratová zľava"
            SimpleLabelZlava3.Text = "Zákaznícka zľava"


            lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Perc, "ZlavaIndividPercento")
            lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Perc, "ZlavaObratPercento")
            lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Perc, "ZlavaPartnerPercento")
            If SomVCm Then
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Hodn, "CmZlavaIndivid")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Hodn, "CmZlavaObrat")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Hodn, "CmZlavaPartner")
                lofrmEditDetail.BindXpoTextEdit(BCalcEdit1Celkom, "CmZlavaDokladCelkom")
                SimpleLabelZlava4.Text = "Celkom " & lDoklad.Mena.KodMeny
            Else
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav1Hodn, "ZlavaIndivid")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav2Hodn, "ZlavaObrat")
                lofrmEditDetail.BindXpoTextEdit(BCalcEditZalav3Hodn, "ZlavaPartner")
                lofrmEditDetail.BindXpoTextEdit(BCalcEdit1Celkom, "ZlavaDokladCelkom")
            End If
        End If

        Select Case lDoklad.DphVypocet
            Case eDphVypocet.Zdola
                SimpleLabelItemHotnota.Text = "Bez DPH"
            Case eDphVypocet.Zhora
                SimpleLabelItemHotnota.Text = "S DPH"
            Case eDphVypocet.Nepočítať
                SimpleLabelItemHotnota.Text = "Hodnota"
        End Select
        ' This path reapplies the display format itself; the grid path gets it from
        ' InitAsGridChild.
        Naformatuj()
    End Sub


    ''' <summary> inicializuje panel ako child </summary>
    Public Sub InitAsGridChild(lParentPanel As uPanelGrid)
        ' ParentPanel is stored before the membership check below, which reads it.
        ParentPanel = lParentPanel
        ConnectPanelDataSource(lParentPanel)
        'para properties
        Naformatuj()

        ' The Contains check makes repeated calls safe: the panel is added to ChildPanels once,
        ' and the document captions are set only on that first registration.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            LabelZlava.Text = "Zľavy dokladové"
            SimpleLabelZlava1.Text = "Individuálna zľava"
            SimpleLabelZlava2.Text = "Obratová zľava"
            SimpleLabelZlava3.Text = "Zákaznícka zľava"
            ParentPanel.ChildPanels.Add(Me)
        End If
    End Sub

    ''' <summary> prepoja panel nastavenim BindingSource s objektom  </summary>
    Public Overrides Sub ConnectPanelDataSource(PanelGrid As Fw.Win.uPanelGrid)
        Dim lEditObject As XPObjectObneDor
        ' With no focused row the result is Nothing, nothing is rebound, and the editors keep
        ' their previous bindings.
        lEditObject = PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView)
        If lEditObject IsNot Nothing Then
            ' CType throws for a focused object that isn't a tDoklad. ZadavatVCudzejMene only
            ' proposes the flag, and NabindujzGridu still turns it off when Mena is missing.
            If CType(lEditObject, tDoklad).ZadavatVCudzejMene Then NabindujzGridu(lEditObject, True) Else NabindujzGridu(lEditObject, False)
        End If
        lEditObject = Nothing
    End Sub

    ''' <summary>
    ''' The "n2" mask doubles as the display format, so 1234.5 shows with two decimals and
    ''' culture-dependent separators. Enabled plus ReadOnly keeps values readable and selectable but
    ''' not editable.
    ''' </summary>
    Private Sub lZobraz(lBCalcEdit As bCalcEdit)
        lBCalcEdit.Properties.Mask.EditMask = "n2"
        lBCalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        lBCalcEdit.Enabled = True
        lBCalcEdit.Properties.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Covers all seven editors that the binding methods use, so any editor added to the panel must
    ''' also be listed here to get the same format.
    ''' </summary>
    Public Sub Naformatuj()
        lZobraz(Me.BCalcEditZalav1Perc)
        lZobraz(Me.BCalcEditZalav1Hodn)
        lZobraz(Me.BCalcEditZalav2Perc)
        lZobraz(Me.BCalcEditZalav2Hodn)
        lZobraz(Me.BCalcEditZalav3Perc)
        lZobraz(Me.BCalcEditZalav3Hodn)
        lZobraz(Me.BCalcEdit1Celkom)
    End Sub
End Class
End Namespace
