' Shows a document's discount totals in four read-only numeric editors, bound to the row focused
' in a parent grid panel. InitAsGridChild attaches the panel to its parent and calls
' ConnectPanelDataSource. That method reads the focused object and passes its ZadavatVCudzejMene
' flag to NabindujzGridu. NabindujzGridu formats the editors through Naformatuj, then binds either
' the Cm-prefixed foreign-currency properties or the plain ones, and sets labels from the currency
' code and the VAT calculation mode.
Imports DevExpress.XtraLayout.Customization
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports System.Drawing.Image

Namespace EcoSun.Win.Fenrevel
Public Class uPanelZlavyCelkomP

    Inherits bPanelData

#Region "Metódy a Funkcie"

#Region "Panel Methods"

    Public Sub NabindujzGridu(ByVal lEditObject As XPObjectObneDor, ByVal JeVCudzejMene As Boolean)

        ' lEditObject must be a tDokladFenrevelShop, or the casts below throw InvalidCastException.
        Dim lDoklad As tDoklad = lEditObject

        ' When the document has no currency, foreign-currency mode is forced off, so the Cm
        ' properties are not bound and Mena.KodMeny is not read from an empty Mena.
        If DirectCast(lDoklad, tDokladFenrevelShop).Mena Is Nothing Then
            'Pokial sme doklad v zahranicnej mene vytvorili, ale vratime mu opat podla koruny mena (ok?)
            JeVCudzejMene = False
        End If

        ZrusBinding(BCalcEditZalav1Hodn)
        ZrusBinding(BCalcEditZalav2Hodn)
        ZrusBinding(BCalcEditZalav3Hodn)
        ZrusBinding(BCalcEdit1Celkom)
        ZrusBinding(BCalcEdit1Celkom)

        Naformatuj()

        If JeVCudzejMene Then
            BindXpoTextEdit(Me.BCalcEditZalav1Hodn, "CmZlavaIndividCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEditZalav2Hodn, "CmZlavaMnozstevnaCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEditZalav3Hodn, "CmZlavaTovarOdberCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEdit1Celkom, "CmZlavyPolozkoveCelkom", lEditObject, lEditObject, False)
            ' The total label carries the document's currency code after "Celkom ", while the
            ' plain branch leaves only "Celkom ".
            SimpleLabelZlava4.Text = "Celkom " & DirectCast(lDoklad, tDokladFenrevelShop).Mena.KodMeny
        Else
            BindXpoTextEdit(Me.BCalcEditZalav1Hodn, "ZlavaIndividCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEditZalav2Hodn, "ZlavaMnozstevnaCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEditZalav3Hodn, "ZlavaTovarOdberCelkomP", lEditObject, lEditObject, False)
            BindXpoTextEdit(Me.BCalcEdit1Celkom, "ZlavyPolozkoveCelkom", lEditObject, lEditObject, False)
            SimpleLabelZlava4.Text = "Celkom "
        End If

        With lDoklad
            ' The value label names how VAT is computed: Zdola gives "Bez DPH", Zhora gives "S
            ' DPH", and Nepočítať gives "Hodnota". Any other mode leaves the label text unchanged.
            Select Case .DphVypocet
                Case eDphVypocet.Zdola
                    SimpleLabelItemHotnota.Text = "Bez DPH"
                Case eDphVypocet.Zhora
                    SimpleLabelItemHotnota.Text = "S DPH"
                Case eDphVypocet.Nepočítať
                    SimpleLabelItemHotnota.Text = "Hodnota"
            End Select
        End With

    End Sub

    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid)
        'musime  si najst PARENTA do ktoreho budeme naplnat data.... inag to nechytime
        ParentPanel = lParentPanel
        ConnectPanelDataSource(lParentPanel)
        ' The Contains check keeps the panel from being listed twice when InitAsGridChild runs
        ' again for the same parent.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        Dim ld As XPObjectObneDor
        ld = PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView)
        ' With no focused row nothing is rebound, so the editors keep whatever they showed before.
        If Not ld Is Nothing Then
            If DirectCast(DirectCast(ld, tDoklad), tDokladFenrevelShop).ZadavatVCudzejMene Then
                NabindujzGridu(ld, True)
            Else
                NabindujzGridu(ld, False)
            End If
        End If
        ld = Nothing
    End Sub

    ''' <summary>
    ''' The n2 mask shows two decimals, for example 1234.5 as 1,234.50 under a culture with comma
    ''' grouping. The editor stays enabled but read-only, so values cannot be typed.
    ''' </summary>
    Private Sub lZobraz(ByVal lBCalcEdit As bCalcEdit)
        lBCalcEdit.Properties.Mask.EditMask = "n2"
        lBCalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        lBCalcEdit.Enabled = True
        lBCalcEdit.Properties.ReadOnly = True
    End Sub

    Public Sub Naformatuj()
        lZobraz(Me.BCalcEditZalav1Hodn)
        lZobraz(Me.BCalcEditZalav2Hodn)
        lZobraz(Me.BCalcEditZalav3Hodn)
        lZobraz(Me.BCalcEdit1Celkom)
    End Sub
#End Region

#End Region

End Class

End Namespace
