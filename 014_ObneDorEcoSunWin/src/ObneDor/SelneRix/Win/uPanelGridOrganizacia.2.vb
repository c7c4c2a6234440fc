' Adds toolbar actions to the organization grid panel: assigning web shops, collecting mobile
' numbers for an SMS form, and bulk updates of organizations through Finstat and SlovenskoDigital,
' plus an Excel-style filter for the Cinnosti column. The bulk actions follow one path. A
' FormVyberZGridu dialog picks the scope, DajZoznamOrganizacii turns that choice into a list of
' tOrganizacia, and the action loops over the list while updating the progress display, commits,
' and ends with RefreshGrid. The two FilterPopupExcel handlers work as a pair: one fills the popup
' with activities valued by Oid text, and the other turns the checked values into
' Contains(CinnostiOid, ...) criteria. Option Compare Text makes every string = comparison in the
' file case-insensitive, including the comparisons of the Slovensko.Digital choice strings.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class uPanelGridOrganizacia
    Inherits uPanelGrid

    ''' <summary>
    ''' Assigns the web shop chosen in ZaraditDoWebObchod to each picked organization. Nahradit
    ''' replaces the WebObchody text, and Pripojit merges the new names into the existing text with
    ''' ", " through Retazce.ZlucenieSlov.
    ''' </summary>
    Private Sub BarButtonItemZaraditWebObchod_ItemClick(sender As Object, e As ItemClickEventArgs) _
    Handles BarButtonItemZaraditWebObchod.ItemClick
        Dim fv As FormVyberZGridu
        Dim fzo As ZaraditDoWebObchod

        fv = New FormVyberZGridu(oAplikaciaWin, FindForm, My.Resources.Pro_uPanelGridOrganizacia_VyberOrganizaciiNaZaradenieDoWebovehoObchodu, "OK", False, False, False, False, eTypVyberu.V)
        ' The dialog opens on V. S is added and renamed as an extra choice so that
        ' DajZoznamOrganizacii can return every data row of the grid.
        fv.BLookUpEditTypVyberu.PridajItem(eTypVyberu.S)
        fv.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.S}, {My.Resources.Pro_uPanelGridOrganizacia_VsetkyOrganizacieVZozname})
        fv.BLookUpEditTypVyberu.EditValue = eTypVyberu.V

        If fv.ShowDialogSun(Me) = DialogResult.Cancel Then
            fv.Dispose()
            Exit Sub
        End If

        'zbierka oznacenych objektov
        Dim zoznamOrganizacii = DajZoznamOrganizacii(fv)
        Dim oznacene = zoznamOrganizacii.Count
        fv.Dispose()

        ' The list is counted rather than the grid selection. After the X choice with nothing
        ' marked, the list is empty and the action stops here.
        If oznacene = 0 Then
            Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridOrganizacia_ZiadnaOrganizaciaNieJeVybranaNaSpracovanie)
            Exit Sub
        End If

        fzo = New ZaraditDoWebObchod(oAplikaciaWin, FindForm, oznacene, False)

        If fzo.ShowDialog <> DialogResult.OK Then
            fzo.Dispose()
            Exit Sub
        End If


        AplikaciaWin.AktualizujProgress(My.Resources.Pro_uPanelGridOrganizacia_ZaradenieDoWebovehoObchodu, String.Empty, oznacene.ToString, -1, False, False)

        Dim org As tOrganizacia
        Dim iProgressMax As Integer

        ' A separate UnitOfWorkSelneRix reloads each organization by its Oid, so the edits and
        ' commits happen in this unit of work rather than in the panel's Uow. RefreshGrid at the
        ' end shows the result.
        Using uow As New UnitOfWorkSelneRix(ADE)
            For Each objOrganizacia In zoznamOrganizacii
                iProgressMax = iProgressMax + 1
                AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia01, iProgressMax, oznacene), String.Empty, String.Empty, iProgressMax, False, False)

                ' An Oid that is not found gives Nothing, so that record is skipped, but
                ' CommitChanges still runs for that step.
                org = uow.FindObjectByOid(Of tOrganizacia)(objOrganizacia.Oid, False)
                If org Is Nothing = False Then
                    org.WebObchod = fzo.WebObchod
                    Select Case fzo.Typ
                        Case ZaraditDoWebObchod.eTypZaradenia.Nahradit
                            org.WebObchody = fzo.WebObchody
                        Case ZaraditDoWebObchod.eTypZaradenia.Pripojit
                            org.WebObchody = Retazce.ZlucenieSlov(org.WebObchody, fzo.WebObchody, ", ")
                    End Select
                End If
                ' Changes are committed once per organization, for example three commits for three
                ' organizations. Records committed before a later step throws stay saved.
                uow.CommitChanges()
            Next
        End Using

        fzo.Dispose()
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Me.RefreshGrid()
        Fw.Win.Info.Oznam(My.Resources.Pro_uPanelGridOrganizacia_ZaradenieDoWebovychObchodovPrebehlo)

    End Sub

    ''' <summary>
    ''' Builds the list from the dialog choice. X loads every tOrganizacia in the panel's Uow with
    ''' OznacX = "X". S takes each grid data row in view order. Any other value takes the selected
    ''' rows, or the focused row when nothing is selected.
    ''' </summary>
    Private Function DajZoznamOrganizacii(formvyber As FormVyberZGridu) As List(Of tOrganizacia)
        Dim stav As eTypVyberu
        Dim xcoll As XPCollectionSun = Nothing

        Dim oznacene = GridView.GetSelectedRows.Length

        stav = CType(formvyber.BLookUpEditTypVyberu.EditValue, eTypVyberu)

        Dim zoznamOrganizacii As New List(Of tOrganizacia)

        If stav = eTypVyberu.X Then
            ' On an empty result, Info.Zakaz shows a message and an empty list is returned, so
            ' callers stop at their own zero check.
            xcoll = New XPCollectionSun(Uow, GetType(tOrganizacia), CriteriaOperator.Parse("OznacX=?", "X"), New SortProperty() {})
            If xcoll.Count > 0 Then
                oznacene = xcoll.Count
            Else
                Info.Zakaz(My.Resources.Pro_uPanelGridOrganizacia_ZiadneZaznamyNieSuOznaceneX)
                Return zoznamOrganizacii
            End If
        ElseIf stav = eTypVyberu.S Then
            Dim organizacia As tOrganizacia
            ' Handles 0 to DataRowCount - 1 are the data rows that pass the grid's current filter,
            ' so S follows that filter.
            For i As Integer = 0 To GridView.DataRowCount - 1
                organizacia = CType(GridView.GetRow(i), tOrganizacia)
                zoznamOrganizacii.Add(organizacia)
            Next
        Else
            xcoll = New XPCollectionSun(Uow, GetType(tOrganizacia))
            ' With no selection the focused row stands in, so the list holds exactly one entry.
            If oznacene = 0 Then
                xcoll.Add(GridView.GetRow(GridView.FocusedRowHandle))
                oznacene = 1
            Else
                For Each i As Integer In GridView.GetSelectedRows
                    xcoll.Add(GridView.GetRow(i))
                Next
                oznacene = xcoll.Count
            End If
        End If

        ' The X branch and the default branch both fill xcoll, which is copied here in collection
        ' order. After S, xcoll stays Nothing and the list is already filled.
        If xcoll Is Nothing = False Then
            Dim organizacia As tOrganizacia
            For i As Integer = 0 To xcoll.Count - 1
                'zbierka oznacenych objektov
                organizacia = DirectCast(xcoll(i), tOrganizacia)
                zoznamOrganizacii.Add(organizacia)
            Next
        End If

        Return zoznamOrganizacii
    End Function

    ''' <summary>
    ''' Keeps only mobile numbers that are non-empty both before and after Retazce.IbaCislaPreSMS.
    ''' The null-conditional chain skips organizations without a Mobil object. The SMS form opens
    ''' even when the list ends up empty.
    ''' </summary>
    Private Sub BarButtonItemOdoslatSMS_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemOdoslatSMS.ItemClick

        Dim xcoll = DajOznacene(My.Resources.Pro_uPanelGridOrganizacia_HromadneOdoslanieSMS, My.Resources.Pro_uPanelGridOrganizacia_Vybrat)

        If xcoll Is Nothing Then Exit Sub
        If xcoll.Count = 0 Then Exit Sub

        Dim listSms As New List(Of String)
        For Each org As tOrganizacia In xcoll
            If String.IsNullOrEmpty(org?.Mobil?.Cislo) Then Continue For
            Dim sms = Retazce.IbaCislaPreSMS(org.Mobil.Cislo)
            If sms.IsNotEmpty Then listSms.Add(sms)
        Next

        Dim f As New PoslatSms(oAplikaciaWin, FindForm, listSms)
        f.ShowDialog()
        f.Dispose()

    End Sub

    Private Sub GridView_FilterPopupExcelData(sender As Object, e As FilterPopupExcelDataEventArgs)
        ' For Cinnosti, the default items are replaced by every tCinnostOrganizacie from Uow
        ' sorted by Nazov. Each item's value is the Oid text, which the criteria handler below
        ' puts into Contains.
        If e.Column.FieldName = NameOf(tOrganizacia.Cinnosti) Then

            e.DataItems.Clear()
            Dim cinnosti = (From c As tCinnostOrganizacie In Uow.Query(Of tCinnostOrganizacie)
                           Order By c.Nazov)
            Dim listCinnosti As List(Of dh(Of Guid, String)) = (From c In cinnosti
                                                                Select New dh(Of Guid, String)(c.Oid, c.Nazov)).ToList
            For Each dh In listCinnosti
                e.AddData(dh.Oid.ToString, dh.Nazov)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the Cinnosti filter. One checked value arrives as a BinaryOperator and becomes a
    ''' single Contains(CinnostiOid, oid) term. Several values arrive as an InOperator and become
    ''' Contains terms joined by Or, so two values a and b give Contains(CinnostiOid,'a') Or
    ''' Contains(CinnostiOid,'b').
    ''' </summary>
    Private Sub GridView_FilterPopupExcelQueryFilterCriteria(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FilterPopupExcelQueryFilterCriteriaEventArgs)
        If e.Column.FieldName = NameOf(tOrganizacia.Cinnosti) Then
            Dim filterCriteria As CriteriaOperator = Nothing
            If TypeOf e.FilterCriteria Is BinaryOperator Then
                e.FilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(CinnostiOid,?)", CType(CType(e.FilterCriteria, BinaryOperator).RightOperand, OperandValue).Value.ToString)
            ElseIf TypeOf e.FilterCriteria Is InOperator Then
                For Each op As OperandValue In CType(e.FilterCriteria, InOperator).Operands
                    filterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Or(filterCriteria, DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(CinnostiOid,?)", op.Value.ToString))
                Next
                e.FilterCriteria = filterCriteria
            End If
        End If
    End Sub

    Private Sub BarButtonItemFinstat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFinstatStatistiky.ItemClick

        ' False selects NaplnOrganizaciuDalsimi for each organization.
        HromadneNacitanieFinstat(False)

    End Sub

    ''' <summary>
    ''' Updates only the focused organization. MozemInit is checked before Init, and the user's
    ''' answer decides between NaplnOrganizaciu and NaplnOrganizaciuDalsimi before the panel's Uow
    ''' is committed.
    ''' </summary>
    Private Sub JednotliveNacitanieFinstat()

        Dim finst As New Finstat(ADE)
        If finst.MozemInit = False Then
            Info.Vystraha(finst.PristupPovolenySprava)
            Exit Sub
        End If

        Dim org = DirectCast(FocusedObject, tOrganizacia)
        If org Is Nothing Then Exit Sub

        If finst.Init = False Then
            Fw.Win.Info.Zakaz(My.Resources.Pro_uPanelGridOrganizacia_NepodariloSaInicializovatPristupNaFinstat)
            Exit Sub
        End If

        ' An empty ICO, or a response whose Item1 is Nothing, leaves the organization unchanged,
        ' but the grid is still refreshed.
        If org.ICO.IsNotEmpty Then
            Dim response = finst.GetCompanyDetails(org.ICO)
            If response.Item1 Is Nothing = False Then

                If Info.Yn(True, My.Resources.Pro_uPanelGridOrganizacia_AktualizovatAjNazovAAdresuOrganizacie) Then
                    finst.NaplnOrganizaciu(org, response.Item1)
                Else
                    finst.NaplnOrganizaciuDalsimi(org, response.Item1)
                End If
                Uow.CommitChanges()
            End If
        End If

        RefreshGrid()

    End Sub

    ''' <summary>
    ''' zakladne chooses the filling method: True uses NaplnOrganizaciu and False uses
    ''' NaplnOrganizaciuDalsimi. It also chooses the word placed into the progress caption.
    ''' </summary>
    Private Sub HromadneNacitanieFinstat(zakladne As Boolean)

        Dim finst As New Finstat(ADE)
        If finst.MozemInit = False Then
            Info.Vystraha(finst.PristupPovolenySprava)
            Exit Sub
        End If

        'pocet oznacenych
        Dim fv As New FormVyberZGridu(oAplikaciaWin, FindForm, My.Resources.Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZFinstatu, "OK", False, False, False, False, eTypVyberu.V)
        fv.BLookUpEditTypVyberu.PridajItem(eTypVyberu.S)
        fv.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.S}, {My.Resources.Pro_uPanelGridOrganizacia_VsetkyOrganizacieVZozname})
        fv.BLookUpEditTypVyberu.EditValue = eTypVyberu.V

        If fv.ShowDialogSun(Me) = DialogResult.Cancel Then
            fv.Dispose()
            Exit Sub
        End If

        'zbierka oznacenych objektov
        Dim zoznamOrganizacii = DajZoznamOrganizacii(fv)
        Dim oznacene = zoznamOrganizacii.Count
        fv.Dispose()

        If oznacene = 0 Then
            Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridOrganizacia_ZiadnaOrganizaciaNieJeVybranaNaSpracovanie)
            Exit Sub
        End If

        ' The user confirms the overwrite before any request is made. Declining ends the action
        ' with nothing changed.
        If Fw.Win.Info.Yn(My.Resources.Pro_uPanelGridOrganizacia_NaVybranychOrganizaciachBuduPrepisaneNasledovneUdaje, My.Resources.Pro_uPanelGridOrganizacia_NazovICDPHDICFakturacnaAdresa, My.Resources.BiPokracovatOtazka) = False Then
            Exit Sub
        End If

        Dim text = My.Resources.Pro_uPanelGridOrganizacia_Statistickych
        If zakladne = True Then
            text = My.Resources.Pro_uPanelGridOrganizacia_Zakladnych
        End If
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Nacitanie0UdajovZFinstat, text), String.Empty, oznacene.ToString, -1, True, False)

        If finst.Init = False Then
            Fw.Win.Info.Zakaz(My.Resources.Pro_uPanelGridOrganizacia_NepodariloSaInicializovatPristupNaFinstat)
            Exit Sub
        End If

        Dim iProgressMax As Integer
        Dim org As tOrganizacia
        For Each objOrganizacia In zoznamOrganizacii

            ' Cancel is checked once per organization. The flag is reset before leaving so that
            ' the next run does not stop at once, and organizations already committed stay saved.
            If PomocneFunkcie.ProgressCancelled = True Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' Organizations without an ICO are skipped before the counter advances. With 5 picked
            ' and 2 lacking an ICO, the last position shown is 3 of 5.
            If objOrganizacia.ICO.IsEmpty Then Continue For

            iProgressMax = iProgressMax + 1
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia01, iProgressMax, oznacene), String.Empty, String.Empty, iProgressMax, True, False)

            ' No separate unit of work is opened here. Each filled organization is committed
            ' through the panel's Uow right after its response.
            org = objOrganizacia
            Dim response = finst.GetCompanyDetails(org.ICO)
            If response.Item1 Is Nothing Then
                Continue For
            Else
                If zakladne Then
                    finst.NaplnOrganizaciu(org, response.Item1)
                Else
                    finst.NaplnOrganizaciuDalsimi(org, response.Item1)
                End If
                Uow.CommitChanges()
            End If
        Next

        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Me.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Sends the picked organizations as one batch to SlovenskoDigital.AktualizujDavku, together
    ''' with a log writer, a progress callback and an optional per-organization address action.
    ''' </summary>
    Private Sub HromadneNacitanieSlovenskoDigital()

        Const volbaVsetkySk As String = "Všetky pri SK"
        Const volbaPodlaAdresy As String = "Podľa adresy"

        Dim pocet As Integer
        Dim volbaSk As String

        Dim sd As New SlovenskoDigital(ADE)
        Dim fv As New FormVyberZGridu(oAplikaciaWin, FindForm, My.Resources.Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZoSlovenskoDigital, "OK", False, False, False, False, eTypVyberu.V)
        fv.BLookUpEditTypVyberu.PridajItem(eTypVyberu.S)
        fv.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.S}, {My.Resources.Pro_uPanelGridOrganizacia_VsetkyOrganizacieVZozname})
        fv.BLookUpEditTypVyberu.EditValue = eTypVyberu.V

        If fv.ShowDialogSun(Me) = DialogResult.Cancel Then
            fv.Dispose()
            Exit Sub
        End If

        Dim zoznamOrganizacii = DajZoznamOrganizacii(fv)
        pocet = zoznamOrganizacii.Count
        fv.Dispose()

        If pocet = 0 Then
            Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridOrganizacia_ZiadnaOrganizaciaNieJeVybranaNaSpracovanie)
            Exit Sub
        End If

        If Fw.Win.Info.Yn(My.Resources.Pro_uPanelGridOrganizacia_NaVybranychOrganizaciachBuduPrepisaneNasledovneUdaje, My.Resources.Pro_uPanelGridOrganizacia_NazovICDPHDICFakturacnaAdresa, My.Resources.BiPokracovatOtazka) = False Then
            Exit Sub
        End If

        Dim doplnitSk = "Doplniť skratku štátu SK aj na prevádzkach a ostatných adresách?" & vbNewLine & vbNewLine &
                        "Voľba Všetky pri SK doplní aj adresy bez štátu pri slovenskej organizácii." & vbNewLine &
                        "Voľba Podľa adresy doplní kód pri názvoch ako Slovensko, Slovenská republika alebo Slovakia."
        ' The answers go to Otazka as one ;-separated string. volbaSk receives the chosen text,
        ' which is compared with the two constants.
        volbaSk = Fw.Win.Info.Otazka("Slovensko.Digital", doplnitSk, $"Nie;{volbaVsetkySk};{volbaPodlaAdresy}", 0)

        Dim logFilePath As String = Nothing

        Dim dojadresy As Action(Of tOrganizacia) = Nothing
        ' Any other answer, including Nie, leaves dojadresy as Nothing, so the batch gets no
        ' address action.
        If (volbaSk = volbaVsetkySk OrElse volbaSk = volbaPodlaAdresy) Then
            dojadresy = Sub(organizacia As tOrganizacia) DoplnitStatNaAdresach(organizacia, volbaSk)
        End If

        Try
            ' The file name joins a millisecond timestamp and a new Guid, so separate runs write
            ' separate files. False makes the StreamWriter create the file or overwrite it.
            logFilePath = System.IO.Path.Combine(ADE.Cesty.LogDir, $"SlovenskoDigital_{Date.Now:yyyy_MM_dd_HH_mm_ss_fff}_{Guid.NewGuid:N}.txt")

            Using logWriter As New StreamWriter(logFilePath, False, Encoding.UTF8)
                Fw.Win.AplikaciaWin.AktualizujProgress(My.Resources.Pro_uPanelGridOrganizacia_Nacitanie0UdajovZoSlovenskoDigital, String.Empty, pocet.ToString, -1, True, False)
                ' The lambda captures pocet, so each call shows the position against the total,
                ' for example 4 / 20.
                sd.AktualizujDavku(zoznamOrganizacii, logWriter, Function(poradie As Integer) ZobrazitPriebehDavky(poradie, pocet), dojadresy)
            End Using

        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Fw.Win.Info.Vystraha("Hromadná aktualizácia zo Slovensko.Digital sa prerušila.", ex.Message)

        Finally
            ' Runs whether the batch finished, was cancelled or threw, so a cancel here does not
            ' carry into the next run.
            PomocneFunkcie.ProgressCancelled = False
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        End Try

        ' logFilePath stays Nothing if building the path threw, and File.Exists returns False for
        ' Nothing. A log written before an exception is still shown.
        If System.IO.File.Exists(logFilePath) Then
            Try
                Fw.Win.Info.ZobrazitLogovySubor(logFilePath)
            Catch ex As Exception
                Fw.Win.Info.Vystraha("Log sa nepodarilo otvoriť.", logFilePath, ex.Message)
            End Try
        End If

        Me.RefreshGrid()

    End Sub


    ''' <summary>
    ''' Runs for each card of the Slovensko.Digital batch before it is saved. "Všetky pri SK" gives
    ''' the other addresses and the site addresses without a state the state of a Slovak billing
    ''' address; both choices then fill the blank code SK of states that are Slovak by name.
    ''' </summary>
    Private Sub DoplnitStatNaAdresach(organizacia As tOrganizacia, volba As String)
        Dim fakturacnyStat = organizacia.FakturacnaAdresa?.Stat
        ' Without a billing address or its state, slovenskaOrganizacia is False and no state is
        ' copied. The SK code is compared ignoring case.
        Dim slovenskaOrganizacia = fakturacnyStat IsNot Nothing AndAlso String.Equals(fakturacnyStat.Skratka2, "SK", StringComparison.OrdinalIgnoreCase)
        Dim adresy = organizacia.Adresy.OfType(Of tAdresa)().
                                Concat(organizacia.Prevadzky.OfType(Of tPrevadzka)().
                                                     SelectMany(Function(prevadzka) prevadzka.Adresy.OfType(Of tAdresa)()))
        ' ToList materializes the sequence before the loop. The loop covers the organization's own
        ' Adresy and the Adresy of every Prevadzka, and OfType drops items of other types.
        For Each adresa In adresy.ToList()
            ' Under Option Compare Text this = ignores case, and the literal must match the
            ' volbaVsetkySk constant passed in by the batch method.
            If volba = "Všetky pri SK" AndAlso slovenskaOrganizacia AndAlso adresa.Stat Is Nothing Then
                adresa.Stat = fakturacnyStat
            End If
            ' The state is passed for every address, whether or not it was set just above.
            SlovenskoDigital.DoplnSkratkuSlovenskehoStatu(adresa.Stat)
        Next
    End Sub

    ''' <summary>Shows the batch position; returns False once the cancel button was pressed, which stops the batch.</summary>
    Private Function ZobrazitPriebehDavky(poradie As Integer, pocet As Integer) As Boolean
        ' Inverts the result of ProgressBarUpdate. The text shows the position over the total, for
        ' example 7 / 30, with 7 as the bar value.
        Return Not Fw.Win.AplikaciaWin.ProgressBarUpdate($"{poradie} / {pocet}", poradie)
    End Function

    ''' <summary>An Oid with its name, the item of the activity filter list.</summary>
    Private Class dh(Of TOid, TNazov)
        Public ReadOnly Property Oid As TOid
        Public ReadOnly Property Nazov As TNazov
        Public Sub New(oid As TOid, nazov As TNazov)
            Me.Oid = oid
            Me.Nazov = nazov
        End Sub
    End Class
End Class
End Namespace
