' Fills the procurement detail editors from the focused data object each time the focus changes.
' Most values are read by member name and assigned directly. The winner's text depends on an
' application-wide setting, and the token panel of winners is re-initialised for the same object
' and then locked.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Public Class uPanelControlsVK
    Inherits uPanelControls

    Public Overrides Sub RefreshControlsValues(ByVal lFocusedDataObject As XPObjectObneDor)
        ' The Object returned by GetMemberValue is implicitly converted here, so a member holding
        ' an unexpected type throws at this assignment.
        Dim lVitazVK As tSuvisiacaOrganizacia = lFocusedDataObject.GetMemberValue("VitazVK")
        Dim lZiadatelNakupu As tZiadatelNakupu = lFocusedDataObject.GetMemberValue("ZiadatelNakupu")

        BDateEditDatumPoziadavky.EditValue = lFocusedDataObject.GetMemberValue("DatumPoziadavky")

        BDateEditDatumVKzaciatok.EditValue = lFocusedDataObject.GetMemberValue("DatumVkZaciatok")
        BDateEditDatumVKkoniec.EditValue = lFocusedDataObject.GetMemberValue("DatumVkKoniec")

        BDateEditDatumZmlZaciatok.EditValue = lFocusedDataObject.GetMemberValue("DatumZmlZaciatok")
        BDateEditDatumZmlKoniec.EditValue = lFocusedDataObject.GetMemberValue("DatumZmlKoniec")

        BDateEditDatumDodania.EditValue = lFocusedDataObject.GetMemberValue("DatumDodania")

        BCalcEditSplatnostFa.EditValue = lFocusedDataObject.GetMemberValue("SplatnostFa")
        BCalcEditVypovednaLehota.EditValue = lFocusedDataObject.GetMemberValue("VypovednaLehota")

        If lVitazVK IsNot Nothing Then
            ' Ak je personalna agentura, suvisiace su fyzicke osoby, ak nie, su to organizacie
            If oApplikaciaWin.AplikaciaData.SpolocneAppData.PersonalnaAgentura Then
                BTextEditVitazVK.EditValue = lVitazVK.KontaktOsoba.CeleMeno
            Else
                ' The null-conditional operator yields Nothing when Organizacia is Nothing, which
                ' clears the editor instead of throwing.
                BTextEditVitazVK.EditValue = CType(lVitazVK.Organizacia, tOrganizaciaBase)?.Nazov
            End If
        Else
            ' Clearing is needed so the previous record's winner does not stay visible.
            BTextEditVitazVK.EditValue = String.Empty
        End If


        BDateEditDatumZmlParafa.EditValue = lFocusedDataObject.GetMemberValue("DatumZmlParafa")

        BCalcEditVyskaUspory.EditValue = lFocusedDataObject.GetMemberValue("VyskaUspory")
        BTextEditCisloNP.EditValue = lFocusedDataObject.GetMemberValue("CisloNP")
        BTextEditHodnotenieDodavatela.EditValue = lFocusedDataObject.GetMemberValue("HodnotenieDodavatela")

        If lZiadatelNakupu IsNot Nothing Then BTextEditZiadatelNakupu.EditValue = lZiadatelNakupu.PriezviskoMeno Else BTextEditZiadatelNakupu.EditValue = Nothing


        ' Re-initialised on every refresh so it tracks the newly focused object; ReadOnly is set
        ' afterwards, leaving it for display only.
        UPanelTokenVitaziVK1.InitAsParent(lFocusedDataObject, ParentPanel.oAplikaciaWin)
        UPanelTokenVitaziVK1.ReadOnly = True

    End Sub

End Class
