' A settings form that binds its calculator and check editors to properties of
' NastaveniaPamGlobal, then formats some of them by that object's Rok. Control flows one way: the
' form's Load event calls InitProperties, except in design mode, and InitProperties does all the
' work in one pass. It adds the bindings first, then chooses a mask and precision from Rok and
' applies them, and finally passes the layout control to OznacGlobalnePrvky. The bindings and
' masks are set once per load, so a later change to Rok does not reformat the editors.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class parPamMzdoveRezimy
    Inherits ObneDor.EcoSun.Win._parEcoSun

    ''' <summary>
    ''' Wires every editor on the form in one pass. It must run only once per form instance, because
    ''' WinForms throws if a second Binding is added for the same EditValue property of a control.
    ''' </summary>
    Private Sub InitProperties()
        ' Each binding links the editor's EditValue in both directions to the property of
        ' NastaveniaPamGlobal named by the field descriptor's PropertyName, so the member name is
        ' not hard-coded. Passing True enables formatting and type conversion between the editor
        ' value and the bound property.
        BCalcEditMesacnaMzda.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.MinimalnaMzda.PropertyName, True)
        BCalcEditMinHodinovaTarifa.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.MinHodinovaTarifa.PropertyName, True)
        ' UseMaskAsDisplayFormat makes the unfocused display use the same mask as editing. That
        ' mask is assigned further down, so the two views agree on decimal places. Only this
        ' editor, the three Rezim Eur editors and the eighteen StupNaroc Rezim editors get this
        ' setting.
        BCalcEditMinHodinovaTarifa.Properties.Mask.UseMaskAsDisplayFormat = True

        ' The hour editors are bound only; their mask and precision are never changed here, so
        ' they keep whatever format the designer gave them.
        BCalcEditRezim1Hod.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim1Hod.PropertyName, True)
        BCalcEditRezim2Hod.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim2Hod.PropertyName, True)
        BCalcEditRezim3Hod.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim3Hod.PropertyName, True)
        BCalcEditRezim1Eur.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim1Eur.PropertyName, True)
        BCalcEditRezim1Eur.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditRezim2Eur.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim2Eur.PropertyName, True)
        BCalcEditRezim2Eur.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditRezim3Eur.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.Rezim3Eur.PropertyName, True)
        BCalcEditRezim3Eur.Properties.Mask.UseMaskAsDisplayFormat = True

        ' The check editor binds through EditValue as well, so its checked state follows the bound
        ' property of NastaveniaPamGlobal.
        BCheckEditZvysitPriemZarobok.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.ZvysitPriemZarobok.PropertyName, True)

        ' The six Koef and six Eur editors for StupNaroc are bound without any mask, precision or
        ' enabled changes, so they stay editable and keep their designer format in every year.
        BCalcEditStupNarocKoef1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef1.PropertyName, True)
        BCalcEditStupNarocKoef2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef2.PropertyName, True)
        BCalcEditStupNarocKoef3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef3.PropertyName, True)
        BCalcEditStupNarocKoef4.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef4.PropertyName, True)
        BCalcEditStupNarocKoef5.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef5.PropertyName, True)
        BCalcEditStupNarocKoef6.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocKoef6.PropertyName, True)
        BCalcEditStupNarocEur1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur1.PropertyName, True)
        BCalcEditStupNarocEur2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur2.PropertyName, True)
        BCalcEditStupNarocEur3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur3.PropertyName, True)
        BCalcEditStupNarocEur4.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur4.PropertyName, True)
        BCalcEditStupNarocEur5.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur5.PropertyName, True)
        BCalcEditStupNarocEur6.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNarocEur6.PropertyName, True)

        ' The eighteen StupNaroc n Rezim m editors form a six-by-three grid. Each one is bound,
        ' uses its mask as the display format and is disabled, so the user cannot type into it.
        ' The editor only shows what the bound property holds.
        BCalcEditStupNaroc1Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc1Rezim1.PropertyName, True)
        BCalcEditStupNaroc1Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc1Rezim1.Enabled = False
        BCalcEditStupNaroc2Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc2Rezim1.PropertyName, True)
        BCalcEditStupNaroc2Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc2Rezim1.Enabled = False
        BCalcEditStupNaroc3Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc3Rezim1.PropertyName, True)
        BCalcEditStupNaroc3Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc3Rezim1.Enabled = False
        BCalcEditStupNaroc4Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc4Rezim1.PropertyName, True)
        BCalcEditStupNaroc4Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc4Rezim1.Enabled = False
        BCalcEditStupNaroc5Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc5Rezim1.PropertyName, True)
        BCalcEditStupNaroc5Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc5Rezim1.Enabled = False
        BCalcEditStupNaroc6Rezim1.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc6Rezim1.PropertyName, True)
        BCalcEditStupNaroc6Rezim1.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc6Rezim1.Enabled = False


        ' The second column of the grid follows the same pattern: bound, masked display, disabled.
        BCalcEditStupNaroc1Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc1Rezim2.PropertyName, True)
        BCalcEditStupNaroc1Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc1Rezim2.Enabled = False
        BCalcEditStupNaroc2Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc2Rezim2.PropertyName, True)
        BCalcEditStupNaroc2Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc2Rezim2.Enabled = False
        BCalcEditStupNaroc3Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc3Rezim2.PropertyName, True)
        BCalcEditStupNaroc3Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc3Rezim2.Enabled = False
        BCalcEditStupNaroc4Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc4Rezim2.PropertyName, True)
        BCalcEditStupNaroc4Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc4Rezim2.Enabled = False
        BCalcEditStupNaroc5Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc5Rezim2.PropertyName, True)
        BCalcEditStupNaroc5Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc5Rezim2.Enabled = False
        BCalcEditStupNaroc6Rezim2.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc6Rezim2.PropertyName, True)
        BCalcEditStupNaroc6Rezim2.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc6Rezim2.Enabled = False

        ' The third column follows the same pattern.
        BCalcEditStupNaroc1Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc1Rezim3.PropertyName, True)
        BCalcEditStupNaroc1Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc1Rezim3.Enabled = False
        BCalcEditStupNaroc2Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc2Rezim3.PropertyName, True)
        BCalcEditStupNaroc2Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc2Rezim3.Enabled = False
        BCalcEditStupNaroc3Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc3Rezim3.PropertyName, True)
        BCalcEditStupNaroc3Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc3Rezim3.Enabled = False
        BCalcEditStupNaroc4Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc4Rezim3.PropertyName, True)
        BCalcEditStupNaroc4Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc4Rezim3.Enabled = False
        BCalcEditStupNaroc5Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc5Rezim3.PropertyName, True)
        BCalcEditStupNaroc5Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc5Rezim3.Enabled = False
        BCalcEditStupNaroc6Rezim3.DataBindings.Add("EditValue", NastaveniaPamGlobal, tNastaveniaPamGlobal.Fields.StupNaroc6Rezim3.PropertyName, True)
        BCalcEditStupNaroc6Rezim3.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStupNaroc6Rezim3.Enabled = False

        ' Four decimal places is the default, used for any Rok below the threshold tested next.
        ' The mask and the precision are kept as a matching pair, because each fractional 0 in the
        ' mask is one decimal place.
        Dim nPrecision As Integer = 4
        Dim cMask As String = "### ### ##0.0000"
        ' Only Rok 2024 or later switches to three decimals. For example, Rok 2023 keeps "### ###
        ' ##0.0000" with precision 4, and 1234.5 shows with four fractional digits. Rok 2024 gives
        ' "### ### ##0.000" with precision 3, so the same value shows three. Rok is read only
        ' here, so these settings reflect its value at load time.
        Select Case NastaveniaPamGlobal.Rok
            Case Is >= 2024
                nPrecision = 3
                cMask = "### ### ##0.000"
        End Select
        ' Mask and Precision are set together on every affected editor, so editing and display use
        ' the same number of decimals.
        BCalcEditMinHodinovaTarifa.Properties.Mask.EditMask = cMask
        BCalcEditMinHodinovaTarifa.Properties.Precision = nPrecision
        BCalcEditRezim1Eur.Properties.Mask.EditMask = cMask
        BCalcEditRezim1Eur.Properties.Precision = nPrecision
        BCalcEditRezim2Eur.Properties.Mask.EditMask = cMask
        BCalcEditRezim2Eur.Properties.Precision = nPrecision
        BCalcEditRezim3Eur.Properties.Mask.EditMask = cMask
        BCalcEditRezim3Eur.Properties.Precision = nPrecision
        ' All eighteen disabled grid editors get the same year-dependent format as the Eur rate
        ' editors above, so their values line up in decimal places.
        BCalcEditStupNaroc1Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc1Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc2Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc2Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc3Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc3Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc4Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc4Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc5Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc5Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc6Rezim1.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc6Rezim1.Properties.Precision = nPrecision
        BCalcEditStupNaroc1Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc1Rezim2.Properties.Precision = nPrecision
        BCalcEditStupNaroc2Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc2Rezim2.Properties.Precision = nPrecision
        BCalcEditStupNaroc3Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc3Rezim2.Properties.Precision = nPrecision
        BCalcEditStupNaroc4Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc4Rezim2.Properties.Precision = nPrecision
        BCalcEditStupNaroc5Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc5Rezim2.Properties.Precision = nPrecision
        BCalcEditStupNaroc6Rezim2.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc6Rezim2.Properties.Precision = nPrecision

        ' The third-column editors finish the formatting pass. Any editor added to this grid later
        ' needs a binding, UseMaskAsDisplayFormat, Enabled = False, and a mask and precision line
        ' here to match the others.
        BCalcEditStupNaroc1Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc1Rezim3.Properties.Precision = nPrecision
        BCalcEditStupNaroc2Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc2Rezim3.Properties.Precision = nPrecision
        BCalcEditStupNaroc3Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc3Rezim3.Properties.Precision = nPrecision
        BCalcEditStupNaroc4Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc4Rezim3.Properties.Precision = nPrecision
        BCalcEditStupNaroc5Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc5Rezim3.Properties.Precision = nPrecision
        BCalcEditStupNaroc6Rezim3.Properties.Mask.EditMask = cMask
        BCalcEditStupNaroc6Rezim3.Properties.Precision = nPrecision


        ' Runs last, after every editor has been bound and formatted.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    ''' <summary>
    ''' Load triggers the whole setup, so the bindings exist only once the form is loaded and not
    ''' straight after construction.
    ''' </summary>
    Private Sub parPamMzdoveRezimy_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In design mode InitProperties is skipped, so the designer never creates bindings to
        ' NastaveniaPamGlobal.
        If Not Systemove.IsDesignMode Then InitProperties()

    End Sub
End Class
