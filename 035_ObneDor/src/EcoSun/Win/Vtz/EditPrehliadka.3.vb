' Code behind the inspection edit form (tPrehliadka): it reschedules linked open inspections of
' the same device, sets up the form's layout groups when it is shown, keeps the defect counters
' current and writes a status line into the notes of the device's items. It also assigns revision
' report numbers from a database maximum, opens either a report preview or the report edit form,
' and pushes the inspection's result onto the device. All methods work on the record held in
' EditObjectPrehliadka/EditObject. Device writes go through SaveAndCommit, so they are committed
' one by one and are not held back for the form's own save.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Posuny termínov prehliadok (napr pri nahradnej prehliadke)"

    ''' <summary>
    ''' Runs only for a completed inspection that has a date. For each definition with the same
    ''' DruhVtz and the device's Skupina but a different kind name, it checks whether a
    ''' tNahradeniaPrehliadok row maps this inspection's definition (NadradenaDefinicia) to that
    ''' definition (NahradenaDefinicia). If such a row exists, every unfinished inspection of that
    ''' kind on the same device gets Termin = completion date plus that definition's Interval in
    ''' months. Example: Datum 10 March and Interval 6 give Termin 10 September.
    ''' </summary>
    Private Sub PosunTerminNahradenychPrehliadok(Optional zmenaVykonania As Boolean = False)

        Dim lTabulkaNahradenychPrehliadok As Object = Nothing

        Dim lPrehliadka As tPrehliadka = Me.EditObjectPrehliadka

        'ak sa vykonalo a zadal datum, potom zmenem terminy ostatnym prehliadkam tohoto zariadenia
        If TypeOf lPrehliadka Is tPrehliadka AndAlso lPrehliadka.Dokoncene = True AndAlso lPrehliadka.Datum <> Nothing Then

            ' An existing record whose Dokoncene and Datum are both unchanged has nothing new to
            ' propagate, so it stops here. Passing zmenaVykonania = True forces the recalculation
            ' anyway.
            If zmenaVykonania = False AndAlso lPrehliadka.NovyZaznam = False AndAlso _
                lPrehliadka.PoleBoloZmenene("Dokoncene", Nothing) = False AndAlso _
                lPrehliadka.PoleBoloZmenene("Datum", Nothing) = False Then
                Exit Sub
            End If

            Dim lZariadenie As tZariadenie = lPrehliadka.Zariadenie
            If lZariadenie Is Nothing Then
                Exit Sub
            End If

            Dim lDatum As Date = lPrehliadka.Datum
            ' Candidate definitions are filtered by the inspection's DruhVtz and the device's
            ' Skupina, not by the inspection's own definition.
            Dim collDefinePrehliadok As XPCollectionSun(Of tCisDefiniciePrehliadky) = New XPCollectionSun(Of tCisDefiniciePrehliadky)(lPrehliadka.Session, CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", "DruhVtz", "SkupinaVtz"), lPrehliadka.DruhVtz, lZariadenie.Skupina))
            ' Ascending Datum order only sets the save order, because every matched record
            ' receives the same Termin.
            Dim sort As New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)

            For Each lDefiniciaPrehliadky As tCisDefiniciePrehliadky In collDefinePrehliadok
                'nie je to ta ista prehliadka
                If IsNothing(lPrehliadka.DruhPrehliadky) = False AndAlso lDefiniciaPrehliadky.DruhPrehliadky.Nazov <> lPrehliadka.DruhPrehliadky.Nazov Then
                    ' Without a parent definition on this inspection there is no key for the
                    ' mapping lookup, so the candidate is skipped.
                    If IsNothing(lPrehliadka.DefiniciaPrehliadky) = False AndAlso lPrehliadka.DefiniciaPrehliadky.Definicia IsNot Nothing Then

                        lTabulkaNahradenychPrehliadok = lPrehliadka.Session.FindObject(Of tNahradeniaPrehliadok)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", "NadradenaDefinicia", "NahradenaDefinicia"), lPrehliadka.DefiniciaPrehliadky.Definicia, lDefiniciaPrehliadky))
                        If lTabulkaNahradenychPrehliadok IsNot Nothing Then
                            ' The device column name is resolved from the device's table name, so
                            ' the same criteria works whatever table the device is stored in.
                            ' Inspections that are already completed are never moved.
                            Dim collPrehliadok As XPCollectionSun(Of tPrehliadka) = New XPCollectionSun(Of tPrehliadka)(lPrehliadka.Session, CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(lZariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) + " AND DruhPrehliadky = ? AND Dokoncene = False", lZariadenie, lDefiniciaPrehliadky.DruhPrehliadky), sort)
                            For Each lNahradenaPrehliadka As tPrehliadka In collPrehliadok
                                lNahradenaPrehliadka.Termin = lDatum.AddMonths(lDefiniciaPrehliadky.Interval)
                                lNahradenaPrehliadka.Save()
                            Next
                        End If
                        lTabulkaNahradenychPrehliadok = Nothing
                    End If
                End If
            Next
        End If

    End Sub

