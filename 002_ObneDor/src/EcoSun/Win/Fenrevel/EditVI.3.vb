' Partial form logic for editing an internal issue document, plus two GridVE list views for issued
' delivery notes and invoices. The Shown handler sets captions, number formatting and group
' visibility. The document-type handler then toggles items by the type's movement code, and may
' override the Never state that Shown gave the material-check item. Save asks whether to rewrite
' the linked receipt before the base save. AfterSave may open the batch grid for the
' counter-document and commits the pending units of work.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVI
    Inherits EditDokladInterny

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The accounting tab needs the visibility setting, user access equal to Ano and AppJU off;
        ' the non-short-circuit And evaluates all three every time.
        TabPageKontacia.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Ano And DirectCast(ADE.Licencie, tLicencieBase).AppJU = False
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")
    End Sub

    Private Sub EditVE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BLookUpTypDokladu.Select()

        ' A Nothing anywhere in the null-conditional chain gives a Nothing Boolean, which If
        ' treats as False, so the else branch runs.
        If AplikaciaData?.NastaveniaFw?.Uzivatel?.PruhNadpis Then
            LayoutControlGroupVI.Text = "Základné"
            LayoutControlGroupVI.CaptionImageVisible = False
            BarStaticItemNadpis.Caption = "Výdaj interný " & Me.BTextEditCisloDL.EditValue.ToString
        Else
            LayoutControlGroupVI.CaptionImageVisible = True
            LayoutControlGroupVI.Text = "Výdaj interný"
        End If

        ' Novy with NovyCopy is tested before plain Novy; in the reverse order a copy would be
        ' captioned as a new document. Any other mode leaves the caption unchanged.
        If EditMod = EditMod.Oprava Then
            Me.Text = "Oprava dokladu"
        ElseIf EditMod = EditMod.Novy AndAlso NovyCopy Then
            Me.Text = "Kópia dokladu"
        ElseIf EditMod = EditMod.Novy Then
            Me.Text = "Nový doklad"
        End If


        Dim obvykleSkin As DevExpress.Skins.Skin = TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        ' Without an active skin, the read-only colour and the number format stay at their
        ' designer values.
        If Not obvykleSkin Is Nothing Then
            BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = obvykleSkin.TranslateColor(SystemColors.Control)
            ' Three-section custom format: positives print as an integer, the empty negative
            ' section reuses it with a minus sign, and zero prints as a space, so an unassigned
            ' number 0 shows blank.
            BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        End If

        Pozvolzapozicky()
        If AplikaciaData.SpolocneAppData.ZenvoLor Then
            BLayoutControlGroupDopravca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroupDopravca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciKontrolaPrevzatiaMaterialu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        BLayoutControlItemZodpovedny.Text = If(ADE.SpolocneAppDataEcoSun.Welbenex, "Vydal", "Zodpovedný")


    End Sub

    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObjednavky.Click
        ' BeginUpdate/EndUpdate batch the two visibility changes into one redraw;
        ' PageVisibleByUser records the page as shown by the user. The page is then selected
        ' whether or not it was hidden.
        If Not TabPageObjednavky.Visible Then
            Me.XtraTabControl1.BeginUpdate()
            TabPageObjednavky.PageVisible = True
            TabPageObjednavky.PageVisibleByUser = True
            Me.XtraTabControl1.EndUpdate()
        End If
        Me.XtraTabControl1.SelectedTabPage = TabPageObjednavky
    End Sub

    Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean
        ' Reset on every save, so a refusal from an earlier save does not carry over to this one.
        EditDokladPIVI.RozpadNeprepocitatPrijemku = False
        If EditDokladPIVI?.Typ?.JePrevodRozpad And EditMod = EditMod.Oprava Then
            If Not ObneDor.Fw.Win.Info.Yn({"Aktualizovať protidoklad - príjemku?", "Pozor, pri aktualizácii budú prepísané všetky množstvá a ceny."}) Then
                ' Declining the prompt only sets this flag; the base save still runs.
                EditDokladPIVI.RozpadNeprepocitatPrijemku = True
            End If
        End If
        Return MyBase.Save(TypSave)
    End Function

    Private Function VypisInfoKreditu(ByVal ltext As String, ByVal ltyp As eKreditObmedzenie) As Boolean

        ' The enum converts to Boolean, so any nonzero restriction shows the message and a zero
        ' value clears it.
        If ltyp Then
            If ltyp = eKreditObmedzenie.ObmedzenieCiastocne Or ltyp = eKreditObmedzenie.KoniecPlatnosti Then
                BSearchLookUpEditZakazka1.ForeColor = Color.Red
            ElseIf ltyp = eKreditObmedzenie.UpozorniPriVystaveni Then
                BSearchLookUpEditZakazka1.ForeColor = Color.Blue
            End If
            If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
                SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.ForeColor = BSearchLookUpEditZakazka1.ForeColor
                SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = True
            End If
            ' Set even for a restriction kind without a colour branch; the lookup then keeps its
            ' previous fore colour.
            SimpleLabelSumaPoSplatnosti.Text = ltext
        Else
            ' Clearing runs only when a message is shown; the label is set to a carriage return
            ' and the caption colour override is dropped. The function returns True in every case.
            If Not SimpleLabelSumaPoSplatnosti.Text.IsEmpty Then
                BSearchLookUpEditZakazka1.ResetForeColor()
                SimpleLabelSumaPoSplatnosti.Text = vbCr
                If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
            End If
        End If

        Return True

    End Function

    Private Sub EditVI_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Resets the credit label on close so its text and colour override are not left behind.
        If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
            SimpleLabelSumaPoSplatnosti.Text = vbCr
            SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
        End If
    End Sub

    Private Sub BLookUpTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpTypDokladu.EditValueChanged, BLookUpTypDokladu.Validated
        ' Lifted comparison: if the document, its type or movement type is Nothing, the result is
        ' Nothing and the percentage items are hidden.
        Dim lNeprevedZapozicku As Boolean? = EditDokladPIVI?.Typ?.TypPohybu?.Kod = 254
        ' Runs on both EditValueChanged and Validated, so the percentage items follow the type
        ' even when validation leaves the value unchanged.
        If lNeprevedZapozicku IsNot Nothing AndAlso lNeprevedZapozicku AndAlso AplikaciaData.SpolocneAppData.Bratetra Then
            lciPercentoZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciPercentoZapozicky2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciPercentoZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciPercentoZapozicky2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Without ZenvoLor the material-check item keeps the Never state set when the form was
        ' shown.
        If AplikaciaData.SpolocneAppData.ZenvoLor Then
            If EditDokladVI?.Typ IsNot Nothing AndAlso EditDokladVI.Typ.TypPohybu.Kod = 255 Then
                lciKontrolaPrevzatiaMaterialu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciKontrolaPrevzatiaMaterialu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If

    End Sub
    Private Sub EditVI_AfterSave() Handles Me.AfterSave
        If AplikaciaData.DajViditelnost("FenrevelModulySarze") Then
            ' Only movement code 251 with an existing counter-document opens the batch grid,
            ' modally, for that counter-document's Oid.
            If EditDokladVI.Typ.TypPohybu.Kod = 251 Then
                If EditDokladVI.Protidoklad IsNot Nothing Then
                    Dim lGridSarze As New GridSarzeDoklad(AplikaciaWin, Me, EditDokladVI.Protidoklad.Oid)
                    lGridSarze.ShowDialog()
                End If
            End If
        End If


        ' Each collected unit of work is committed only after the main save has completed.
        If AplikaciaData.SpolocneAppData.Welsalio AndAlso zoznamUowPrePoskodeneKusy IsNot Nothing Then
            For Each uow As UnitOfWorkEcoSun In zoznamUowPrePoskodeneKusy
                uow.CommitChanges()
            Next
        End If

    End Sub
