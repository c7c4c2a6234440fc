' Builds the print jobs for a family of payroll report nodes, and for one tree branch it creates
' cash-desk expense documents for cash wage payouts instead. PoShowGroup fills the filter controls
' once per form. Validator checks them. Tlac then chooses a report by the node's parent index,
' after PripravMainKolekciuPodlaTypu has built MainCollection from the current period and the
' checked filters. For the foreign-language slip, NaplnPamPracPasky, ZapisOdvodovDane and
' ZapisRiadokDoPasky instead write one tPamPracPasky row per printed line into MainCollection,
' translating labels through a dictionary loaded from an XML file. The unit of work in uow is
' shared by every query and document here, and PoShowGroup replaces it whenever it initializes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
''' <summary>
''' Print-selection form derived from TlacakEcoSun. Its behaviour branches on
''' oTlacakTree.ParentIndex and oTlacakTree.Index, so the same form serves several report nodes,
''' each with a different set of controls visible.
''' </summary>
Public Class TlacakVyplatnePasky
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Parent tree index that switches the form into cash-document mode. In that mode only the till
    ''' and account pickers are shown, Validator demands a usable till, and Tlac creates and prints
    ''' expense documents instead of payslips.
    ''' </summary>
    Private Const IndexPokladnicneDokladyVyplat As Integer = 112
    ''' <summary>
    ''' Taken from oAplikaciaWin in the constructor. It is cast to AplikaciaDataEcosun wherever the
    ''' global payroll settings are read.
    ''' </summary>
    Private AplikaciaData As AplikaciaData
    ''' <summary>
    ''' Maps a translation code to the four fields read for it from the XML file: code, name, order
    ''' and translation. VratTextVCudzomJazyku uses element 3, and an empty dictionary means nothing
    ''' has been loaded yet.
    ''' </summary>
    Private PreklaDictionary As New Dictionary(Of String, String())
    ''' <summary>
    ''' Set only after the cash documents were committed. It lets a repeated print reuse those
    ''' documents instead of generating a second set.
    ''' </summary>
    Private PokladnicneDokladyVyplatVytvorene As Boolean
    ''' <summary>
    ''' Filled solely by the till lookup's Validated handler, so it stays Nothing until that editor
    ''' has been validated at least once.
    ''' </summary>
    Private lPuPokladna As tPokladna = Nothing

    ''' <summary>
    ''' Parameterless constructor for the designer; it leaves AplikaciaData and uow unset.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Construction path used when the form is opened from the print tree. The base receives the
    ''' parameters first, and the controls are created before they are configured, because the combo
    ''' and edit-value calls below need InitializeComponent to have run.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AplikaciaData = oAplikaciaWin.AplikaciaData

        InitializeComponent()
        ' Binds the sorting combo to enumTriedeniePriemery, with HS_ČíslaPP as the default.
        ' PripravMainKolekciuPodlaTypu turns the chosen value into SortProperty entries.
        BImageComboBoxEditTriedenie.SetParams(Nothing, Nothing, GetType(enumTriedeniePriemery), False)
        BImageComboBoxEditTriedenie.EditValue = enumTriedeniePriemery.HS_ČíslaPP
        TypTlacenia = eTypTlaceniaTlacak.Tlac
        ' PoShowGroup assigns a fresh UnitOfWorkEcoSun again every time it initializes.
        uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub


    ''' <summary>
    ''' In cash-document mode this rejects, each with its own warning, a missing till, a
    ''' foreign-currency till, and a till lacking an expense document type or number series. All of
    ''' these are rejected before any document is generated. In other modes the base validation runs
    ''' only when OdkialTlacim is prazdne; otherwise the check passes.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If oTlacakTree.ParentIndex = IndexPokladnicneDokladyVyplat Then
            If lPuPokladna Is Nothing Then
                Vystraha("Vyberte pokladňu pre vytvorenie výdavkových dokladov.")
                Return False
            Else
                If lPuPokladna.Devizova Then
                    Vystraha("Pre výplatu mzdy je možné použiť iba tuzemskú pokladňu.")
                    Return False
                ElseIf lPuPokladna.VydajDruhDokladu Is Nothing Then
                    Vystraha("Vybraná pokladňa nemá nastavený druh výdavkového dokladu.")
                    Return False
                ElseIf lPuPokladna.VydajCiselnyRad Is Nothing Then
                    Vystraha("Vybraná pokladňa nemá nastavený číselný rad výdavkových dokladov.")
                    Return False
                End If
                Return True
            End If
        Else
            If OdkialTlacim = eGroupNastavenieTlace.prazdne Then Return MyBase.Validator()
            Return True
        End If
    End Function

    ''' <summary>
    ''' One-time initialization guarded by UzInitializoval. Cash-document mode stops after setting
    ''' up the till picker. Other modes fill the filter lists, may preselect the grid's focused
    ''' employment, and show the language and layout options depending on the tree index.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        If UzInitializoval Then Return
        MyBase.PoShowGroup()

        ' A fresh unit of work, so the lists built here and every collection prepared later read
        ' data through the same session.
        uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        If oTlacakTree.ParentIndex = IndexPokladnicneDokladyVyplat Then
            NastavVyberPokladne()
            Return
        End If


        ' Distinct names are sorted alphabetically in memory after ToList. These strings later go
        ' verbatim into the IN criterion built by DajCriteriaHS.
        Dim Dotaz = New XPQuery(Of tHS)(uow)
        Dim lHSList As IEnumerable(Of String) = (From a In Dotaz
                                                 Select a.Nazov).Distinct.ToList.OrderBy(Function(b As String) b).Select(Function(b As String) b)

        For Each HS As String In lHSList
            DirectCast(Me.BCheckedComboBoxEditHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit).Items.Add(HS)
        Next

        ' Employee list for the current period only, ordered by surname, first name and employment
        ' number. It is limited to rows with an empty HesloElektronicky, which matches the default
        ' unchecked state of BCheckEditPaskyMail; the mail checkbox handler rebuilds the same
        ' list.
        Dim lDotazPM = New XPQuery(Of tPamMzdyVypocet)(uow)
        Dim lDotazPP = lDotazPM.OrderBy(Function(a) a.PracPomer.Zamestnanec.Priezvisko).
                                 ThenBy(Function(a) a.PracPomer.Zamestnanec.Meno).
                                 ThenBy(Function(a) a.PracPomer.Cislo).
                                 Where(Function(a) String.IsNullOrEmpty(a.PracPomer.Zamestnanec.HesloElektronicky) And
                                           a.Mesiac = uow.AplikaciaData.ROT.Obdobie And
                                           a.Rok = CInt(uow.AplikaciaData.ROT.AppRok.Rok)).
                                 Select(Function(a) New ZozZamestnancov With {.Cislo = a.PracPomer.Cislo, .PriezviskoMenoTitul = a.PracPomer.Zamestnanec.PriezviskoMenoTitul}).ToList

        For Each rp As ZozZamestnancov In lDotazPP
            ' Item text has the form "PriezviskoMenoTitul Cislo". DajCriteriaPP relies on the
            ' number being the last space-separated token, and the preselection below rebuilds the
            ' same string to find the item.
            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(rp.PriezviskoMenoTitul & " " & rp.Cislo, CheckState.Unchecked, True)
        Next

        ' When the form was opened from the grid panel type allowed for this node, the focused
        ' row's employment is checked and the list is locked, so the print covers that person
        ' only. From any other source the list stays editable.
        If oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing Then
            If Not oTlacakParametreEcoSun.Panel Is Nothing Then
                If oTlacakParametreEcoSun.Panel.GetType() Is oTlacakTree.PovolenyGridPanel Then
                    Dim lPracPomer = DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), tPamPracovnyPomer)
                    ' IndexOf returns -1 when the focused employment is not in the list, for
                    ' example when it has no calculation this period or has HesloElektronicky set.
                    ' In that case nothing is checked, but the list is still disabled.
                    Dim lIndex = BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(lPracPomer?.Zamestnanec?.PriezviskoMenoTitul & " " & lPracPomer?.Cislo)

                    If lIndex >= 0 Then BCheckedComboBoxEditPracovnyPomer.Properties.Items(lIndex).CheckState = CheckState.Checked
                    BCheckedComboBoxEditPracovnyPomer.Enabled = False
                Else
                    BCheckedComboBoxEditPracovnyPomer.Enabled = True
                End If
            Else
                BCheckedComboBoxEditPracovnyPomer.Enabled = True
            End If
        Else
            BCheckedComboBoxEditPracovnyPomer.Enabled = True
        End If

        ' Language controls are hidden by default. Only tree index 113 shows them and binds the
        ' language combo to enumTlacCudziJazyk.
        LCCheckCudziJazyk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        esiVCudzomJazyku.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        If oTlacakTree.Index = 113 Then
            LCCheckCudziJazyk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            esiVCudzomJazyku.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCudziJazyk, GetType(enumTlacCudziJazyk), Nothing, Nothing, False)
        End If

        ' The black-and-white option is shown for 116, and for 1116 only without Tortatix. With
        ' Tortatix, Tlac prints its own A5 layout whatever the checkbox says.
        If oTlacakTree.Index = 116 Or (oTlacakTree.Index = 1116 AndAlso uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tortatix = False) Then
            lciPaskaCB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            esiPaskaCB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Copies the global payroll setting into the checkbox. Tlac sends "-" in Parameter2 when
        ' the box is checked and "+" otherwise.
        Dim lzobrazovatRC As Boolean = False
        lzobrazovatRC = DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam.TlacRodnehoCisla
        Me.BCheckEditNezobrazovatRC.EditValue = lzobrazovatRC

        ' The same pattern for the tax breakdown option: checked gives Parameter4 "-", unchecked
        ' gives "0".
        Dim lRozpisDane As Boolean = False
        lRozpisDane = DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam.TlacRozpisuDane
        Me.BCheckEditRozpisDane.EditValue = lRozpisDane
    End Sub

    ''' <summary>
    ''' Puts the layout into cash-document mode by hiding every item in LayoutControlGroup1 and then
    ''' showing only the till and account rows. BeginUpdate and EndUpdate in Try/Finally batch the
    ''' changes, and the Finally ensures layout updates resume even if one assignment throws.
    ''' </summary>
    Private Sub NastavVyberPokladne()
        BLayoutControl1.BeginUpdate()
        Try
            For Each loItem As DevExpress.XtraLayout.BaseLayoutItem In LayoutControlGroup1.Items
                loItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Next

            BLayoutControlItemPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Finally
            BLayoutControl1.EndUpdate()
        End Try

        ' Only tills with Devizova = False are listed, sorted by Cislo, which mirrors the
        ' foreign-currency rule in Validator.
        Dim colPokl = New XPCollectionSun(Of tPokladna)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tPokladna.Devizova)), False), New SortProperty(NameOf(tPokladna.Cislo), SortingDirection.Ascending))
        SpolFun.BindXpoLookup(BLookUpEditPokladna, "CisloNazov", colPokl, Nothing, {"Cislo", "Nazov"}, Nothing, 0)

        Dim colUcty = New XPCollectionSun(Of tUcetAnalytika)(uow)
        ' Unfiltered list of analytic accounts. The chosen entry goes straight to the document
        ' generator and is Nothing if none is picked.
        SpolFun.BindXpoLookup(BLookUpEditXnoUcet, "UcetNazov", colUcty, Nothing, {"Ucet", "Nazov"}, Nothing, 0)

        ' With exactly one till it is preselected. lPuPokladna is still filled only when the
        ' lookup raises Validated.
        If colPokl.Count = 1 Then
            BLookUpEditPokladna.EditValueObject = colPokl(0)
        End If
    End Sub

    ''' <summary>
    ''' Single accessor for the validated till used by the document preparation.
    ''' </summary>
    Private Function DajVybranuPokladnu() As tPokladna
        Return lPuPokladna
    End Function

    ''' <summary>
    ''' Chooses the document date. Today's date is used when it lies in the processed fiscal year
    ''' (for a calendar year, when today's year equals Rok). Otherwise the date is the last day of
    ''' the processed month, and for a non-calendar year it falls back to RokuKoniec if that month
    ''' end lies outside the year. Example: processing period 2 of a calendar year while today is
    ''' already in the following year gives the 28th or 29th of month 2 of the processed year.
    ''' </summary>
    Private Function DajDatumPokladnicnehoDokladu() As Date
        Dim lDatum = Date.Today
        Dim lRot = uow.AplikaciaDataEcoSun.ROT.AppRok

        If lRot.JeKalendarny Then
            If lDatum.Year = CInt(lRot.Rok) Then Return lDatum
        ElseIf lRot.ObsahujeDatum(lDatum) Then
            Return lDatum
        End If

        Dim lRok = CInt(lRot.Rok)
        Dim lMesiac = uow.AplikaciaDataEcoSun.ROT.Obdobie
        ' Date.DaysInMonth supplies the month end, so leap years are handled: period 2 gives day
        ' 29 in a leap year and 28 otherwise.
        lDatum = New Date(lRok, lMesiac, Date.DaysInMonth(lRok, lMesiac))
        If Not lRot.JeKalendarny AndAlso Not lRot.ObsahujeDatum(lDatum) Then lDatum = lRot.RokuKoniec
        Return lDatum
    End Function

    ''' <summary>
    ''' Creates the expense documents once per form. If they were already created and MainCollection
    ''' still holds rows, it returns True, so another print does not duplicate them. Otherwise the
    ''' generator receives the till, date, period, year and account. Its documents are put into a
    ''' new tPokladnicnyDoklad display collection, and the unit of work is committed.
    ''' </summary>
    Private Function PripravPokladnicneDokladyVyplat() As Boolean
        If PokladnicneDokladyVyplatVytvorene AndAlso MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then Return True

        Try
            Dim lSprac = uow
            Dim lPokladna = DajVybranuPokladnu()
            Dim lDatumDokladu = DajDatumPokladnicnehoDokladu()
            Dim lMesiacObdobia = uow.AplikaciaDataEcoSun.ROT.Obdobie
            Dim lRokObdobia = CInt(uow.AplikaciaDataEcoSun.ROT.AppRok.Rok)
            Dim lUcetAnalytika As tUcetAnalytika = BLookUpEditXnoUcet.EditValue
            Dim lList = DatoveFunkciePAM.VytvorPokladnicneDokladyVyplat(lSprac, lPokladna, lDatumDokladu, lMesiacObdobia, lRokObdobia, lUcetAnalytika)

            ' An empty result triggers the warning about no non-zero cash payout this period, and
            ' the method returns before anything is committed here.
            If lList.Count = 0 Then Vystraha("Za aktuálne obdobie neexistuje žiadna nenulová výplata v hotovosti.") : Return False

            TypCollection = GetType(tPokladnicnyDoklad)
            MainCollection = New XPCollectionSunDisplay(uow, TypCollection, False)

            For Each oDoklad In lList
                MainCollection.Add(oDoklad)
            Next

            ' The commit happens after the collection is filled, so the printed documents are the
            ' saved ones. Disabling the till lookup afterwards prevents picking another till once
            ' documents exist.
            uow.CommitChanges()
            PokladnicneDokladyVyplatVytvorene = True
            BLookUpEditPokladna.Enabled = False
            Return True
        Catch ex As Exception
            ' Any exception discards uncommitted changes and clears MainCollection. Because the
            ' created flag also stays unset, the next print attempt starts generation from
            ' scratch.
            uow.DropChanges()
            MainCollection = Nothing
            Vystraha("Pokladničné doklady výplat sa nepodarilo vytvoriť.", ex.Message)
            Return False
        End Try
    End Function

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub





    ''' <summary>
    ''' Builds "column IN(?,?...)" with one placeholder and one parameter per checked item. Example:
    ''' two checked names A and B give "PracPomer.Parametre.HS.Nazov IN(?,?)" with the values {A,
    ''' B}. With nothing checked it returns Nothing.
    ''' </summary>
    Private Function DajCriteriaHS(ByVal in_stlpec As String) As CriteriaOperator
        Dim lCriteria As CriteriaOperator = Nothing
        Dim lHodObd As String = String.Empty
        Dim lHodnoty As New List(Of Object)
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedComboBoxEditHS.Properties.Items
            ' CheckState is converted to Boolean here, so both Checked and Indeterminate items
            ' count.
            If item.CheckState Then
                If Not String.IsNullOrEmpty(lHodObd) Then lHodObd += ","
                lHodObd += "?"
                lHodnoty.Add(item.Value.ToString)
            End If
        Next
        If Not String.IsNullOrEmpty(lHodObd) Then lCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, lHodObd), lHodnoty.ToArray)
        Return lCriteria
    End Function

    ''' <summary>
    ''' Takes the employment number as the last space-separated token of each checked item's text
    ''' and quotes it literally into the criterion. Example: items ending in "0042" and "0107" give
    ''' "PracPomer.Cislo IN('0042','0107')". It returns Nothing when the combo's EditValue has no
    ''' value or no item is checked.
    ''' </summary>
    Private Function DajCriteriaPP(ByVal in_Stlpec1 As String) As CriteriaOperator
        Dim lCriteria As CriteriaOperator = Nothing
        Dim lHodObd As String = String.Empty
        If DataSpolFun.MaHodnotu(BCheckedComboBoxEditPracovnyPomer.EditValue) Then
            For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedComboBoxEditPracovnyPomer.Properties.Items
                If item.CheckState Then
                    If Not String.IsNullOrEmpty(lHodObd) Then lHodObd += ","
                    lHodObd += String.Format("'{0}'", item.Value.ToString().Split(" ").GetValue(item.Value.ToString().Split(" ").Length - 1))
                End If
            Next
            If Not String.IsNullOrEmpty(lHodObd) Then
                lCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_Stlpec1, lHodObd))
            End If
        End If
        Return lCriteria
    End Function

    ''' <summary>
    ''' Starts from the base preparation and returns False when that fails. Only when both the
    ''' period and the year are non-zero does it filter by Mesiac and Rok and AND in the checked
    ''' names, the checked employments and, unless mail slips are included, an empty
    ''' HesloElektronicky. The sort combo then adds one or two SortProperty entries. It warns and
    ''' returns False when the final collection is empty.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As System.Type) As Boolean
        Dim poradieKriterium As String
        Dim lSorting As New SortingCollection
        Dim lHodObdobie As CriteriaOperator = Nothing
        Dim lHodObdobieHS As CriteriaOperator = Nothing
        Dim lHodObdobiePP As CriteriaOperator = Nothing
        Dim lHodMailPaska As CriteriaOperator = Nothing

        If MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection) Then
            If AplikaciaData.ROT.Obdobie <> 0 AndAlso CInt(AplikaciaData.ROT.AppRok.Rok) <> 0 Then
                lHodObdobie = CriteriaOperator.Parse("Mesiac = ? And Rok = ?", AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok)
                If DataSpolFun.MaHodnotu(BCheckedComboBoxEditHS.EditValue) Then
                    lHodObdobieHS = DajCriteriaHS("PracPomer.Parametre.HS.Nazov")
                    lHodObdobie = GroupOperator.Combine(GroupOperatorType.And, lHodObdobie, lHodObdobieHS)
                End If
                If DataSpolFun.MaHodnotu(BCheckedComboBoxEditPracovnyPomer.EditValue) Then
                    lHodObdobiePP = DajCriteriaPP("PracPomer.Cislo")
                    lHodObdobie = GroupOperator.Combine(GroupOperatorType.And, lHodObdobie, lHodObdobiePP)
                End If

                If Not BCheckEditPaskyMail.Checked Then
                    ' Both Null and an empty string count as unset. This is the same test
                    ' String.IsNullOrEmpty applies when the employee list is built, so the filter
                    ' and the list agree.
                    lHodMailPaska = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.HesloElektronicky)} IS Null Or {NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.HesloElektronicky)}=?", String.Empty)
                    lHodObdobie = GroupOperator.Combine(GroupOperatorType.And, lHodObdobie, lHodMailPaska)
                End If

                ' ČíslaPP and Priezviska sort by a single key. HS_ČíslaPP and HSPriTitZam sort
                ' first by HSVyplMiesto, then by number or surname. Any other enum value adds no
                ' sorting.
                Select Case CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery)
                    Case enumTriedeniePriemery.ČíslaPP
                        poradieKriterium = String.Format("{0}.{1}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Cislo))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.Priezviska
                        poradieKriterium = String.Format("{0}.{1}.{2}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tOsoba.Priezvisko))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.HS_ČíslaPP
                        poradieKriterium = String.Format("{0}.{1}.{2}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPPParametre.HSVyplMiesto))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                        poradieKriterium = String.Format("{0}.{1}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Cislo))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.HSPriTitZam
                        poradieKriterium = String.Format("{0}.{1}.{2}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPPParametre.HSVyplMiesto))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                        poradieKriterium = String.Format("{0}.{1}.{2}", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tOsoba.Priezvisko))
                        lSorting.Add(New SortProperty(poradieKriterium, DevExpress.Xpo.DB.SortingDirection.Ascending))
                End Select

                ' Foreign-language slip path. The calculations are queried into kolTlac, but
                ' MainCollection becomes a tPamPracPasky display collection that NaplnPamPracPasky
                ' fills row by row. It has to be assigned before that call, because
                ' ZapisRiadokDoPasky adds to MainCollection.
                If oTlacakTree.Index = 113 AndAlso CType(BCheckEditInyJazyk, bCheckEdit).Checked Then
                    Dim kolTlac = New XPCollectionSun(uow, lTypCollection)
                    MainCollection = New XPCollectionSunDisplay(uow, GetType(tPamPracPasky))
                    kolTlac.Criteria = lHodObdobie
                    kolTlac.Sorting = lSorting
                    NaplnPamPracPasky(uow, kolTlac)
                    lTypCollection = GetType(tPamPracPasky)
                Else
                    ' Otherwise the filtered and sorted calculations themselves become the printed
                    ' collection.
                    Dim kolTlac = New XPCollectionSunDisplay(uow, lTypCollection)
                    kolTlac.Criteria = lHodObdobie
                    kolTlac.Sorting = lSorting
                    MainCollection = kolTlac
                End If
            End If

            ' On the foreign-language path this counts slip rows rather than employees.
            If (MainCollection.Count = 0) Then
                Vystraha("Zadaným výberovým kritériám nezodpovedá žiadny záznam pre tlač !")
                Return False
            End If
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' For each calculation in lKoleciaPasky, writes a sequence of tPamPracPasky rows grouped by
    ''' enumSkupinaPaska. The sequence runs: wage records valid in the month, account balance,
    ''' worked days and hours, display-group 7 items, base items, gross pay, levies and tax,
    ''' deductions, net and bank amounts, footer, non-taxable part, leave lines, and employer costs.
    ''' lPoradie keeps running across all employees, so it orders every row of the whole print.
    ''' </summary>
    Private Sub NaplnPamPracPasky(ByRef in_Uow As UnitOfWorkEcoSun, ByRef lKoleciaPasky As XPCollectionSun)
        Dim lRok As Integer = Fw.Base.ExtensionsString.ToInteger(in_Uow.AplikaciaData.ROT.AppRok.Rok)
        Dim lObdobie As Integer = in_Uow.AplikaciaData.ROT.Obdobie

        If lKoleciaPasky.Count > 0 Then
            Dim lPracPaska As tPamPracPasky = Nothing
            Dim lPoradie As Integer = 1
            Dim oMzdovePolozkyDef = New XPCollectionSun(in_Uow, GetType(tDefiniciaMzdovaPolozka))
            Dim oMzdovePolozky = New XPCollectionSun(in_Uow, GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", lObdobie, lRok), New SortProperty($"{NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Poradie)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' The month range runs from its first day to the first day of the next month. Example:
            ' period 5 gives the first of month 5 and the first of month 6; for period 12 the end
            ' bound rolls to month 1 of the next year.
            Dim lDatmSod As Date = New Date(lRok, lObdobie, 1)
            Dim lDatmDo As Date = New Date(CInt(IIf(lObdobie = 12, lRok + 1, lRok)),
                                           CInt(IIf(lObdobie = 12, 1, lObdobie + 1)),
                                           1)
            ' Keeps wage records that overlap the month: they start on or before the end bound and
            ' end on or after its first day, or are open-ended.
            Dim cCriteria As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))", lDatmDo, lDatmSod)
            Dim colMzdyPLatn = New XPCollectionSun(in_Uow, GetType(tPamMzdove), cCriteria)

            For Each oZaznam As tPamMzdyVypocet In lKoleciaPasky
                ' The same overlap test, narrowed to this employment. The collection is reused for
                ' every employee by replacing FilterCriteria.
                colMzdyPLatn.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))",
                                                               oZaznam.PracPomer.Oid, lDatmDo, lDatmSod)

                If colMzdyPLatn.Count > 0 Then
                    For Each oPamMzda As tPamMzdove In colMzdyPLatn
                        ' One gross-pay row per valid wage record, labelled with the translation
                        ' for the item code or, without one, the item's Slovak name.
                        ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.HrubaMzda, lPoradie, VratTextVCudzomJazyku(oPamMzda.MzdovaPolozka.Kod, oPamMzda.MzdovaPolozka.Nazov), String.Format("{0:############0.0000}", oPamMzda.Ciastka.ToString), "", "", "")
                    Next
                End If

                ' The account line appears only for a positive amount, and its label carries the
                ' hours in parentheses.
                If oZaznam.AktKontoPCCiastka > 0 Then
                    ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, String.Concat(VratTextVCudzomJazyku("KontoPC", "Konto PČ"), " (", String.Format("{0:############0.00}", oZaznam.AktKontoPCHodiny.ToString), " )"), oZaznam.AktKontoPCCiastka.ToString, "", "", "")
                End If

                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, VratTextVCudzomJazyku("M126", "Počet odpracovaných dní"), String.Format("{0:############0.00}", oZaznam.OdpracovaneDni.ToString), "", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, VratTextVCudzomJazyku("M127", "Počet odpracovaných hodín"), String.Format("{0:############0.00}", oZaznam.OdpracovaneHodiny.ToString), "", "", "")

                'Vyber Priplatkov
                oMzdovePolozky.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.SkupinaZobrazenia)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", oZaznam.PracPomer.Oid, 7, lObdobie, lRok)

                If oMzdovePolozky.Count > 0 Then
                    Dim oDefPolozka As tDefiniciaMzdovaPolozka
                    For Each oPriplatok As tPamMzdyVypocetPolozky In oMzdovePolozky
                        ' The definition is looked up by code to take its Nazov as the fallback
                        ' label.
                        oMzdovePolozkyDef.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", oPriplatok.MzdovaPolozka.Kod)
                        oDefPolozka = oMzdovePolozkyDef(0)
                        ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, VratTextVCudzomJazyku(oPriplatok.MzdovaPolozka.Kod, oDefPolozka.Nazov), String.Format("{0:############0.00}", oPriplatok.Ciastka), "", "", "")
                    Next
                End If

                ' A blank row used as a separator; it still consumes an order number.
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, String.Empty, String.Empty, String.Empty, "", "")

                'Vyber Zakladnych mezdovych poloziek
                oMzdovePolozky.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.SkupinaZobrazenia)}<? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", oZaznam.PracPomer.Oid, 2, lObdobie, lRok)

                If oMzdovePolozky.Count > 0 Then
                    Dim oDefPolozka As tDefiniciaMzdovaPolozka
                    For Each oVyplata As tPamMzdyVypocetPolozky In oMzdovePolozky
                        oMzdovePolozkyDef.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", oVyplata.MzdovaPolozka.Kod)
                        oDefPolozka = oMzdovePolozkyDef(0)
                        ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.OstatneUdaje, lPoradie, VratTextVCudzomJazyku(oVyplata.MzdovaPolozka.Kod, oDefPolozka.Nazov), String.Format("{0:############0.00}", oVyplata.Ciastka), oDefPolozka.ZnamienkoPaska, "", "")
                    Next
                End If

                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, VratTextVCudzomJazyku("HrubaMzda", "Hrubá mzda"), String.Format("{0:############0.00}", oZaznam.HrubaMzda), " ", "", "")

                ' Adds the levy and tax rows. This call overwrites oMzdovePolozky's filter, and
                ' the next employee's group-7 query sets its own filter again before reading.
                ZapisOdvodovDane(in_Uow, lPracPaska, oZaznam, lPoradie, oMzdovePolozky)

                ' Only positive per-employment deduction amounts are listed, one row each.
                If oZaznam.Zrazky.Count > 0 Then
                    For Each oZrazka As tPamZrazkyVypocet In oZaznam.Zrazky
                        If oZrazka.ZrazkaZaPracPomer > 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, VratTextVCudzomJazyku("Zrazky", "Zrážky zo mzdy"), String.Format("{0:############0.00}", oZrazka.ZrazkaZaPracPomer), "-", "", "")
                    Next
                End If

                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, VratTextVCudzomJazyku("OstatneZrazky", "Ostatné zrážky"), String.Format("{0:############0.00}", oZaznam.OstatneZrazky), "-", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, VratTextVCudzomJazyku("NaVyplatu", "Mzda na výplatu"), String.Format("{0:############0.00}", oZaznam.NaVyplatu), " ", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, VratTextVCudzomJazyku("NaUcet", "Mzda na účet"), String.Format("{0:############0.00}", oZaznam.NaUcet), " ", "", "")

                ' Footer line containing the processing year; it is not passed through
                ' translation.
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Zrazky, lPoradie, String.Format("   <<< (c) ObneDor {0} >>>", in_Uow.AplikaciaData.ROT.AppRok.Rok), String.Empty, String.Empty, "", "")
                ' Shows the global OdpocitatelneMinimum only when the employment has
                ' UplatnitNezdanitelneMinimum set; otherwise it shows 0.
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, VratTextVCudzomJazyku("NezdanitelneCasti", "Nezdaniteľné časti"), String.Format("{0:############0.00}", IIf(oZaznam.PracPomer.Parametre.UplatnitNezdanitelneMinimum = True, DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).NastaveniaPam.GlobalPam.OdpocitatelneMinimum, 0)), String.Empty, "", "")

                Dim oslovenieN As String = ""
                Dim CislaKodov As String = ""
                Dim UrlaubN As String = "0"
                Dim BezahltN As String = "0"
                Dim Betreuung14N As String = "0"

                ' The leave and average-earnings lines are built only for German or English; for
                ' any other value they print as empty or "0" rows. For DruhZamestnania "009", the
                ' paid-leave and escort lines stay "0".
                Select Case CType(BImageComboBoxEditCudziJazyk.EditValue, enumTlacCudziJazyk)
                    Case enumTlacCudziJazyk.Nemecky
                        oslovenieN = String.Format("Urlaub:Recht {0:###0.0} Pumpe {1:###0.0} Kürzung {2:###0.0} Bilanz {3:###0.0}", oZaznam.NarokDovCelkom, oZaznam.DovolenkaCerpanie, oZaznam.DovolenkaKratene, oZaznam.DovolenkaZostatok)
                        CislaKodov = String.Format("Durchschnitt:DVZ:{0:#####0.0000} PPU:{1:#####0.0000}", oZaznam.DennyVymeriavaciZaklad, oZaznam.PriemerNaNahradu)
                        If oZaznam.PracPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                            UrlaubN = String.Format("Bezahlt: Recht {0:0.0} Pumpe {1:0.00}", oZaznam.PrepRocMaxDniPlateneVolno, oZaznam.PracovneVolnoCerpanieDni)
                            BezahltN = String.Format("Begleit: Recht {0:0.0} Pumpe {1:0.00}", oZaznam.PrepRocMaxDniSCR, oZaznam.SprevadzanieClenaRodinyDni)
                            Betreuung14N = String.Format("Begleit: Recht {0:0.0} Pumpe {1:0.00}", oZaznam.PrepRocMaxDniSCR14dni, oZaznam.SprevadzanieCRDni14dni)
                        End If
                    Case enumTlacCudziJazyk.Anglicky
                        oslovenieN = String.Format("Holiday:Entitlement {0:###0.0} Pumping {1:###0.0} Shortening {2:###0.0} Balance {3:###0.0}", oZaznam.NarokDovCelkom, oZaznam.DovolenkaCerpanie, oZaznam.DovolenkaKratene, oZaznam.DovolenkaZostatok)
                        CislaKodov = String.Format("Average:DVZ:{0:#####0.0000} PPU:{1:#####0.0000}", oZaznam.DennyVymeriavaciZaklad, oZaznam.PriemerNaNahradu)
                        If oZaznam.PracPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                            UrlaubN = String.Format("Paid: Entitlement {0:0.0} Pumping {1:0.00}", oZaznam.PrepRocMaxDniPlateneVolno, oZaznam.PracovneVolnoCerpanieDni)
                            BezahltN = String.Format("Escorting: Entitlement {0:0.0} Pumping {1:0.00}", oZaznam.PrepRocMaxDniSCR, oZaznam.SprevadzanieClenaRodinyDni)
                            Betreuung14N = String.Format("Escorting: Entitlement {0:0.0} Pumping {1:0.00}", oZaznam.PrepRocMaxDniSCR14dni, oZaznam.SprevadzanieCRDni14dni)
                        End If
                End Select

                ' These rows are written unconditionally, so an unset line appears as blank or "0"
                ' rather than disappearing.
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, oslovenieN, "", "", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, CislaKodov, "", "", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, UrlaubN, "", "", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, BezahltN, "", "", "", "")
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.NezdanitelneCasti, lPoradie, String.Empty, String.Empty, String.Empty, "", "")

                ' Employer cost section: the total always prints, and each component prints only
                ' when it is non-zero.
                ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("CenaPrace", "Cena práce"), String.Format("{0:############0.00}", oZaznam.CenaPrace), String.Empty, "", "")
                If oZaznam.ZdravotnePoistenieZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("ZdravotnePoistenieZamestnavatel", "Zdravotné poistenie zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.ZdravotnePoistenieZamestnavatel), String.Empty, "", "")
                If oZaznam.SpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("SpOdvodZamestnavatel", "Starobné poistenie zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.SpOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.NpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("NpOdvodZamestnavatel", "Nemocenské poistenie zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.NpOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.IpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("IpOdvodZamestnavatel", "Invalidné poistenie zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.IpOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.PvnOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("PvnOdvodZamestnavatel", "Poistenie v nezamestnanosti zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.PvnOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.PfpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("PfpOdvodZamestnavatel", "Poistenie na finančnú podporu"), String.Format("{0:############0.00}", oZaznam.PfpOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.GpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("GpOdvodZamestnavatel", "Garančný fond zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.GpOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.RfsOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("RfsOdvodZamestnavatel", "Rezervný fond zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.RfsOdvodZamestnavatel), String.Empty, "", "")
                If oZaznam.UpOdvodZamestnavatel <> 0 Then ZapisRiadokDoPasky(in_Uow, lPracPaska, oZaznam, enumSkupinaPaska.Cena_prace, lPoradie, VratTextVCudzomJazyku("UpOdvodZamestnavatel", "Úrazové poistenie zamestnávateľ"), String.Format("{0:############0.00}", oZaznam.UpOdvodZamestnavatel), String.Empty, "", "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends the employee's levy and tax lines in a fixed order of 24 slots. Each slot picks a
    ''' translation key (a tPamMzdyVypocet property name or a wage-item code), a Slovak fallback
    ''' label, an amount and a sign, and only non-zero amounts produce a row. in_Poradie is ByRef,
    ''' so the caller's running order continues from here.
    ''' </summary>
    Private Sub ZapisOdvodovDane(ByRef in_Uow As UnitOfWorkEcoSun, ByRef in_PracPaska As tPamPracPasky, ByRef in_Zaznam As tPamMzdyVypocet, ByRef in_Poradie As Integer, ByRef in_colMzdovePolozky As XPCollectionSun)
        Dim lModifikatorPrijmuZec As String = String.Empty
        Dim lModifikatorPrijmuZam As String = String.Empty
        Dim lVyplata As Decimal = 0
        Dim lModifikator As String = String.Empty

        For i = 0 To 23
            Select Case i
                Case 0
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanec)
                    lModifikatorPrijmuZam = "Zdravotné poistenie"
                    lVyplata = in_Zaznam.ZdravotnePoistenieZamestnanec
                    lModifikator = "-"

                Case 1
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.ZdravotnePoistenieBPDZamestnanec)
                    lModifikatorPrijmuZam = "Zdravotné poistenie BPD"
                    lVyplata = in_Zaznam.ZdravotnePoistenieBPDZamestnanec
                    lModifikator = "+"

                Case 2
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.NpOdvodZamestnanec)
                    lModifikatorPrijmuZam = "Nemocenské poistenie"
                    lVyplata = in_Zaznam.NpOdvodZamestnanec
                    lModifikator = "-"

                Case 3
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.NpOdvodBPDZamestnanec)
                    lModifikatorPrijmuZam = "Nemocenské poistenie BPD"
                    lVyplata = in_Zaznam.NpOdvodBPDZamestnanec
                    lModifikator = "+"

                Case 4
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.SpOdvodZamestnanec)
                    lModifikatorPrijmuZam = "Starobné poistenie"
                    lVyplata = in_Zaznam.SpOdvodZamestnanec
                    lModifikator = "-"

                Case 5
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.SpOdvodBPDZamestnanec)
                    lModifikatorPrijmuZam = "Starobné poistenie BPD"
                    lVyplata = in_Zaznam.SpOdvodBPDZamestnanec
                    lModifikator = "+"

                Case 6
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.IpOdvodZamestnanec)
                    lModifikatorPrijmuZam = "Invalidné poistenie"
                    lVyplata = in_Zaznam.IpOdvodZamestnanec
                    lModifikator = "-"

                Case 7
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.IpOdvodBPDZamestnanec)
                    lModifikatorPrijmuZam = "Invalidné poistenie BPD"
                    lVyplata = in_Zaznam.IpOdvodBPDZamestnanec
                    lModifikator = "+"

                Case 8
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.PvnOdvodZamestnanec)
                    lModifikatorPrijmuZam = "Poistenie v nezamestnanosti"
                    lVyplata = in_Zaznam.PvnOdvodZamestnanec
                    lModifikator = "-"

                Case 9
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.PvnOdvodBPDZamestnanec)
                    lModifikatorPrijmuZam = "Poist. v nezamestnanosti BPD"
                    lVyplata = in_Zaznam.PvnOdvodBPDZamestnanec
                    lModifikator = "+"

                Case 10
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.PrispevokSOLLATRA)
                    lModifikatorPrijmuZam = "Príspevok do SOLLATRA"
                    lVyplata = in_Zaznam.PrispevokSOLLATRA
                    lModifikator = "-"

                ' Looks up one wage item by code for this employment in the collection passed in,
                ' which was created with the period's month and year criteria. With no match the
                ' slot is skipped through Continue For, so no row is written for it.
                Case 11
                    in_colMzdovePolozky.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?",
                                                          in_Zaznam.PracPomer.Oid, "M2_903")
                    lVyplata = 0
                    If in_colMzdovePolozky.Count > 0 Then
                        lModifikatorPrijmuZec = "M2_903"
                        lModifikatorPrijmuZam = DirectCast(in_colMzdovePolozky(0), tPamMzdyVypocetPolozky).MzdovaPolozka.Nazov
                        lVyplata = DirectCast(in_colMzdovePolozky(0), tPamMzdyVypocetPolozky).Ciastka
                        lModifikator = "-"
                    Else
                        Continue For
                    End If

                Case 12
                    in_colMzdovePolozky.FilterCriteria = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?",
                                                          in_Zaznam.PracPomer.Oid, "M2_909")
                    lVyplata = 0
                    If in_colMzdovePolozky.Count > 0 Then
                        lModifikatorPrijmuZec = "M2_909"
                        lModifikatorPrijmuZam = DirectCast(in_colMzdovePolozky(0), tPamMzdyVypocetPolozky).MzdovaPolozka.Nazov
                        lVyplata = DirectCast(in_colMzdovePolozky(0), tPamMzdyVypocetPolozky).Ciastka
                        lModifikator = "-"
                    Else
                        Continue For
                    End If

                Case 13
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.DDSZamestnanec)
                    lModifikatorPrijmuZam = "Príspevok do DDS"
                    lVyplata = in_Zaznam.DDSZamestnanec
                    lModifikator = "-"

                Case 14
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.Dan)
                    lModifikatorPrijmuZam = "Preddavky na daň"
                    lVyplata = in_Zaznam.Dan
                    lModifikator = "-"

                Case 15
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.DanovyBonus)
                    lModifikatorPrijmuZam = "Daňový bonus"
                    lVyplata = in_Zaznam.DanovyBonus
                    lModifikator = "+"

                Case 16
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.DanOdvod)
                    lModifikatorPrijmuZam = "Odvod dane z príjmu"
                    lVyplata = in_Zaznam.DDSZamestnanec
                    lModifikator = "-"

                Case 17
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.DanInyStat)
                    lModifikatorPrijmuZam = "Odvod dane inom štáte EU"
                    lVyplata = in_Zaznam.DanInyStat
                    lModifikator = "-"
                Case 18
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.RocneZuctovanieDane)
                    lModifikatorPrijmuZam = "Ročné zúčtovanie dane"
                    lVyplata = in_Zaznam.RocneZuctovanieDane
                    lModifikator = "-"
                Case 19
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.DanovyBonusRZD)
                    lModifikatorPrijmuZam = "Daňový bonus z RZD"
                    lVyplata = in_Zaznam.DanovyBonusRZD
                    lModifikator = "-"

                Case 20
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.ZamestnaneckaPremia)
                    lModifikatorPrijmuZam = "Zamestnanecká prémia"
                    lVyplata = in_Zaznam.ZamestnaneckaPremia
                    lModifikator = "+"

                Case 21
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.Zaloha)
                    lModifikatorPrijmuZam = "Záloha"
                    lVyplata = in_Zaznam.Zaloha
                    lModifikator = "-"

                Case 22
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.CistyPrijem)
                    lModifikatorPrijmuZam = "Čistý príjem"
                    lVyplata = in_Zaznam.CistyPrijem
                    ' Net income carries a blank sign column.
                    lModifikator = " "

                Case 23
                    lModifikatorPrijmuZec = NameOf(tPamMzdyVypocet.Odbory)
                    lModifikatorPrijmuZam = "Príspevky odbory"
                    lVyplata = in_Zaznam.Odbory
                    lModifikator = "-"

            End Select

            ' The key is the property name or item code; without a dictionary entry the Slovak
            ' fallback label is printed.
            If lVyplata <> 0 Then ZapisRiadokDoPasky(in_Uow, in_PracPaska, in_Zaznam, enumSkupinaPaska.Zrazky, in_Poradie, VratTextVCudzomJazyku(lModifikatorPrijmuZec, lModifikatorPrijmuZam), String.Format("{0:############0.00}", lVyplata), lModifikator, "", "")
        Next
    End Sub

    ''' <summary>
    ''' Creates one slip row in in_Uow linked to the employment and calculation, appends it to
    ''' MainCollection, and advances the order counter, so MainCollection must already be the
    ''' tPamPracPasky display collection. The new row is passed back through the ByRef lPracPaska,
    ''' so the caller's variable refers to the last row written. The rows are not committed here.
    ''' </summary>
    Private Sub ZapisRiadokDoPasky(ByRef in_Uow As UnitOfWorkEcoSun,
                                   ByRef lPracPaska As tPamPracPasky,
                                   ByRef lMzdyVypocet As tPamMzdyVypocet,
                                   ByVal in_Skupina As enumSkupinaPaska,
                                   ByRef in_Poradie As Integer,
                                   Optional ByVal in_Text1 As String = "",
                                   Optional ByVal in_Hodnota1 As String = "",
                                   Optional ByVal in_Znamienko As String = "",
                                   Optional ByVal in_Text2 As String = "",
                                   Optional ByVal in_Hodnota2 As String = "")
        lPracPaska = New tPamPracPasky(in_Uow) With {
                        .PracPomer = lMzdyVypocet.PracPomer,
                        .VypocetMzdy = lMzdyVypocet,
                        .SkupinaZobrazenia = in_Skupina,
                        .Poradie = in_Poradie,
                        .TextNaPaske = in_Text1,
                        .HodnotaNaPaske = in_Hodnota1,
                        .ZnamienkoNaPaske = in_Znamienko,
                        .TextNaPaske2 = in_Text2,
                        .HodnotaNaPaske2 = in_Hodnota2
        }
        MainCollection.Add(lPracPaska)
        in_Poradie += 1
    End Sub

    Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If oTlacakParametreEcoSun.Panel Is Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' Cash-document mode refuses designer and export. It creates documents only after the base
    ''' print check succeeded, so a print cancelled at that point generates nothing. Other nodes
    ''' choose a report by ParentIndex, each first preparing MainCollection. That branch returns
    ''' True whatever the preparation result, leaving failures to the warnings shown by
    ''' PripravMainKolekciuPodlaTypu.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If oTlacakTree.ParentIndex = IndexPokladnicneDokladyVyplat Then
            If cotlacim = eTypTlace.Designer OrElse cotlacim = eTypTlace.ExportTo Then
                Vystraha("Designer nie je pre voľbu, ktorá vytvára pokladničné doklady, dostupný.")
                Return False
            ElseIf MyBase.Tlac(odkial, cotlacim) AndAlso PripravPokladnicneDokladyVyplat() Then
                PripravReport("RPT_PU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Return True
            End If

            Return False
        End If

        ' Global non-taxable minimum. It goes to Parameter1 only when positive.
        Dim lodpocitatelneMinimum As Decimal = DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).NastaveniaPam.GlobalPam.OdpocitatelneMinimum

        ' The dictionary is loaded before the collection is prepared, because NaplnPamPracPasky
        ' translates labels while it writes the rows.
        If BCheckEditInyJazyk.Checked = True Then
            Select Case CType(BImageComboBoxEditCudziJazyk.EditValue, enumTlacCudziJazyk)
                Case enumTlacCudziJazyk.Nemecky
                    NaplnPrekladDictionary(enumTlacCudziJazyk.Nemecky)
                Case enumTlacCudziJazyk.Anglicky
                    NaplnPrekladDictionary(enumTlacCudziJazyk.Anglicky)
            End Select
        End If

        Select Case oTlacakTree.ParentIndex
            Case 111
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    PripravReport("RPT_SkratenaVyplatnaListina", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case 113
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    ' Parameters 1, 2 and 4 are filled the same way for every slip node; only the
                    ' report chosen afterwards differs.
                    If lodpocitatelneMinimum > 0 Then
                        parentTlacakParam.objtParametreReport.Parameter1 = lodpocitatelneMinimum.ToString
                    End If

                    If CBool(BCheckEditNezobrazovatRC.EditValue) Then
                        parentTlacakParam.objtParametreReport.Parameter2 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter2 = "+"
                    End If

                    If BCheckEditRozpisDane.Checked Then
                        parentTlacakParam.objtParametreReport.Parameter4 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter4 = "0"
                    End If

                    If BCheckEditInyJazyk.Checked Then
                        Select Case CType(BImageComboBoxEditCudziJazyk.EditValue, enumTlacCudziJazyk)
                            Case enumTlacCudziJazyk.Nemecky
                                ' Parameter3 carries "period / year", for example "3 / " followed
                                ' by the year for period 3. TypCollection is switched to match the
                                ' slip rows placed in MainCollection.
                                parentTlacakParam.objtParametreReport.Parameter3 = String.Format("{0} / {1}", uow.AplikaciaData.ROT.Obdobie.ToString, uow.AplikaciaData.ROT.AppRok.Rok.ToString)
                                TypCollection = GetType(tPamPracPasky)
                                PripravReport("RPT_VyplatnaPaska_DE", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                            Case enumTlacCudziJazyk.Anglicky
                                parentTlacakParam.objtParametreReport.Parameter3 = String.Format("{0} / {1}", uow.AplikaciaData.ROT.Obdobie.ToString, uow.AplikaciaData.ROT.AppRok.Rok.ToString)
                                TypCollection = GetType(tPamPracPasky)
                                PripravReport("RPT_VyplatnaPaska_EN", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End Select
                    Else
                        PripravReport("RPT_VyplatnaPaska_VedlaSeba_Vzor1", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                End If
            ' Same parameter set as node 113, with a different side-by-side layout.
            Case 114
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    If lodpocitatelneMinimum > 0 Then
                        parentTlacakParam.objtParametreReport.Parameter1 = lodpocitatelneMinimum.ToString
                    End If

                    If CBool(BCheckEditNezobrazovatRC.EditValue) Then
                        parentTlacakParam.objtParametreReport.Parameter2 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter2 = "+"
                    End If

                    If BCheckEditRozpisDane.Checked Then
                        parentTlacakParam.objtParametreReport.Parameter4 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter4 = "0"
                    End If

                    PripravReport("RPT_VyplatnaPaska_VedlaSeba_Vzor2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
            ' Same parameter set again, for a third layout.
            Case 115
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    If lodpocitatelneMinimum > 0 Then
                        parentTlacakParam.objtParametreReport.Parameter1 = lodpocitatelneMinimum.ToString
                    End If

                    If CBool(BCheckEditNezobrazovatRC.EditValue) Then
                        parentTlacakParam.objtParametreReport.Parameter2 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter2 = "+"
                    End If

                    If BCheckEditRozpisDane.Checked Then
                        parentTlacakParam.objtParametreReport.Parameter4 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter4 = "0"
                    End If

                    PripravReport("RPT_VyplatnaPaska_VedlaSeba_Vzor3", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Besides the shared parameters, this node sets a main heading and a description, and
            ' the checkbox picks between two A4 layouts.
            Case 116
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    If lodpocitatelneMinimum > 0 Then
                        parentTlacakParam.objtParametreReport.Parameter1 = lodpocitatelneMinimum.ToString
                    End If

                    If CBool(BCheckEditNezobrazovatRC.EditValue) Then
                        parentTlacakParam.objtParametreReport.Parameter2 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter2 = "+"
                    End If

                    If BCheckEditRozpisDane.Checked Then
                        parentTlacakParam.objtParametreReport.Parameter4 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter4 = "0"
                    End If
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Výplatný lístok"
                    parentTlacakParam.objtParametreReport.Popis = "zamestnanca"

                    If BCheckEditPaskaCB.Checked Then
                        PripravReport("RPT_VyplatnaPaska_A4CB", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        PripravReport("RPT_VyplatnaPaska_A4farebne", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If
                End If

            ' Same headings as node 116, but the choice is among A5 layouts.
            Case 1116
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    If lodpocitatelneMinimum > 0 Then
                        parentTlacakParam.objtParametreReport.Parameter1 = lodpocitatelneMinimum.ToString
                    End If

                    If CBool(BCheckEditNezobrazovatRC.EditValue) Then
                        parentTlacakParam.objtParametreReport.Parameter2 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter2 = "+"
                    End If

                    If BCheckEditRozpisDane.Checked Then
                        parentTlacakParam.objtParametreReport.Parameter4 = "-"
                    Else
                        parentTlacakParam.objtParametreReport.Parameter4 = "0"
                    End If
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Výplatný lístok"
                    parentTlacakParam.objtParametreReport.Popis = "zamestnanca"

                    ' With Tortatix, its own A5 layout is used and the black-and-white choice does
                    ' not apply.
                    If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tortatix = True Then
                        PripravReport("RPT_VyplatnaPaska_A5Tortatix", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        If BCheckEditPaskaCB.Checked Then
                            PripravReport("RPT_VyplatnaPaska_A5SkupinyCB", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_VyplatnaPaska_A5Skupiny", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    End If
                End If

            ' The deduction nodes prepare a tPamZrazky collection with the same period and filter
            ' logic.
            Case 151
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamZrazky)) Then
                    PripravReport("RPT_ZrazkyPodlaVeritela", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case 152
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamZrazky)) Then
                    PripravReport("RPT_ZrazkyPodlaDruhu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' The recap sets a main heading and a second heading containing the period and year.
            Case 160
                If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet)) Then
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Rekapitulácia miezd"
                    parentTlacakParam.objtParametreReport.Nadpis1 = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, AplikaciaData.ROT.AppRok.Rok)
                    PripravReport("RPT_RekapitulaciaMiezd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the employee list when mail slips are toggled. Checked includes everyone with a
    ''' calculation this period; unchecked includes only those with an empty HesloElektronicky,
    ''' matching the criterion in PripravMainKolekciuPodlaTypu. Clearing the items drops earlier
    ''' checks, including a preselection from the grid.
    ''' </summary>
    Private Sub BCheckEditPaskyMail_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPaskyMail.CheckedChanged
        Dim lDotazPM = New XPQuery(Of tPamMzdyVypocet)(uow)
        Dim lDotazPP As List(Of ZozZamestnancov)

        If BCheckEditPaskyMail.Checked Then
            lDotazPP = lDotazPM.OrderBy(Function(a) a.PracPomer.Zamestnanec.Priezvisko).
                                 ThenBy(Function(a) a.PracPomer.Zamestnanec.Meno).
                                 ThenBy(Function(a) a.PracPomer.Cislo).
                                 Where(Function(a) a.Mesiac = uow.AplikaciaData.ROT.Obdobie And
                                           a.Rok = CInt(uow.AplikaciaData.ROT.AppRok.Rok)).
                                 Select(Function(a) New ZozZamestnancov With {.Cislo = a.PracPomer.Cislo, .PriezviskoMenoTitul = a.PracPomer.Zamestnanec.PriezviskoMenoTitul}).ToList
        Else
            lDotazPP = lDotazPM.OrderBy(Function(a) a.PracPomer.Zamestnanec.Priezvisko).
                                 ThenBy(Function(a) a.PracPomer.Zamestnanec.Meno).
                                 ThenBy(Function(a) a.PracPomer.Cislo).
                                 Where(Function(a) String.IsNullOrEmpty(a.PracPomer.Zamestnanec.HesloElektronicky) And
                                           a.Mesiac = uow.AplikaciaData.ROT.Obdobie And
                                           a.Rok = CInt(uow.AplikaciaData.ROT.AppRok.Rok)).
                                 Select(Function(a) New ZozZamestnancov With {.Cislo = a.PracPomer.Cislo, .PriezviskoMenoTitul = a.PracPomer.Zamestnanec.PriezviskoMenoTitul}).ToList

        End If

        Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Clear()

        For Each rp As ZozZamestnancov In lDotazPP
            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(rp.PriezviskoMenoTitul & " " & rp.Cislo, CheckState.Unchecked, True)
        Next

        ' With fewer than 10 entries the drop-down height becomes twice the count, so 4 employees
        ' give 8 rows. Larger lists keep their current setting.
        If lDotazPP IsNot Nothing AndAlso lDotazPP.Count > 0 Then
            If lDotazPP IsNot Nothing AndAlso lDotazPP.Count < 10 Then
                Me.BCheckedComboBoxEditPracovnyPomer.Properties.DropDownRows = lDotazPP.Count * 2
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads the translation file once. Because it returns as soon as the dictionary has entries,
    ''' switching language relies on the combo handler replacing the dictionary. A missing file only
    ''' produces a warning, leaving the dictionary empty, so labels fall back to Slovak.
    ''' </summary>
    Private Sub NaplnPrekladDictionary(ByVal lCudziJazyk As EcoSun.Data.enumTlacCudziJazyk)
        If Me.PreklaDictionary.Count > 0 Then Return
        Dim lPouzitFile As String = String.Empty

        Select Case lCudziJazyk
            Case EcoSun.Data.enumTlacCudziJazyk.Nemecky
                lPouzitFile = AplikaciaData.DajDefDataXml("PrekladDE", ObneDor.Fw.Base.EnumDefDir.CommonData, "xml")
            Case EcoSun.Data.enumTlacCudziJazyk.Anglicky
                lPouzitFile = AplikaciaData.DajDefDataXml("PrekladEN", ObneDor.Fw.Base.EnumDefDir.CommonData, "xml")
        End Select

        If String.IsNullOrEmpty(lPouzitFile) Then Return

        If Not System.IO.File.Exists(lPouzitFile) Then
            Vystraha("Chýba súbor prekladu!")
        Else
            Dim lDoc = New Xml.XmlDocument
            lDoc.Load(lPouzitFile)
            ' Each child element must contain kod, nazov, poradie and preklad children. Entries
            ' are keyed by kod, so a duplicate kod makes Dictionary.Add throw.
            Dim lZoznam(lDoc.DocumentElement.ChildNodes.Count)() As String

            For i As Int32 = 0 To lDoc.DocumentElement.ChildNodes.Count
                ReDim lZoznam(i)(3)
            Next

            Dim iPocitadlo As Int32 = 0

            For Each lNode As Xml.XmlNode In lDoc.DocumentElement.ChildNodes
                lZoznam(iPocitadlo)(0) = lNode("kod").InnerXml.Trim
                lZoznam(iPocitadlo)(1) = lNode("nazov").InnerXml.Trim
                lZoznam(iPocitadlo)(2) = lNode("poradie").InnerXml.Trim
                lZoznam(iPocitadlo)(3) = lNode("preklad").InnerXml.Trim
                Me.PreklaDictionary.Add(lZoznam(iPocitadlo)(0), lZoznam(iPocitadlo))
                iPocitadlo += 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' The language combo is visible only while the foreign-language box is checked.
    ''' </summary>
    Private Sub BCheckEditInyJazyk_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditInyJazyk.CheckedChanged
        If BCheckEditInyJazyk.Checked Then
            LCCudziJazyk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LCCudziJazyk.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Translates only when the foreign-language box is checked and the code is in the dictionary.
    ''' For example, key "HrubaMzda" without an entry keeps "Hrubá mzda".
    ''' </summary>
    Private Function VratTextVCudzomJazyku(ByVal lPolozka As String, ByVal ltext As String) As String
        Dim pLtext As String = ltext

        If BCheckEditInyJazyk.Checked Then
            If PreklaDictionary.ContainsKey(lPolozka) Then pLtext = PreklaDictionary.Item(lPolozka)(3)
        End If

        Return pLtext
    End Function

    ''' <summary>
    ''' Discards the loaded translations, so the next Tlac loads the file for the newly chosen
    ''' language.
    ''' </summary>
    Private Sub BImageComboBoxEditCudziJazyk_SelectedValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditCudziJazyk.SelectedValueChanged
        PreklaDictionary = Nothing
        PreklaDictionary = New Dictionary(Of String, String())
    End Sub

    ''' <summary>
    ''' The only place that sets lPuPokladna, which Validator and the document preparation read.
    ''' </summary>
    Private Sub BLookUpEditPokladna_Validated(sender As Object, e As EventArgs) Handles BLookUpEditPokladna.Validated
        lPuPokladna = Me.BLookUpEditPokladna.EditValue
    End Sub
End Class
End Namespace
