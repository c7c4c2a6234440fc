' Grid panel over tOoppPracovnyProstriedok records, with toolbar actions to set an assignment date
' on selected rows, generate stock issue documents (tDokladVI), load cards for the parent person,
' open the tOoppNarokSkupina list and print a signing list. Assignment and generation share one
' unit of work: rows are pulled into it, dated, handed to GenerovatVydajky, which groups them by
' person and date and adds document lines, and only then is it committed and the grid refreshed.
' PoInit uses Rezim to decide which bar items exist and whether the inactive-person filter helper
' is created.
Imports DevExpress.XtraBars
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Public Class uPanelGridPracovnyProstriedok

#Region " Premenne "

    ''' <summary>
    ''' Filter helper bound to BarEditItemNeaktivni; it stays Nothing when the panel runs in Select
    ''' mode, so any code using it must check for that.
    ''' </summary>
    Public VyberNeplatni As VyberNeplatniHelper

#End Region


#Region " Inicializacia "

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub PoInit()

        ' In the designer, none of the bar setup or the helper creation runs.
        If DesignMode Then
            Exit Sub
        End If

        ' Outside Select mode, the panel's bar items are merged into the main bar and the
        ' inactive-person filter is wired up before the base initialization runs.
        If Rezim <> Fw.Win.ePanelRezim.Select Then
            PridajPolozkyNaHlavnyBar(Bar1, 10)

            VyberNeplatni = New VyberNeplatniHelper(Me, BarEditItemNeaktivni)
        End If

        MyBase.PoInit()

        ' After base initialization, Select mode hides the group, generate and sign buttons,
        ' leaving the grid as a plain picker.
        If Rezim = Fw.Win.ePanelRezim.Select Then
            BarButtonItemSkupinyOOPP.Visibility = BarItemVisibility.Never
            BarButtonItemGenerovatVydajku.Visibility = BarItemVisibility.Never
            BarButtonItemSign.Visibility = BarItemVisibility.Never
        End If

    End Sub

#End Region