End Class


Public Class GridVEDL
    Inherits GridVE


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Name = "GridVEDL"


        FaSkl = eFaSkl.DL
        Me.Text = "Dodacie listy vystavené"
        ' Both placeholders bind True, so rows with DL set or with VyradenyZoSkladu set are
        ' listed.
        Me.CriteriaFaDl = CriteriaOperator.Parse($"(DL = ?) Or (VyradenyZoSkladu = ?)", True, True)
        ' Each grid subclass sets its own DC_Postfix and defVolbaTlacak value on the shared panel.
        UPanelGridVe.DC_Postfix = "VEDL"
        UPanelGridVe.defVolbaTlacak = 131
    End Sub

    Private Sub GridVEDL_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Dodacie listy vystavené", True)
    End Sub
End Class

Public Class GridVEFA
    Inherits GridVE


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Name = "GridVEFA"


        FaSkl = eFaSkl.FA
        Me.Text = "Faktúry vystavené"
        ' Only rows with FA equal to True are listed.
        CriteriaFaDl = CriteriaOperator.Parse("FA=?", True)
        UPanelGridVe.DC_Postfix = "VEFA"
        UPanelGridVe.defVolbaTlacak = 132
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Adds nothing beyond the base load.
        MyBase.OnLoad(e)

    End Sub
End Class
End Namespace