#End Region

#Region "prepinanie do ineho formulara"

    ''' <summary>
    ''' Nothing runs in the designer. The hydrant and hose result groups appear only when a hydrant
    ''' device is attached, and the type group is hidden whenever a definition is already set. The
    ''' executor choices are added here, so the combo box is empty until the form has been shown.
    ''' </summary>
    Private Sub EditPrehliadka_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Systemove.IsDesignMode = True Then Exit Sub

        Me.OznaceniePrehliadky()

        If Me.EditObjectPrehliadka.ZariadenieHydrant Is Nothing Then
            'hydrant neviditelny
            Me.GroupHydrantVysledok.Visibility = LayoutVisibility.Never
            'hadica skrytá
            Me.GroupHadicaVysledok.Visibility = LayoutVisibility.Never
        Else
            'hydrant je viditelny
            Me.GroupHydrantVysledok.Visibility = LayoutVisibility.Always
            'hadica viditelna
            Me.GroupHadicaVysledok.Visibility = LayoutVisibility.Always
        End If

        If Me.EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing = False Then
            Me.GroupTypPrehliadky.Visibility = LayoutVisibility.Never
        Else
            Me.GroupTypPrehliadky.Visibility = LayoutVisibility.Always
        End If


        Me.BComboBoxEditVykonavatel.Properties.Items.Add(EcoSun.Data.Konstanty.STR_VykonavatelOpravnenaOsoba)
        Me.BComboBoxEditVykonavatel.Properties.Items.Add(EcoSun.Data.Konstanty.STR_VykonavatelReviznyTechnik)
        Me.BComboBoxEditVykonavatel.Properties.Items.Add(EcoSun.Data.Konstanty.STR_VykonavatelIna)


        ' Completion-dependent setup runs last, after the visibility and combo items are in place.
        Me.NastavDokoncenie(False)

    End Sub

#End Region

#Region "Nedostatky"

    ''' <summary>
    ''' Copies the defect totals that tPrehliadka computes into the two read-only text boxes.
    ''' </summary>
    Private Sub ZmenaVTabulkeNedostatkov()
        Me.BTextEditPocetNedostatkov.EditValue = CType(Me.EditObject, tPrehliadka).PocetNedostatkov
        Me.BTextEditPocetOdstrNedostatkov.EditValue = CType(Me.EditObject, tPrehliadka).PocetOdstranenychNedostatkov
    End Sub

    ''' <summary>
    ''' Refreshes the totals whenever the defect grid moves to another row.
    ''' </summary>
    Private Sub UPanelGridNedostatky_AfterSetRowPosition(ByRef Panel As uPanelGrid)
        Me.ZmenaVTabulkeNedostatkov()
    End Sub

    Private Sub NovyZaznamVNedostatkoch(ByVal lPovolitNovyZaznam As Boolean)
        Me.UPanelGridNedostatky.BarButtonItemNovy.Enabled = lPovolitNovyZaznam
    End Sub

    ''' <summary>
    ''' Expects a device to be assigned. For each item in its Polozky, the item's RTF note is loaded
    ''' into an off-screen RichTextBox so that plain text can be appended without breaking the RTF.
    ''' A new line with the form title, completion date and item state (if any) is added, the RTF is
    ''' written back and the item is committed. ZapisanyStavPoloziek is set afterwards but is not
    ''' saved here.
    ''' </summary>
    Private Sub ZapisStavPoloziek()
        ' zápis do poznámky položky zariadenia o vykonaní prehliadky

        Dim lRichEdit As New RichTextBox()
        ' Loop through each item in the Collection
        For Each lZariadenie As tZariadenie In CType(Me.EditObjectPrehliadka, tUloha).Zariadenie.Polozky
            lRichEdit.Rtf = lZariadenie.Poznamka
            lRichEdit.AppendText(vbCrLf & Me.GetTitle())
            lRichEdit.AppendText(", Dátum dokončenia prehliadky : " & CType(Me.EditObjectPrehliadka, tUloha).Datum)
            If lZariadenie.Stav IsNot Nothing Then
                lRichEdit.AppendText(", Stav položky zariadenia : " & lZariadenie.Stav.Nazov)
            End If
            lZariadenie.Poznamka = lRichEdit.Rtf
            lZariadenie.SaveAndCommit()
        Next

        Me.EditObjectPrehliadka.ZapisanyStavPoloziek = True

    End Sub

    ''' <summary>
    ''' A number that already exists is never replaced, and a record without a date gets none. The
    ''' number is abbreviation + "-" + next counter + "/" + the current year taken from Now, not
    ''' from Datum. Example: abbreviation "AB" with a highest sort value of 41 gives "AB-42/"
    ''' followed by the year.
    ''' </summary>
    Private Sub NastavCisloRevSpravy()
        Dim lPrefixCisla As String
        If Me.EditObjectPrehliadka.CisloRevSpravy IsNot Nothing Then
            Exit Sub
        End If

        'pri vytvoreni novej
        If CType(Me.EditObjectPrehliadka, tUloha).Datum = Nothing Then
            Exit Sub
        End If

        lPrefixCisla = GetMaxStringByPrefix(GetType(tPrehliadka), "CisloRevSpravy", "CisloRevSpravySort", Me.EditObjectPrehliadka.DruhVtzSkratka, Me.AplikaciaData)
        lPrefixCisla = Me.EditObjectPrehliadka.DruhVtzSkratka + "-" + lPrefixCisla + "/" + DateAndTime.Year(Now).ToString
        Me.EditObjectPrehliadka.CisloRevSpravy = lPrefixCisla
        ' The panel text box is updated directly because the number was set in code, not through
        ' the editor.
        Me.panelReviznaSprava.BTextEditCisloReviznejSpravy.EditValue = Me.EditObjectPrehliadka.CisloRevSpravy
    End Sub

    ''' <summary>
    ''' With a row, the inspection is reloaded by Oid into a fresh UnitOfWorkEcoSun (the Oid and
    ''' Reload calls are late-bound on Object), and the grid row is reloaded afterwards. Without a
    ''' row, the form opens with no inspection. The form is shown only when existujeRS is True.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin)

        Dim lEdit As EditReviznaSprava
        If Not lViewGetRow Is Nothing Then
            Dim lUnitOfWorkFunc = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim lPrehliadka = CType(lUnitOfWorkFunc.GetObjectByKey(GetType(tPrehliadka), lViewGetRow.Oid), tPrehliadka)

            lEdit = New EditReviznaSprava(oAplikaciaWin, lPrehliadka)
            lViewGetRow.Reload()
        Else
            lEdit = New EditReviznaSprava(oAplikaciaWin)
        End If

        If lEdit.existujeRS = True Then
            lEdit.Show()
        End If

    End Sub

    ''' <summary>
    ''' Same as above, but the row object is handed over as it is, so the report form works in the
    ''' caller's unit of work and no reload happens.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy_AktualnyUOW(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin)
        Dim lEdit As EditReviznaSprava
        If Not lViewGetRow Is Nothing Then
            lEdit = New EditReviznaSprava(oAplikaciaWin, CType(lViewGetRow, XPObjectObneDor))
        Else
            lEdit = New EditReviznaSprava(oAplikaciaWin)
        End If

        If lEdit.existujeRS = True Then
            lEdit.Show()
        End If
    End Sub

    ''' <summary>
    ''' The report layout is picked by the kind's name. Any other kind, or no kind at all, leaves
    ''' ReportName empty, yet the report is still created and previewed.
    ''' </summary>
    Private Sub ZobrazReviznuSpravuPHP_AktualnyUOW(ByVal prehliadka As tPrehliadka, ByVal oAplikaciaWin As AplikaciaWin)
        Dim ReportName As String = String.Empty

        If prehliadka IsNot Nothing Then
            If prehliadka.DruhPrehliadky IsNot Nothing Then
                If prehliadka.DruhPrehliadky.Nazov = "Pravidelná prehliadka" Then
                    ReportName = "rptReviznaSpravaPHP_PravidelnaPrehliadka"
                ElseIf prehliadka.DruhPrehliadky.Nazov = "Tlaková skúška" Then
                    ReportName = "rptReviznaSpravaPHP_TlakovaSkuska"
                End If
            End If

            ' The report class comes from SpolocneAppWin.TypReportu and is built through Activator
            ' with positional arguments. Its constructor must accept exactly this argument order,
            ' otherwise creation fails at run time. EditCollection is passed as the data source.
            Dim lReportPrehladBase = CType(
                Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), EditCollection, ReportName, Me.Name.ToString, String.Empty, Nothing, False),
                ReportPrehladBase)

            lReportPrehladBase.ShowPreviewReport(Nothing, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' A report can be made only when the Dokoncena check box holds True. PHP devices get the
    ''' report preview; all other devices get the revision report form in the current unit of work.
    ''' </summary>
    Private Sub BSimpleButtonReviznaSprava_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloReviznaSprava

        If DataSpolFun.MaHodnotu(BCheckDokoncena) AndAlso BCheckDokoncena.EditValue = True Then

            Dim prehliadka As tPrehliadka = CType(EditObject, tPrehliadka)
            If prehliadka.Zariadenie IsNot Nothing AndAlso prehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.PHP Then
                ZobrazReviznuSpravuPHP_AktualnyUOW(prehliadka, Me.AplikaciaWin)
            Else
                ZobrazRevizneSpravy_AktualnyUOW(prehliadka, Me.AplikaciaWin)
            End If
        Else
            Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
        End If

    End Sub

    ''' <summary>
    ''' Returns the next counter as bare digits, with no prefix and no padding. Max is taken over
    ''' rows whose field starts with the prefix and whose sort value compares below 'a' and is at
    ''' most 5 characters long. It runs in its own unit of work, so numbers that are not yet
    ''' committed are not counted. Example: sort values "00007" and "00041" give 42.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(lTable As Type, lField As String, lFieldSort As String, lPrefix As String, AplikaciaData As AplikaciaData) As String
        Dim CisloSpravy As String = lPrefix & "00000"
        Using lUnitOfWork = New UnitOfWorkSun(AplikaciaData)

            Dim lMaxCislo = lUnitOfWork.Evaluate(lTable, CriteriaOperator.Parse("Max(" & lFieldSort & ")"), CriteriaOperator.Parse(String.Format("{0} like ? AND {1} < 'a' AND Len({1})<=5", lField, lFieldSort), lPrefix & "%"))
            ' No matching row yields 0, so the first number is 1.
            If lMaxCislo Is Nothing Then lMaxCislo = 0
            Dim lCisloSpravy As String = lMaxCislo.ToString
            Dim lCounter As Integer = 0
            '------------------- zvysenie cisla
            Try
                ' A maximum that cannot be read as an integer leaves the counter at 0, which also
                ' results in 1.
                lCounter = CType(lCisloSpravy, Integer)
            Catch ex As Exception

            End Try
            lCounter += 1   'zvysi
            CisloSpravy = lCounter.ToString

        End Using

        Return CisloSpravy

    End Function

    'vrati kluč Prefix + PocetNul a za tym vypocitanu dalsiu hodnotu ako max, Alebo prefixPocetNul=1
    Public Shared Function GetMaxFieldValueByPrefix(lTable As Type, lField As String, lPrefix As String, AplikaciaData As AplikaciaData, _
       Optional PocetNul As Integer = 4, Optional PocetZnakovSprava As Integer = 0) As String
        ' Default when nothing matches: the prefix plus "1" padded to PocetNul digits, for example
        ' "R" with PocetNul 4 gives "R0001".
        Dim Cislo As String = lPrefix + "1".PadLeft(PocetNul, "0"c)

        Using lUnitOfWork = New UnitOfWorkSun(AplikaciaData)
            Using lxpview As New DevExpress.Xpo.XPView(lUnitOfWork, lTable)
                ' Only values starting with the prefix take part. The view returns a single
                ' aggregate column, MaxCislo.
                lxpview.Criteria = CriteriaOperator.Parse(String.Format("{0} like ?", lField), lPrefix & "%")
                lxpview.Properties.Add(New DevExpress.Xpo.ViewProperty("MaxCislo", DevExpress.Xpo.SortDirection.None, String.Format("Max([{0}])", lField), False, True))

                If lxpview Is Nothing Then
                Else
                    If lxpview.Count > 0 Then

                        If IsNothing(lxpview(0)("MaxCislo")) Then
                        Else
                            Dim lMaxCislo = lxpview(0)("MaxCislo").ToString
                            ' The first PocetNul characters and the last PocetZnakovSprava
                            ' characters are removed before parsing. Example: "AB0012" with
                            ' PocetNul 4 becomes "12".
                            lMaxCislo = lMaxCislo.Substring(PocetNul)
                            lMaxCislo = lMaxCislo.Substring(0, Len(lMaxCislo) - PocetZnakovSprava)
                            Dim lintsucCislo As Integer = 0
                            Try
                                ' A remainder that does not parse leaves 0, so the result falls
                                ' back to 1.
                                lintsucCislo = CType(lMaxCislo, Integer)
                            Catch ex As Exception
                            End Try
                            lintsucCislo += 1
                            ' "000" plus the number is cut to its last PocetNul characters.
                            ' Example: 13 becomes "0013", so the result is "AB0013".
                            Cislo = lPrefix & Strings.Right("000" + lintsucCislo.ToString, PocetNul)
                        End If
                    End If
                End If
            End Using
        End Using

        Return Cislo
    End Function