#Region " BarItemClick-e "

    ''' <summary>
    ''' Asks once for a date, stamps it on every accepted selected row, and then, outside Select
    ''' mode, generates issue documents for those rows in the same unit of work before a single
    ''' commit.
    ''' </summary>
    Private Sub BarButtonPridelitOOPP_ItemClick(ByVal sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPridelitOOPP.ItemClick

        Dim osoby As New List(Of tOoppPracovnyProstriedok)
        Dim vstupArgs = New DevExpress.XtraEditors.XtraInputBoxArgs()
        vstupArgs.Caption = My.Resources.Pro_uPanelGridPracovnyProstriedok_DatumPrideleniaOOPP
        vstupArgs.Prompt = My.Resources.Pro_uPanelGridPracovnyProstriedok_ZadajteDatumPridelenia
        vstupArgs.DefaultButtonIndex = 0
        Dim editorDatum As New DevExpress.XtraEditors.DateEdit()
        editorDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Default
        vstupArgs.Editor = editorDatum

        vstupArgs.DefaultResponse = Date.Now
        ' The input box defaults to now; a cancelled dialog converts to the default Date, which
        ' the next check treats as "no date" and stops before any change.
        Dim datumPridelenia = CDate(DevExpress.XtraEditors.XtraInputBox.Show(vstupArgs))
        If datumPridelenia = Nothing Then Exit Sub

        Using luow As New UnitOfWorkEcoSun(oAplikaciaData)
            For Each indexRiadka In GridView.GetSelectedRows
                Dim oopp As tOoppPracovnyProstriedok
                Dim objOopp = GridView.GetRow(indexRiadka)
                ' The grid row is re-fetched inside this unit of work so the date change and any
                ' generated documents are committed together.
                oopp = luow.GetObjectByOid(Of tOoppPracovnyProstriedok)(CType(objOopp, tOoppPracovnyProstriedok))
                If oopp Is Nothing Then Continue For

                ' When the AppPam licence flag is set, rows whose person is marked Neaktívny are
                ' refused with a message and get neither the date nor a document.
                If oAplikaciaData.Licencie.AppPam Then
                    If oopp.Osoba.ZamestanecAktivnyPP = enumAktivnyZamestnanec.Neaktívny Then
                        Fw.Win.Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_Pracovnik0MaSkoncenyPracovnyPomer, oopp.Osoba.CeleMenoBezFunkcie))
                        Continue For
                    End If
                End If

                oopp.DatumPridelenia = datumPridelenia
                osoby.Add(oopp)

            Next

            ' The Boolean result of GenerovatVydajky is not checked here, so the dates are
            ' committed even when no document was produced.
            If Rezim <> Fw.Win.ePanelRezim.Select Then
                GenerovatVydajky(osoby, luow)
            End If
            luow.CommitChanges()
        End Using

        RefreshGrid()

    End Sub

    Private Sub BarButtonNahratKartyOopp_ItemClick(ByVal sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNahratKartyOopp.ItemClick

        Dim narokSkupina As tOoppNarokSkupina
        narokSkupina = CType(ParentObject, tOsoba).NarokovaSkupina
        SpolFunES.GenerujOopp(ParentbXtraForm, CType(ParentObject, tOsoba), narokSkupina, True)

    End Sub

    ''' <summary>
    ''' Colours the DatumNaroku cell, not the whole row, when its date part is before today's; for
    ''' example, a date from yesterday is coloured while today's is not. An existing matching
    ''' condition is reused and only its colour is refreshed, so repeated calls do not stack
    ''' duplicate conditions.
    ''' </summary>
    Public Sub ZvyraznitStavPoNaroku()

        Dim lStrExpresion As String = String.Format(String.Format("GETDATE([{0}])<GETDATE(Now())", "DatumNaroku"))
        Dim oColumn = GridView.Columns("DatumNaroku")

        Dim lStyleFormatCondition As DevExpress.XtraGrid.StyleFormatCondition
        lStyleFormatCondition = UzJeConditionExpresion(lStrExpresion, oColumn)

        If lStyleFormatCondition IsNot Nothing Then
            'Existuje rovnaka podmienka; nastav iba farbu pisma
            lStyleFormatCondition.Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
        Else
            'Neexistuje rovnaka podmienka; pridaj novu
            lStyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()

            With lStyleFormatCondition
                .ApplyToRow = False
                .Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
                .Appearance.Options.UseForeColor = True
                .Column = oColumn
                .Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
                .Expression = lStrExpresion
                GridView.FormatConditions.Add(lStyleFormatCondition)
            End With
        End If

    End Sub

    Private Sub BarButtonItemGenerovatVydajku_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatVydajku.ItemClick

        Using luow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' DajOznacene returns the chosen records loaded in luow; when it returns Nothing,
            ' nothing is generated and the grid is not refreshed.
            Dim zoznamPracOOPPObj = DajOznacene(My.Resources.Pro_uPanelGridPracovnyProstriedok_GenerovatSkladoveVydajky, My.Resources.Pro_uPanelGridPracovnyProstriedok_Generovat, luow, False, False, False, False, Fw.Data.eTypVyberu.Standard)
            If zoznamPracOOPPObj IsNot Nothing Then
                Me.Cursor = Cursors.WaitCursor
                Dim akcnaMoznostVygenerovat = GenerovatVydajky(zoznamPracOOPPObj.Cast(Of tOoppPracovnyProstriedok)().ToList(), luow)
                Me.Cursor = Cursors.Default
                ' The commit happens only when at least one document was created; otherwise the
                ' unit of work is disposed with nothing saved.
                If akcnaMoznostVygenerovat Then
                    luow.CommitChanges()
                    Fw.Win.Info.Oznam(My.Resources.Pro_uPanelGridPracovnyProstriedok_SkladoveVydajkyBoliVygenerovane)
                End If

                RefreshGrid()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Returns True when generation is off, when the list is empty with generation on, or when at
    ''' least one document was started; returns False when the configured document type is missing
    ''' or every group was skipped. New objects live in luow and are saved only if the caller
    ''' commits.
    ''' </summary>
    Private Function GenerovatVydajky(ByVal ZoznamOOPP As List(Of tOoppPracovnyProstriedok), luow As UnitOfWorkEcoSun) As Boolean

        Dim akcnaMoznostVygenerovat As Boolean = False

        Dim nastavenia = Uow.AplikaciaData.Nastavenia.Global
        If nastavenia.GenerovatVydajkuOOPP Then

            If ZoznamOOPP.Count = 0 Then
                Return True
            End If

            ' The document type is looked up by the code stored in the global settings; without it
            ' no group can be processed.
            Dim dokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", nastavenia.DokladTypVIOOPP))
            If dokladTyp Is Nothing Then
                Fw.Win.Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuTypPohybu0Neexistuje, nastavenia.DokladTypVIOOPP))
                Return akcnaMoznostVygenerovat
            End If

            'Vyparsovat zoznam osob z ooppckiek
            Dim osobyZOOPP = (From z In ZoznamOOPP
                              Select z.Osoba, z.DatumPridelenia).Distinct.ToList()

            ' Each distinct person-and-date pair gets at most one new document holding only that
            ' person's items with the same date that have a stock card on the item or on its
            ' OoppKarta.
            For Each osobaDatumGROUP In osobyZOOPP

                Dim zoznamOOPPOsoby = ZoznamOOPP.Where(Function(o) o.Osoba Is osobaDatumGROUP.Osoba And o.DatumPridelenia = osobaDatumGROUP.DatumPridelenia And (o.OoppKarta.SkladovaKartaOid <> Guid.Empty Or o.SkladovaKartaOid <> Guid.Empty)).ToList()

                If zoznamOOPPOsoby.Count > 0 Then
                    ' A default (empty) assignment date blocks the document for this person with a
                    ' message.
                    If osobaDatumGROUP.DatumPridelenia = Nothing Then
                        Fw.Win.Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuPre0NieJeZadany, osobaDatumGROUP.Osoba.CeleMenoBezFunkcie))
                        Continue For
                    End If

                    'Porovnanie datumu prideleny a roku
                    If luow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        'Vo filtry sa filtruje rok z dátumu pridelenia OOPP
                        If CInt(luow.AplikaciaData.Rok()) <> osobaDatumGROUP.DatumPridelenia.Year Then
                            Fw.Win.Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVKalendarnomRoku, osobaDatumGROUP.Osoba.CeleMenoBezFunkcie, osobaDatumGROUP.DatumPridelenia, osobaDatumGROUP.DatumPridelenia.Year))
                            Continue For
                        End If
                    Else
                        If Not luow.AplikaciaData.ROT.AppRok.ObsahujeDatum(osobaDatumGROUP.DatumPridelenia) Then
                            Fw.Win.Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVUctovnomRoku, osobaDatumGROUP.Osoba.CeleMenoBezFunkcie, osobaDatumGROUP.DatumPridelenia))
                            Continue For
                        End If
                    End If

                    ' Starts True and is ANDed with each item's check, so it stays True only when
                    ' every item already has a line on a document dated that same day; then a
                    ' warning is shown and no document is made. With three items of which two
                    ' already have lines, a document is created for the third only.
                    Dim existujeVydajka As Boolean = True
                    For Each oopp In zoznamOOPPOsoby
                        Dim existujePolozka As Boolean = (From p In luow.Query(Of tPolFS)
                                                          Where p.OoppOid = oopp.Oid And p.DokladFS.Datum.Date = osobaDatumGROUP.DatumPridelenia.Date
                                                          Select p).Any()

                        existujeVydajka = existujeVydajka And existujePolozka
                    Next

                    If existujeVydajka Then
                        Fw.Win.Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridPracovnyProstriedok_VydajkaPre0Z1DUzExistuje, osobaDatumGROUP.Osoba.CeleMenoBezFunkcie, osobaDatumGROUP.DatumPridelenia))
                        Continue For
                    End If

                    'Vygenerovat zoskupenu vydajku
                    Dim tlacivoVydajOOPP As New tDokladVI(luow) With {.DL = True}
                    tlacivoVydajOOPP.Datum = osobaDatumGROUP.DatumPridelenia
                    tlacivoVydajOOPP.Typ = dokladTyp
                    tlacivoVydajOOPP.Zamestnanec = osobaDatumGROUP.Osoba

                    ' Set as soon as the document object is created, even if no line ends up added
                    ' to it.
                    akcnaMoznostVygenerovat = True

                    For Each oopp In zoznamOOPPOsoby
                        'Zistíš existenciu položky pre oopp
                        Dim existujePolozka As Boolean = (From p In luow.Query(Of tPolFS)
                                                          Where p.OoppOid = oopp.Oid And p.DokladFS.Datum.Date = osobaDatumGROUP.DatumPridelenia.Date
                                                          Select p).Any()

                        'Existuje položka (vydajka)
                        If existujePolozka Then
                            Continue For
                        Else
                            Dim skladovaKartaOid As Guid

                            ' A stock card set directly on the item takes precedence over the one
                            ' on its OoppKarta.
                            If oopp.SkladovaKartaOid <> Guid.Empty Then
                                skladovaKartaOid = oopp.SkladovaKartaOid
                            Else
                                skladovaKartaOid = oopp.OoppKarta.SkladovaKartaOid
                            End If

                            Dim kartaOOPP = luow.GetObjectByKey(Of tKarta)(skladovaKartaOid)

                            ' When the stock card cannot be loaded, the item gets no line and no
                            ' message.
                            If kartaOOPP IsNot Nothing Then

                                Dim pocetOOPP = oopp.PocetOopp

                                ' The line is attached to the new document, its stock card,
                                ' catalogue and unit come from the card, both issue quantities
                                ' take PocetOopp, and OoppOid links it back so the existence
                                ' checks above find it next time.
                                Dim polozkaFS As New tPolFS(luow) With {.DokladFS = tlacivoVydajOOPP}
                                Dim pol As tPol = polozkaFS
                                pol.SkladKarta = kartaOOPP
                                pol.Katalog = kartaOOPP.Katalog
                                pol.Vydaj_mj = pocetOOPP
                                pol.Vydaj = pocetOOPP
                                pol.MJ = kartaOOPP.Katalog.MJ
                                polozkaFS.OoppOid = oopp.Oid

                            End If
                        End If
                    Next
                End If
            Next
        End If

        Return akcnaMoznostVygenerovat
    End Function


    Private Sub BarButtonItemSkupinyOOPP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkupinyOOPP.ItemClick

        Using luow As New UnitOfWorkEcoSun(oAplikaciaData)

            ' Opens the tOoppNarokSkupina list in its own unit of work, which is not committed in
            ' this method.
            Dim lfrmVyberZGridu As New Fw.Win.frmVyberZGridu(GetType(tOoppNarokSkupina), luow, oAplikaciaWin, Nothing, Nothing, 0)
            lfrmVyberZGridu.RezimFormu = Fw.Win.eFormRezim.Undefined
            lfrmVyberZGridu.Text = My.Resources.MdiNavOoppSkupiny

            lfrmVyberZGridu.ShowDialogSun(ParentForm)

        End Using

    End Sub

    'tlac zostavy + lst na podpis
    Private Sub VytlacNaPodpis()

        ' Quick-prints the grid's records marked for signing on the user's configured sign
        ' printer, through the application's CRM print routine with report 9102.
        Dim lPar = CType(New Fw.Win.paramPreTlacak, Fw.Win.paramPreTlacak)

        lPar.CoeAkeZaznamyGridu = Fw.Win.eAkeZaznamyGridu.cePodpis

        lPar.coRobit = Fw.Base.eTypCoTlacak.Rychla
        lPar.Tlaciaren = oAplikaciaData.Nastavenia.Uzivatel.SignTlaciaren
        CType(oAplikaciaWin, AplikaciaWinEcoSun).SpustiTlacakCrm(oAplikaciaWin, 9102, Me, lPar, False)

    End Sub

    Private Sub BarButtonItemSign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSign.ItemClick

        VytlacNaPodpis()

    End Sub

#End Region


    ''' <summary>
    ''' Toolbar check item that toggles the panel's extra criteria: checked shows all rows,
    ''' unchecked hides rows whose person is marked Neaktívny.
    ''' </summary>
    Public Class VyberNeplatniHelper

        Inherits Fw.Win.ToolbarCheckEditHelper

        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)

            MyBase.New(lPanel, lBarEditItemVyber)

        End Sub

        Public Overrides Sub NastavCriteria(check As Boolean)
            MyBase.NastavCriteria(check)

            If check Then
                CriteriaVyber = Nothing
            Else
                ' Rows with a null ZamestanecAktivnyPP stay visible because of the IsNull branch;
                ' only an explicit Neaktívny value removes them.
                CriteriaVyber = CriteriaOperator.Parse("IsNull(Osoba.ZamestanecAktivnyPP) or Osoba.ZamestanecAktivnyPP<>?", enumAktivnyZamestnanec.Neaktívny)
            End If

        End Sub

    End Class

End Class
