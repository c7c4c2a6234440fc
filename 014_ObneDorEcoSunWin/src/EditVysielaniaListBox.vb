' Lets the user tick which "LED" and "LCD" devices are linked to a tPripad case, using one checked
' list box per category. The constructors store the case and the calling panel, then
' InitProperties takes the case's own Session as the unit of work and fills both lists. Rows start
' checked when the case's SuvisiaceZariadenia already point at that device. Save walks both lists:
' it deletes links whose devices were unchecked and adds links for newly checked devices, after a
' daily-limit check with a Yes/No prompt. It then commits, and FormClosing reloads the calling
' panel's case and refreshes its list views.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditVysielaniaListBox

#Region "atributy"

    Private MozemCommit As Boolean
    ''' <summary>
    ''' Only one of VolanyPanel and VolanyPanelMV is set, depending on which constructor ran;
    ''' FormClosing refreshes whichever one is not Nothing.
    ''' </summary>
    Private VolanyPanel As uPanelListViewVysielania
    Private VolanyPanelMV As uPanelListViewMiestoVysielania
    ''' <summary>
    ''' The constructors receive an XPObjectObneDor and assign it here, so the argument must
    ''' actually be a tPripad.
    ''' </summary>
    Private ParentObject As tPripad
    ''' <summary>
    ''' Taken from ParentObject.Session, so lookups, new links, deletions and the final commit all
    ''' happen in the case's own session.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
#End Region

#Region "constructor destructor"

    ''' <summary>
    ''' This overload leaves ParentObject and the unit of work unset and does not fill either list.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lParentObject As Fw.Data.XPObjectObneDor, ByVal lMozemCommit As Boolean, ByVal lVolanyPanel As uPanelListViewVysielania)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel

        ' Must follow the ParentObject assignment, because InitProperties reads
        ' ParentObject.Session.
        InitProperties()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lParentObject As Fw.Data.XPObjectObneDor, ByVal lMozemCommit As Boolean, ByVal lVolanyPanel As uPanelListViewMiestoVysielania)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanelMV = lVolanyPanel

        InitProperties()
    End Sub


    ''' <summary>
    ''' Resolves the category records named "LED" and "LCD" and fills each list only with devices
    ''' whose Kategoria is that record.
    ''' </summary>
    Private Sub InitProperties()
        EditUnitOfWork = ParentObject.Session

        Dim XpObj As tPripad
        XpObj = ParentObject
        Dim kategoriaZ As Object
        Dim lCriteriaOperatorParse As CriteriaOperator = Nothing
        If XpObj IsNot Nothing Then
            kategoriaZ = EditUnitOfWork.FindObject(GetType(tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LED"))
            lCriteriaOperatorParse = CriteriaOperator.Parse("Kategoria = ?", CType(kategoriaZ, tKategoriaZariadenia))
            NaplnListBox(XpObj, GetType(tZariadenie), "Nazov", "Umiestnenie", "LED", lCriteriaOperatorParse, BListBoxLED)

            kategoriaZ = EditUnitOfWork.FindObject(GetType(tKategoriaZariadenia), CriteriaOperator.Parse("Nazov = ?", "LCD"))
            lCriteriaOperatorParse = CriteriaOperator.Parse("Kategoria = ?", CType(kategoriaZ, tKategoriaZariadenia))
            NaplnListBox(XpObj, GetType(tZariadenie), "Nazov", "Umiestnenie", "LCD", lCriteriaOperatorParse, BListBoxLCD)
        End If

    End Sub

    ''' <summary>
    ''' Builds a three-column string table (id, name, selected), binds it to the list, then copies
    ''' the "selected" flag into each item's check state.
    ''' </summary>
    Private Sub NaplnListBox(ByVal XpObj As tPripad, ByVal Typclasu As System.Type, ByVal zobrazovaciStlpec1 As String, ByVal zobrazovaciStlpec2 As String, ByVal typ As String, ByVal lCriteriaOperatorParse As DevExpress.Data.Filtering.CriteriaOperator, ByVal lBASPxListBox1 As DevExpress.XtraEditors.CheckedListBoxControl)
        '' pridanie stlpcou do tabulky
        Dim dataTable As New DataTable
        Dim zariadeniePopisObj, popisId As Object
        Dim popisString As String = String.Empty
        Dim zariadeniePopisStr As String = String.Empty

        dataTable.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        dataTable.Columns.Add(New DataColumn("name", Type.GetType("System.String")))
        dataTable.Columns.Add(New DataColumn("selected", Type.GetType("System.String")))


        Dim XpColl As New XPCollectionSun(EditUnitOfWork, Typclasu, lCriteriaOperatorParse)
        Dim sorts As New SortingCollection
        sorts.Add(New SortProperty(zobrazovaciStlpec1, DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Items appear sorted ascending by the first display column.
        XpColl.Sorting.Add(sorts)

        Dim ifin As Boolean = True
        For Each xcoll As XPObjectObneDor In XpColl
            ' Reset for each device; it becomes True if any existing link of the case refers to
            ' this device. The inner loop does not stop at the first match.
            ifin = False
            For Each suviaca As tSuvisiaceZariadenie In XpObj.SuvisiaceZariadenia
                ' Oids are GUIDs (Save parses them with Guid.Parse), so containment between two
                ' equal-length GUID strings amounts to equality.
                If xcoll.Oid.ToString.Contains(suviaca.GetMemberValue("Zariadenie").Oid.ToString) Then
                    ifin = True
                End If
            Next
            ' The label starts with the first display column. If the second column holds a
            ' location key, that tUmiestnenie's Popis is appended after a space, e.g. "A1" and
            ' "Lobby" give "A1 Lobby".
            popisString = xcoll.GetMemberValue(zobrazovaciStlpec1).ToString
            If xcoll.GetMemberValue(zobrazovaciStlpec2) IsNot Nothing Then
                popisId = xcoll.GetMemberValue(zobrazovaciStlpec2)
                zariadeniePopisObj = EditUnitOfWork.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Oid = ?", popisId))
                If zariadeniePopisObj IsNot Nothing Then
                    zariadeniePopisStr = CType(zariadeniePopisObj, tUmiestnenie).Popis
                    popisString = String.Format("{0} {1}", popisString, zariadeniePopisStr)
                End If
            End If

            ' The Oid is stored as text in the "id" column, which later becomes the item value
            ' that Save reads.
            dataTable.Rows.Add(xcoll.Oid, popisString, IIf(ifin, "X", String.Empty).ToString())
        Next

        lBASPxListBox1.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lBASPxListBox1.MultiColumn = True
        lBASPxListBox1.SelectionMode = SelectionMode.MultiExtended
        lBASPxListBox1.DisplayMember = "name"
        ' With ValueMember set to "id", GetItemValue returns the device Oid string that Save
        ' parses back into a key.
        lBASPxListBox1.ValueMember = "id"
        lBASPxListBox1.DataSource = dataTable


        If lBASPxListBox1.DataSource IsNot Nothing Then
            Dim item As DataRowView
            Dim index As Integer = 0
            ' Items are walked by index until GetItem returns Nothing. Check states are not bound
            ' to the table, so each one is set explicitly from the "X" marker.
            While lBASPxListBox1.GetItem(index) IsNot Nothing
                item = CType(lBASPxListBox1.GetItem(index), DataRowView)

                If Not item.Row.ItemArray(2).ToString.Equals("X") Then
                    lBASPxListBox1.SetItemCheckState(index, CheckState.Unchecked)
                Else
                    lBASPxListBox1.SetItemCheckState(index, CheckState.Checked)
                End If
                index += 1
            End While
        End If

    End Sub

#End Region

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after Save (which calls Close), after the Close button, and whenever the window is
    ''' closed.
    ''' </summary>
    Private Sub EditUcastniciZoznam_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        '' reload starej klasy a nasledne osvezenie updatnutej
        If VolanyPanel IsNot Nothing Then

            ' The panel's case is reloaded in every case. Its list view is refilled only when that
            ' panel shows the same case edited here.
            VolanyPanel.ParentObject.Reload()
            If VolanyPanel.ParentObject.Equals(Me.ParentObject) Then
                Me.VolanyPanel.ListViewSun.FillListItemFromColletion()
            End If
        End If

        If VolanyPanelMV IsNot Nothing Then

            VolanyPanelMV.ParentObject.Reload()
            '' iba ak je updatovany konkretný objekt
            If VolanyPanelMV.ParentObject.Equals(Me.ParentObject) Then
                ' The location panel has separate LED and LCD list views, so both are refilled.
                Me.VolanyPanelMV.BListViewLED.FillListItemFromColletion()
                Me.VolanyPanelMV.BListViewLCD.FillListItemFromColletion()
            End If

        End If

    End Sub

    Private Sub EditUcastniciZoznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            If Not MozemCommit Then

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as any day from DatumOtvorenia to DatumUzavretia exceeds
    ''' LimitSpotovDen. If the limit is 0 or less, or the date range is reversed, it returns False.
    ''' </summary>
    Private Function KontrolaPrekroceniaLimituSpotov() As Boolean
        Dim suviaceZareadeniaColl As New XPCollectionSun(Of tSuvisiaceZariadenie)
        Dim dan As DateTime
        Dim rozdel As Integer
        Dim poctVysielani As Decimal
        Dim poctVysielaniSum As Integer
        Dim limitskontrola As Boolean = False

        ' Counts whole days between the dates; the loop runs from 0 through rozdel, so both end
        ' days are included.
        rozdel = DateDiff(DateInterval.Day, ParentObject.DatumOtvorenia, ParentObject.DatumUzavretia)

        If ParentObject.GetMemberValue("LimitSpotovDen") > 0 Then
            ''cyklus ide od 0 pre vsetky dni kampane
            For i = 0 To rozdel Step 1

                If ParentObject.Kategoria IsNot Nothing Then
                    ' Each day starts from the case's own category name read as a number, times
                    ' 160, or from 0 when the case has no category.
                    poctVysielaniSum = CInt(ParentObject.Kategoria.Nazov) * 160
                Else
                    poctVysielaniSum = 0
                End If

                dan = ParentObject.DatumOtvorenia.AddDays(i)
                ' The filter ties every link to this same case and to days inside its own open
                ' period.
                suviaceZareadeniaColl = New XPCollectionSun(Of tSuvisiaceZariadenie)(EditUnitOfWork, CriteriaOperator.Parse("Pripad = ? AND Pripad.DatumOtvorenia <= ? AND Pripad.DatumUzavretia >= ?", ParentObject, dan, dan))

                For Each f As tSuvisiaceZariadenie In suviaceZareadeniaColl
                    If f.Pripad.Kategoria IsNot Nothing AndAlso f.Pripad.Kategoria.Nazov IsNot Nothing AndAlso IsNumeric(f.Pripad.Kategoria.Nazov) Then
                        ' Each matching link adds 160 times its case's numeric category name, or
                        ' 160 when the name is missing or not numeric. Example: category "2", two
                        ' links and a limit of 800 give 320 + 320 + 320 = 960, which exceeds 800,
                        ' so the result is True.
                        poctVysielani = CDec(f.Pripad.Kategoria.Nazov)
                    Else
                        poctVysielani = 1
                    End If
                    poctVysielaniSum += CInt(poctVysielani) * 160
                Next

                If poctVysielaniSum > ParentObject.GetMemberValue("LimitSpotovDen") Then
                    Return True
                End If

            Next
        End If
        Return limitskontrola
    End Function


    ''' <summary>
    ''' Handles the LED list and then the LCD list with the same logic, and commits once at the end.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        ''tkategoriazariadenia
        Dim tmpZariadenie As String = String.Empty
        Dim limitskontrola As Boolean = False
        Dim pocet As Integer = 0
        Dim todo As Boolean = True

        While BListBoxLED.GetItem(pocet) IsNot Nothing
            tmpZariadenie = BListBoxLED.GetItemValue(pocet).ToString

            Dim foundList As Boolean = True
            foundList = False
            ' Looks for an existing link to this device. If the device is now unchecked, that link
            ' is deleted, and only the first match is handled.
            For Each z As tSuvisiaceZariadenie In DirectCast(ParentObject, tPripad).SuvisiaceZariadenia

                If z.GetMemberValue("Zariadenie") IsNot Nothing Then
                    If tmpZariadenie.ToString.Contains(z.GetMemberValue("Zariadenie").Oid.ToString) Then
                        foundList = True

                        If BListBoxLED.GetItemChecked(pocet) = False Then
                            z.Delete()
                        End If

                        Exit For
                    End If
                End If

            Next

            ' A new link is needed only when the device is checked and no link exists yet.
            If BListBoxLED.GetItemChecked(pocet) = True AndAlso foundList = False Then

                limitskontrola = KontrolaPrekroceniaLimituSpotov()

                If limitskontrola = True Then
                    If MsgBox(My.Resources.Pro_EditVysielaniaListBox_BolPrekrocenyMaximalnyPocetSpotovZaJedenDenChcetePokracovat, MsgBoxStyle.YesNo, My.Resources.Pro_EditVysielaniaListBox_KontolaPoctuSpotov) = MsgBoxResult.Yes Then
                        todo = True
                    Else
                        ' Declining leaves the dialog open without committing, but deletions and
                        ' additions already made in this pass stay pending in the unit of work.
                        Exit Sub
                    End If
                End If
                If todo = True Then
                    Dim pripad = New tSuvisiaceZariadenie(EditUnitOfWork)
                    ' The item value must be a GUID string, or Guid.Parse throws.
                    pripad.Zariadenie = CType(EditUnitOfWork.GetObjectByKey(GetType(tZariadenie), Guid.Parse(tmpZariadenie)), tZariadenie)
                    ' Adding the new object to the case's collection is what ties it to this case.
                    DirectCast(ParentObject, tPripad).SuvisiaceZariadenia.Add(pripad)

                End If

            End If
            pocet = pocet + 1
        End While

        ' The index restarts at 0 so the LCD list is walked from its first item.
        pocet = 0
        While BListBoxLCD.GetItem(pocet) IsNot Nothing
            tmpZariadenie = BListBoxLCD.GetItemValue(pocet).ToString

            Dim foundList As Boolean = True
            foundList = False
            For Each z As tSuvisiaceZariadenie In DirectCast(ParentObject, tPripad).SuvisiaceZariadenia

                If z.GetMemberValue("Zariadenie") IsNot Nothing Then
                    If tmpZariadenie.ToString.Contains(z.GetMemberValue("Zariadenie").Oid.ToString) Then
                        foundList = True
                        If BListBoxLCD.GetItemChecked(pocet) = False Then
                            z.Delete()
                        End If
                        Exit For
                    End If
                End If

            Next

            If BListBoxLCD.GetItemChecked(pocet) = True AndAlso foundList = False Then

                limitskontrola = KontrolaPrekroceniaLimituSpotov()

                If limitskontrola = True Then
                    If MsgBox(My.Resources.Pro_EditVysielaniaListBox_BolPrekrocenyMaximalnyPocetSpotovZaJedenDenChcetePokracovat, MsgBoxStyle.YesNo, My.Resources.Pro_EditVysielaniaListBox_KontolaPoctuSpotov) = MsgBoxResult.Yes Then
                        todo = True
                    Else
                        Exit Sub
                    End If
                End If

                If todo = True Then
                    Dim pripad = New tSuvisiaceZariadenie(EditUnitOfWork)
                    pripad.Zariadenie = CType(EditUnitOfWork.GetObjectByKey(GetType(tZariadenie), Guid.Parse(tmpZariadenie)), tZariadenie)
                    DirectCast(ParentObject, tPripad).SuvisiaceZariadenia.Add(pripad)
                End If

            End If
            pocet = pocet + 1
        End While
        ' Commits deletions and new links from both lists together. Close then raises FormClosing,
        ' which refreshes the caller.
        EditUnitOfWork.CommitChanges()
        Me.Close()
    End Sub


End Class