#End Region


#Region "Revizna sprava"

    ''' <summary>
    ''' Only a closed report is reopened, with a warning. Any other state is left as it is, and the
    ''' change is saved with the record.
    ''' </summary>
    Private Sub BSimpleButtonUnlock_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloUnlock
        If Me.EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            Me.EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
            Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
        End If
    End Sub

#End Region
#Region "Nedostatky, postup a opatrenia"

    ''' <summary>
    ''' When the grid rows change, the defect count is written only if it is above zero. An empty
    ''' collection leaves the previous value in the field.
    ''' </summary>
    Sub EditElektricke_ZmenaRiadkovGridu() Handles UPanelGridNedostatky.ZmenaRiadkovGridu
        Dim collPorusenia As XPCollectionSun = Me.EditObjectPrehliadka.Nedostatky

        If collPorusenia Is Nothing Then Exit Sub

        Dim lCount As Integer = collPorusenia.Count
        If lCount > 0 Then
            Me.BTextEditPocetNedostatkov.EditValue = lCount
        End If

    End Sub

#End Region

    ''' <summary>
    ''' For a completed inspection, a retired device gets the retired state (looked up by name),
    ''' VyhovujePrevadzke False and today as DatumVyradenia, and the method returns before the
    ''' recount. Otherwise the state, suitability and description are copied when they are present.
    ''' In every other case the device's suitability is then recomputed from all of its completed
    ''' inspections.
    ''' </summary>
    Private Sub NastavCelkovyStavZariadenia()
        Dim zariadenie As tZariadenie = CType(Me.EditObjectPrehliadka, tUloha).Zariadenie
        If zariadenie Is Nothing Then Exit Sub
        If Me.EditObjectPrehliadka.Dokoncene Then
            If Me.EditObjectPrehliadka.Vyradene = True Then
                Dim stavVyradene = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky, CType(Me.EditUnitOfWork, UnitOfWorkEcoSun), True)
                zariadenie.Stav = stavVyradene
                zariadenie.SetMemberValue("VyhovujePrevadzke", False)
                zariadenie.DatumVyradenia = Today
                zariadenie.SaveAndCommit()
                Return
            End If
            If Me.EditObjectPrehliadka.StavZariadenia IsNot Nothing Then
                zariadenie.Stav = Me.EditObjectPrehliadka.StavZariadenia
                zariadenie.SetMemberValue("VyhovujePrevadzke", Me.EditObjectPrehliadka.VyhovujePrevadzke)
                zariadenie.SaveAndCommit()
            End If
            If String.IsNullOrEmpty(Me.EditObjectPrehliadka.PopisStavu) = False Then
                zariadenie.SetMemberValue("PopisStavu", Me.EditObjectPrehliadka.PopisStavu)
                zariadenie.SaveAndCommit()
            End If
        End If
        Dim collPrehliadok As XPCollectionSun(Of tPrehliadka) = New XPCollectionSun(Of tPrehliadka)(zariadenie.Session, CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(zariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) + " AND VyhovujePrevadzke = False AND Dokoncene = True", zariadenie))
        ' Any completed failing inspection forces False, even when this inspection just copied
        ' True. Example: this inspection passes but an older one failed, so the device stays
        ' False. The flag is written only when it actually changes.
        If collPrehliadok.Count > 0 AndAlso zariadenie.GetMemberValue("VyhovujePrevadzke") = True Then
            zariadenie.SetMemberValue("VyhovujePrevadzke", False)
            zariadenie.SaveAndCommit()
        ElseIf collPrehliadok.Count = 0 AndAlso zariadenie.GetMemberValue("VyhovujePrevadzke") = False Then
            zariadenie.SetMemberValue("VyhovujePrevadzke", True)
            zariadenie.SaveAndCommit()
        End If
    End Sub

    ''' <summary>
    ''' Checked shows invoice number, price and spacer and hides the note. Unchecked or empty shows
    ''' only the note.
    ''' </summary>
    Private Sub NastavFakturaciu()
        If DataSpolFun.MaHodnotu(Me.panelFakturacia.BCheckEditFakturacia.EditValue) Then

            If CBool(Me.panelFakturacia.BCheckEditFakturacia.EditValue) = True Then
                Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Else
            Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Re-applies the billing layout whenever the billing check box changes.
    ''' </summary>
    Private Sub BCheckEditFakturacia_CheckedChanged(sender As Object, e As EventArgs) Handles panelFakturacia.ZmenaFakturacie
        Me.NastavFakturaciu()
    End Sub

End Class
End Namespace
