' Form that lets the user check LED and LCD devices in two checked list boxes and pick a date
' range, then builds one tVytazenieObrazovky row per checked device and per day, with reserved,
' ordered and free time, their percentages of 360 and a daily revenue sum, and shows those rows in
' a report. The constructor that takes the calling panel stores it, and InitProperties takes the
' unit of work from it and fills both list boxes through NaplnListBox. Every later query and save
' runs in that same unit of work. The button handler first deletes all stored rows of this type,
' then checks the input, recomputes the rows, commits and hands EditCollection to the report.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class EditVytazenostObrazoviek
    Inherits bXtraForm

    Private MozemCommit As Boolean
    ''' <summary>
    ''' Calling panel; its Uow becomes EditUnitOfWork, so it must be set before InitProperties runs.
    ''' </summary>
    Private VolanyPanel As uPanelGridMedialneVysielanie
    ''' <summary>
    ''' Rows passed to the report; the button handler replaces it and refills it with one row per
    ''' device and day.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor
    Private ParentObject As tPripad
    ''' <summary>
    ''' Shared unit of work for every lookup, delete, create and commit in this form; it is assigned
    ''' only in InitProperties.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkSelneRix

    ''' <summary>
    ''' Grid-form constructor; it does not call InitProperties, so the list boxes stay empty and
    ''' EditUnitOfWork stays Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Constructor used from the panel: it stores the arguments, creates EditCollection in the
    ''' panel's unit of work and then fills the list boxes.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentObject As XPObjectObneDor,
                                                        ByVal lMozemCommit As Boolean,
                                                        ByVal lVolanyPanel As uPanelGridMedialneVysielanie)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ParentObject = lParentObject
        MozemCommit = lMozemCommit

        ' Must come before InitProperties, which reads VolanyPanel.Uow.
        VolanyPanel = lVolanyPanel
        EditCollection = New XPCollectionSun(VolanyPanel.Uow, GetType(tVytazenieObrazovky), False)

        InitProperties()

    End Sub

    ''' <summary>
    ''' Takes the unit of work from the panel, gets or creates a tVytazenieObrazovky, and fills the
    ''' LED and LCD list boxes with the devices of each category.
    ''' </summary>
    Private Sub InitProperties()
        Dim xpObj As tVytazenieObrazovky
        Dim XpObjekt As Object
        Dim lFilter As CriteriaOperator = Nothing
        Dim lKategoriaZariadenia As Object


        ' The panel's Uow must be a UnitOfWorkSelneRix, or the DirectCast throws.
        EditUnitOfWork = DirectCast(VolanyPanel.Uow, UnitOfWorkSelneRix)

        ' Nothing criteria matches any stored row, so the first one found is taken; a new one is
        ' created only when none exists.
        XpObjekt = EditUnitOfWork.FindObject(Of tVytazenieObrazovky)(Nothing)
        xpObj = DirectCast(XpObjekt, tVytazenieObrazovky)

        If xpObj Is Nothing Then xpObj = New tVytazenieObrazovky(EditUnitOfWork)

        If xpObj IsNot Nothing Then

            ' Looks up the device category named "LED" and filters tZariadenie by it, so
            ' BListBoxLED lists only LED devices; the LCD block below does the same with "LCD".
            lKategoriaZariadenia = EditUnitOfWork.FindObject(GetType(tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LED"))
            lFilter = CriteriaOperator.Parse("Kategoria = ?", DirectCast(lKategoriaZariadenia, tKategoriaZariadenia))
            NaplnListBox(xpObj, GetType(tZariadenie), "Nazov", "Umiestnenie", "LED", lFilter, BListBoxLED)

            lKategoriaZariadenia = EditUnitOfWork.FindObject(GetType(tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LCD"))
            lFilter = CriteriaOperator.Parse("Kategoria = ?", DirectCast(lKategoriaZariadenia, tKategoriaZariadenia))
            NaplnListBox(xpObj, GetType(tZariadenie), "Nazov", "Umiestnenie", "LCD", lFilter, BListBoxLCD)

        End If

    End Sub

    ''' <summary>
    ''' Builds a DataTable of id, name and selected text for objects of Typclasu matching the
    ''' criteria, sorted by the first display member, binds it to the list box and sets each item's
    ''' check state from the selected column.
    ''' </summary>
    Private Sub NaplnListBox(ByVal XpObj As tVytazenieObrazovky,
                             ByVal Typclasu As Type,
                             ByVal zobrazovaciStlpec1 As String,
                             ByVal zobrazovaciStlpec2 As String,
                             ByVal typ As String,
                             ByVal lCriteriaOperatorParse As CriteriaOperator,
                             ByVal lBASPxListBox1 As DevExpress.XtraEditors.CheckedListBoxControl)

        Dim lDataTable As New DataTable()
        Dim lGroupSortCollection As SortingCollection
        Dim FoundObjekt As Object
        Dim ZobrazovaciStlpecValue As Object

        Dim lmenoStlpec1 As String = String.Empty
        Dim lmenoStlpec2 As String = String.Empty

        ' Column order matters: the handler reads column 0 as the device Oid, and the check loop
        ' below reads column 2 as the selected marker.
        lDataTable.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        lDataTable.Columns.Add(New DataColumn("name", Type.GetType("System.String")))
        lDataTable.Columns.Add(New DataColumn("selected", Type.GetType("System.String")))

        ' An empty sort array is passed here and sorting is added just below, ascending by the
        ' first display member.
        Dim lXpCollectionSun As New XPCollectionSun(EditUnitOfWork, Typclasu, lCriteriaOperatorParse, New SortProperty() {})
        lGroupSortCollection = New SortingCollection()
        lGroupSortCollection.Add(New SortProperty(zobrazovaciStlpec1, DevExpress.Xpo.DB.SortingDirection.Ascending))

        lXpCollectionSun.Sorting.Add(lGroupSortCollection)

        Dim lVybrate As Boolean = False

        For Each xpObjekt As XPObjectObneDor In lXpCollectionSun

            ' ToString is called directly, so each listed object needs a non-null value in the
            ' first display member.
            lmenoStlpec1 = DirectCast(xpObjekt, DevExpress.Xpo.XPBaseObject).GetMemberValue(zobrazovaciStlpec1).ToString()

            ' The second display member is read as an Oid of a tUmiestnenie; when it resolves, its
            ' Popis is appended, e.g. "Panel A" and Popis "Centrum" give "Panel A Centrum". When
            ' it does not resolve, the name stays the first member alone.
            If DirectCast(xpObjekt, DevExpress.Xpo.XPBaseObject).GetMemberValue(zobrazovaciStlpec2) IsNot Nothing Then
                ZobrazovaciStlpecValue = DirectCast(xpObjekt, DevExpress.Xpo.XPBaseObject).GetMemberValue(zobrazovaciStlpec2)
                FoundObjekt = EditUnitOfWork.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Oid = ?", ZobrazovaciStlpecValue))

                If FoundObjekt IsNot Nothing Then
                    lmenoStlpec2 = DirectCast(FoundObjekt, tUmiestnenie).Popis
                    lmenoStlpec1 = String.Format("{0} {1}", lmenoStlpec1, lmenoStlpec2)
                End If
            End If

            ' Stores the Oid as the id; lVybrate is never set to True here, so every row gets an
            ' empty marker and each item starts unchecked.
            lDataTable.Rows.Add(xpObjekt.Oid, lmenoStlpec1, IIf(lVybrate, "X", String.Empty).ToString())
        Next

        lBASPxListBox1.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lBASPxListBox1.MultiColumn = True
        lBASPxListBox1.SelectionMode = SelectionMode.MultiExtended
        lBASPxListBox1.DisplayMember = "name"
        lBASPxListBox1.ValueMember = "id"

        ' Display and value members are set before binding, so items show the name column and
        ' carry the id column.
        lBASPxListBox1.DataSource = lDataTable

        ' Walks items by index and relies on GetItem returning Nothing past the last item to end
        ' the loop; items whose third column is "X" are checked, the rest unchecked.
        If lBASPxListBox1.DataSource IsNot Nothing Then
            Dim index As Integer = 0
            Do While lBASPxListBox1.GetItem(index) IsNot Nothing
                Dim row As DataRowView = DirectCast(lBASPxListBox1.GetItem(index), DataRowView)
                If Not row.Row.ItemArray(2).ToString().Equals("X") Then
                    lBASPxListBox1.SetItemCheckState(index, CheckState.Unchecked)
                Else
                    lBASPxListBox1.SetItemCheckState(index, CheckState.Checked)
                End If

                index += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Deletes the old rows, validates the dates and checked devices, and for each checked LED and
    ''' then LCD device builds one row per day with time and revenue totals. It then commits and
    ''' opens the report with a title and the device names as parameters.
    ''' </summary>
    Private Sub BSimpleButtonZobrazitVytazenost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitVytazenost.Click
        Dim xpObj As tVytazenieObrazovky = Nothing
        Dim lDatumOd As Date
        Dim lDatumDo As Date
        Dim pocetDni As Long
        Dim i As Long
        Dim aktDatum As Date
        Dim rezervovanyCas As Decimal = 0
        Dim objednanyCas As Decimal = 0
        Dim volnyCas As Decimal = 0
        Dim rezervovanyCasPercento As Decimal = 0
        Dim objednanyCasPercento As Decimal = 0
        Dim sumaBezDPH As Decimal
        Dim dlzkaSpotuPV As Decimal
        Dim iciKODsadzba As Decimal
        Dim XpObjekt As Object
        Dim sid As Object
        Dim zariadenie As tZariadenie
        Dim suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)()
        Dim pocetCheckedItemsLED As Integer
        Dim pocetCheckedItemsLCD As Integer
        Dim lText As String
        Dim lZoznamNazvovZariadeni = New List(Of String)

        ' zmaze vsetko
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tVytazenieObrazovky))
        ' Runs before the validation checks, so the deletion is already queued in the unit of work
        ' when a check exits early.
        EditUnitOfWork.Delete(EditCollection)

        ' An empty date editor gives the default Date through CDate, which the two checks below
        ' treat as missing.
        lDatumOd = CDate(BDateEditDatumOd.EditValue)
        lDatumDo = CDate(BDateEditDatumDo.EditValue)

        If lDatumOd = Nothing Then
            Info.Vystraha(Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumOd)
            Exit Sub
        End If

        If lDatumDo = Nothing Then
            Info.Vystraha(Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumDo)
            Exit Sub
        End If

        If lDatumOd > lDatumDo Then
            Info.Vystraha(Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo)
            Exit Sub
        End If

        ' zisti pocet dni medzi datumami
        pocetDni = DateDiff(DateInterval.Day, lDatumOd, lDatumDo)

        pocetCheckedItemsLED = BListBoxLED.CheckedItems.Count
        pocetCheckedItemsLCD = BListBoxLCD.CheckedItems.Count

        ' At least one device across both boxes must be checked; a start date after the end date
        ' is rejected above.
        If pocetCheckedItemsLED = 0 And pocetCheckedItemsLCD = 0 Then
            Info.Vystraha(Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditVypocetSpotov_VyberteAsponJedenPanel)
            Exit Sub
        End If

        ' Picks the plural report title when two or more devices are checked in total and the
        ' singular one for exactly one.
        If (pocetCheckedItemsLED + pocetCheckedItemsLCD) > 1 Then
            lText = Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditVytazenostObrazoviek_VyuzitieObrazoviek
        Else
            lText = Global.ObneDor.EcoSun.Win.My.Resources.Pro_EditVytazenostObrazoviek_VyuzitieObrazovky
        End If

        ' Checked items are DataRowView rows of the bound table; column 0 holds the Oid as a
        ' string, used to reload the device. An Oid that no longer resolves is skipped without a
        ' row.
        For Each rv As DataRowView In BListBoxLED.CheckedItems
            sid = rv(0)

            XpObjekt = EditUnitOfWork.FindObject(GetType(tZariadenie), CriteriaOperator.Parse("Oid = ?", sid.ToString()))

            If XpObjekt IsNot Nothing Then
                zariadenie = CType(XpObjekt, tZariadenie)
                ' Each resolved device adds its name once, in LED-then-LCD order, for the report's
                ' second parameter.
                lZoznamNazvovZariadeni.Add(zariadenie.Nazov)
                dlzkaSpotuPV = 0

                ' ide po dnoch
                For i = 0 To pocetDni

                    ' podla aktualneho datumu
                    aktDatum = lDatumOd.AddDays(i)

                    ' vytvori novy objekt
                    xpObj = New tVytazenieObrazovky(EditUnitOfWork)
                    ' Every row carries the whole range and its own day, so the report can group
                    ' or label by both.
                    xpObj.DatumOd = lDatumOd
                    xpObj.DatumDo = lDatumDo
                    xpObj.Datum = aktDatum

                    ' urobi prirad zariadenie do objektu
                    xpObj.Zariadenie = zariadenie

                    ' zisti rezervovane casy
                    rezervovanyCas = 0
                    objednanyCas = 0
                    sumaBezDPH = 0

                    ' dame dohromady vsetky spoty, ktore sa budu vysielat v danom dni a na danom panely, ktore pride do rezervacie
                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '0 Rezervované' OR Pripad.Stav.Stav = '1 Nové')", zariadenie, aktDatum, aktDatum))

                    ' Sums spot length times a multiplier over cases in state 0 or 1 whose open
                    ' and close dates include this day. A non-numeric or missing DlzkaSpotu counts
                    ' as 0; the category name is the multiplier when numeric, else 1. Example:
                    ' length 15 with category "2" adds 30.
                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.GetMemberValue("DlzkaSpotu")) Then
                            dlzkaSpotuPV = CDec(sevariz.Pripad.GetMemberValue("DlzkaSpotu"))
                        Else
                            dlzkaSpotuPV = 0
                        End If

                        If sevariz.Pripad.Kategoria IsNot Nothing AndAlso sevariz.Pripad.Kategoria.Nazov IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.Kategoria.Nazov) Then
                            iciKODsadzba = CDec(sevariz.Pripad.Kategoria.Nazov)
                        Else
                            iciKODsadzba = 1
                        End If

                        rezervovanyCas += (dlzkaSpotuPV * iciKODsadzba)

                    Next

                    ' Share of 360 in percent, e.g. 90 reserved gives 25; totals above 360 give
                    ' more than 100.
                    rezervovanyCasPercento = (rezervovanyCas / 360) * 100

                    xpObj.RezervovanyCas = Math.Round(rezervovanyCas, 2)
                    xpObj.RezervovanyCasPercento = Math.Round(rezervovanyCasPercento, 2)

                    ' Same day and device rules, but for states 2 to 5; these totals become the
                    ' ordered time.
                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '2 Vyrobené' OR Pripad.Stav.Stav = '3 Pripr. na vysielanie' OR Pripad.Stav.Stav = '4 Vysiela sa' OR Pripad.Stav.Stav = '5 Odvysielané')", zariadenie, aktDatum, aktDatum))

                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.GetMemberValue("DlzkaSpotu")) Then
                            dlzkaSpotuPV = CDec(sevariz.Pripad.GetMemberValue("DlzkaSpotu"))
                        Else
                            dlzkaSpotuPV = 0
                        End If

                        If sevariz.Pripad.Kategoria IsNot Nothing AndAlso sevariz.Pripad.Kategoria.Nazov IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.Kategoria.Nazov) Then
                            iciKODsadzba = CDec(sevariz.Pripad.Kategoria.Nazov)
                        Else
                            iciKODsadzba = 1
                        End If

                        objednanyCas += (dlzkaSpotuPV * iciKODsadzba)

                    Next

                    objednanyCasPercento = (objednanyCas / 360) * 100

                    xpObj.ObjednanyCas = Math.Round(objednanyCas, 2)
                    xpObj.ObjednanyCasPercento = Math.Round(objednanyCasPercento, 2)

                    ' Left unrounded and not clamped, so it turns negative when ordered and
                    ' reserved together pass 360, e.g. 200 + 190 gives -30.
                    volnyCas = 360 - objednanyCas - rezervovanyCas

                    xpObj.VolnyCas = volnyCas

                    ' spocita objednane + vyrobene. vypocitat pocet reklamnych spotov, ktore budu odvyslene za sutaz rezervovane aj vyrobene
                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '2 Vyrobené' OR Pripad.Stav.Stav = '3 Pripr. na vysielanie' OR Pripad.Stav.Stav = '4 Vysiela sa' OR Pripad.Stav.Stav = '5 Odvysielané')", zariadenie, aktDatum, aktDatum))

                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.PriemernyVynosDen > 0 Then
                            sumaBezDPH += sevariz.Pripad.PriemernyVynosDen
                        End If

                    Next

                    ' When no case adds a positive value, SumaBezDPH is left unassigned on the
                    ' row.
                    If sumaBezDPH > 0 Then
                        xpObj.SumaBezDPH = Math.Round(sumaBezDPH, 2)
                    End If

                    ' The LED loop sets only this field; the LCD loop sets VyuzitieVsetkychLCD
                    ' instead.
                    xpObj.VyuzitieVsetkychLED = 54

                    ' Each row is saved and committed as it is built, and also added to
                    ' EditCollection so the report sees it.
                    xpObj.SaveAndCommit()

                    EditCollection.Add(xpObj)

                Next

            End If
        Next

        ' Same per-day calculation as the LED loop, for the devices checked in BListBoxLCD.
        For Each rv As DataRowView In BListBoxLCD.CheckedItems
            sid = rv(0)

            XpObjekt = EditUnitOfWork.FindObject(GetType(tZariadenie), CriteriaOperator.Parse("Oid = ?", sid.ToString()))

            If XpObjekt IsNot Nothing Then
                zariadenie = CType(XpObjekt, tZariadenie)
                lZoznamNazvovZariadeni.Add(zariadenie.Nazov)
                dlzkaSpotuPV = 0

                ' ide po dnoch
                For i = 0 To pocetDni

                    ' podla aktualneho datumu
                    aktDatum = lDatumOd.AddDays(i)

                    ' vytvori novy objekt
                    xpObj = New tVytazenieObrazovky(EditUnitOfWork)
                    xpObj.DatumOd = lDatumOd
                    xpObj.DatumDo = lDatumDo
                    xpObj.Datum = aktDatum

                    ' urobi prirad zariadenie do objektu
                    xpObj.Zariadenie = zariadenie

                    ' zisti rezervovane casy
                    rezervovanyCas = 0
                    objednanyCas = 0
                    sumaBezDPH = 0

                    ' dame dohromady vsetky spoty, ktore sa budu vysielat v danom dni a na danom panely, ktore pride do rezervacie
                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '0 Rezervované' OR Pripad.Stav.Stav = '1 Nové')", zariadenie, aktDatum, aktDatum))

                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.GetMemberValue("DlzkaSpotu")) Then
                            dlzkaSpotuPV = CDec(sevariz.Pripad.GetMemberValue("DlzkaSpotu"))
                        Else
                            dlzkaSpotuPV = 0
                        End If

                        If sevariz.Pripad.Kategoria IsNot Nothing AndAlso sevariz.Pripad.Kategoria.Nazov IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.Kategoria.Nazov) Then
                            iciKODsadzba = CDec(sevariz.Pripad.Kategoria.Nazov)
                        Else
                            iciKODsadzba = 1
                        End If

                        rezervovanyCas += (dlzkaSpotuPV * iciKODsadzba)

                    Next

                    rezervovanyCasPercento = (rezervovanyCas / 360) * 100

                    xpObj.RezervovanyCas = Math.Round(rezervovanyCas, 2)
                    xpObj.RezervovanyCasPercento = Math.Round(rezervovanyCasPercento, 2)

                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '2 Vyrobené' OR Pripad.Stav.Stav = '3 Pripr. na vysielanie' OR Pripad.Stav.Stav = '4 Vysiela sa' OR Pripad.Stav.Stav = '5 Odvysielané')", zariadenie, aktDatum, aktDatum))

                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.GetMemberValue("DlzkaSpotu")) Then
                            dlzkaSpotuPV = CDec(sevariz.Pripad.GetMemberValue("DlzkaSpotu"))
                        Else
                            dlzkaSpotuPV = 0
                        End If

                        If sevariz.Pripad.Kategoria IsNot Nothing AndAlso sevariz.Pripad.Kategoria.Nazov IsNot Nothing AndAlso IsNumeric(sevariz.Pripad.Kategoria.Nazov) Then
                            iciKODsadzba = CDec(sevariz.Pripad.Kategoria.Nazov)
                        Else
                            iciKODsadzba = 1
                        End If

                        objednanyCas += (dlzkaSpotuPV * iciKODsadzba)

                    Next

                    objednanyCasPercento = (objednanyCas / 360) * 100

                    xpObj.ObjednanyCas = Math.Round(objednanyCas, 2)
                    xpObj.ObjednanyCasPercento = Math.Round(objednanyCasPercento, 2)

                    volnyCas = 360 - objednanyCas - rezervovanyCas

                    xpObj.VolnyCas = volnyCas

                    ' spocita objednane + vyrobene. vypocitat pocet reklamnych spotov, ktore budu odvyslene za sutaz rezervovane aj vyrobene
                    suvzariadenia = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Zariadenie.Oid = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ? AND (Pripad.Stav.Stav = '2 Vyrobené' OR Pripad.Stav.Stav = '3 Pripr. na vysielanie' OR Pripad.Stav.Stav = '4 Vysiela sa' OR Pripad.Stav.Stav = '5 Odvysielané')", zariadenie, aktDatum, aktDatum))

                    For Each sevariz As tSuvisiaceZariadenie In suvzariadenia

                        If sevariz.Pripad.PriemernyVynosDen > 0 Then
                            sumaBezDPH += sevariz.Pripad.PriemernyVynosDen
                        End If

                    Next

                    If sumaBezDPH > 0 Then
                        xpObj.SumaBezDPH = Math.Round(sumaBezDPH, 2)
                    End If

                    ' Mirrors the LED loop, which sets VyuzitieVsetkychLED instead of this field.
                    xpObj.VyuzitieVsetkychLCD = 54

                    xpObj.SaveAndCommit()

                    EditCollection.Add(xpObj)

                Next


            End If
        Next

        ' Commits everything left pending in the unit of work, including the deletion queued at
        ' the start.
        EditUnitOfWork.CommitChanges()

        Dim menoReportu = "rpt_VyuzitieObrazoviek"
        ' Creates the report type configured for the application through reflection, passing the
        ' main form, the row type, EditCollection as data and the report name. The argument order
        ' must match that type's constructor, or creation fails at run time.
        Dim rpLong As ReportPrehladBase = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, New Object() {AplikaciaWin.MainForm, Nothing, GetType(tVytazenieObrazovky), EditCollection, menoReportu, Me.Name.ToString(), String.Empty, Nothing, False})

        rpLong.rpt.SetReportParameter(lText, "Param1")
        ' Device names joined with commas, e.g. "A,B"; a device checked in both boxes appears
        ' twice.
        rpLong.rpt.SetReportParameter(Join(lZoznamNazvovZariadeni.ToArray(), ","), "Param2")

        rpLong.ShowPreviewReport(Nothing, Nothing, False)

        menoReportu = Nothing
    End Sub
End Class
End Namespace
