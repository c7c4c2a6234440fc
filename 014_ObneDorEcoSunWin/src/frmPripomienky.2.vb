' Shows a window of reminder tasks (tUloha) that match a criteria, lets the user postpone the
' selected ones or stop reminding them, and opens a task for editing on double-click. Load builds
' one unit of work and one collection, binds the grid, fills the postpone combo and pins the
' window on top. Activation unpins it. ZmenOkno runs after every load, reload and selection change
' to refresh the title counts and the button state. The first close attempt is handed to
' Pripomienky.ZatvorInstanciuOkno instead of closing directly.
Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Base

Public Class frmPripomienky
    ''' <summary>
    ''' Only the z-order is changed here, because every call passes SWP_NOSIZE Or SWP_NOMOVE, which
    ''' makes the zero position and size arguments ignored.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowPos", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetWindowPos(ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Boolean
    End Function
    ' Pomocné konštanty pre setwindowpos
    Private Shared ReadOnly HWND_TOPMOST As New IntPtr(-1)
    Private Shared ReadOnly HWND_NOTOPMOST As New IntPtr(-2)
    ''' <summary>
    ''' Combined with Or these give &amp;H3, which keeps the window's current size and position.
    ''' </summary>
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOMOVE As Integer = &H2
    ' Funkcie
    Public Sub MakeTopMost()
        ' Called at the end of Load so that a newly shown reminder window appears above other
        ' applications.
        SetWindowPos(Me.Handle, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOMOVE)
    End Sub
    Public Sub MakeNormal()
        ' Called on every activation, so the topmost pin from Load lasts only until the user first
        ' activates the window.
        SetWindowPos(Me.Handle, HWND_NOTOPMOST, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOMOVE)
    End Sub
    ''' <summary>
    ''' Holds the time of the last refresh; ZmenOkno, Load and InitPripomienky set it to Now.
    ''' </summary>
    Private AktualizacnyCAs As DateTime
    ''' <summary>
    ''' Pairs a combo text with a postpone length in minutes; the text is the only key used to look
    ''' the pair up again.
    ''' </summary>
    Private Structure struOdlozitO
        Dim Text As String
        Dim Minuty As Integer
    End Structure
    ''' <summary>
    ''' Builds a new 16-entry list on every access, ordered from 1 minute to 20160 minutes (14 days
    ''' × 1440). The order fixes the combo indexes, and the texts must stay distinct for
    ''' VratOdlozitO to find the right entry.
    ''' </summary>
    Private ReadOnly Property OdlozitOZoznam As List(Of struOdlozitO)
        Get
            Dim zoznam As New List(Of struOdlozitO)
            ' One variable can be reused for every entry because the structure is a value type, so
            ' each Add stores its own copy.
            Dim Polozka As New struOdlozitO
            Polozka.Text = My.Resources.Pro_frmPripomienky_1Minuta
            Polozka.Minuty = 1
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2170, "5 minút")
            Polozka.Minuty = 5
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2171, "10 minút")
            Polozka.Minuty = 10
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2172, "15 minút")
            Polozka.Minuty = 15
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2173, "30 minút")
            Polozka.Minuty = 30
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2174, "1 hodina")
            Polozka.Minuty = 60
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2175, "2 hodiny")
            Polozka.Minuty = 120
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2176, "4 hodiny")
            Polozka.Minuty = 240
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2177, "8 hodiny")
            Polozka.Minuty = 480
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2178, "0,5 dňa")
            Polozka.Minuty = 720
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2179, "1 deň")
            Polozka.Minuty = 1440
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2180, "2 dni")
            Polozka.Minuty = 2880
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2182, "3 dni")
            Polozka.Minuty = 4320
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2183, "4 dni")
            Polozka.Minuty = 5760
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2184, "1 týždeň")
            Polozka.Minuty = 10080
            zoznam.Add(Polozka)
            Polozka.Text = MLString.ml_string(2181, "2 týždne")
            Polozka.Minuty = 20160
            zoznam.Add(Polozka)
            Return zoznam
        End Get
    End Property
    ''' <summary>
    ''' {0} receives the collection count and {1} the number of selected grid rows, filled in by
    ''' ZmenOkno.
    ''' </summary>
    Private TextOkna As String = MLString.ml_string(2, "Moje pripomienky (počet: {0}, označených: {1})")

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The task filter, set by the second constructor or by InitPripomienky; Load uses it to build
    ''' the collection, so it must be set before the form loads.
    ''' </summary>
    Dim criteriaAllPripomienky As DevExpress.Data.Filtering.CriteriaOperator

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal criteriaPrip As DevExpress.Data.Filtering.CriteriaOperator)

        MyBase.New(lAplikaciaWin)

        criteriaAllPripomienky = criteriaPrip
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Does a linear search that keeps the last match, with equality following Option Compare Text,
    ''' so case is ignored. If no text matches, the default structure comes back with Minuty 0.
    ''' </summary>
    Private Function VratOdlozitO(ByVal Text As String) As struOdlozitO
        Dim OdlozitoStruct As New struOdlozitO
        For Each odlozitoItem As struOdlozitO In OdlozitOZoznam
            If odlozitoItem.Text = Text Then
                OdlozitoStruct = odlozitoItem
            End If
        Next
        Return OdlozitoStruct
    End Function
    ''' <summary>
    ''' Adds items in list order and must run only once, since a second call would append
    ''' duplicates. Index 1 preselects the second entry, 5 minutes.
    ''' </summary>
    Private Sub NaplnCombo()
        For Each odlozito As struOdlozitO In OdlozitOZoznam
            Me.comOdlozit.Properties.Items.Add(odlozito.Text)
        Next
        Me.comOdlozit.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Example: with 7 tasks and 2 rows selected, the title reads "(počet: 7, označených: 2)" and
    ''' both action buttons are enabled. With no rows selected, both buttons are disabled.
    ''' </summary>
    Private Sub ZmenOkno()
        Dim PocetVybrany As Integer = Me.GridViewPripomienky.GetSelectedRows.Length
        Me.Text = String.Format(Me.TextOkna, Me.xpcPripomienky.Count, PocetVybrany)
        Me.cmdOdlozit.Enabled = PocetVybrany > 0
        Me.cmdUzNepripominat.Enabled = PocetVybrany > 0
        Me.AktualizacnyCAs = Now
    End Sub

    Private Sub frmPripomienky_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        PrepniAplikaciu(Me.Text)

        Me.MakeNormal()
    End Sub
    Dim Uow As UnitOfWorkEcoSun
    Dim xpcPripomienky As XPCollectionSun(Of tUloha)
    Private Sub frmPripomienky_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    Private zatvarmUz As Boolean = False
    ''' <summary>
    ''' The first close is cancelled and the flag is set; any later close with the flag set goes
    ''' through unhindered.
    ''' </summary>
    Private Sub frmPripomienky_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not zatvarmUz Then
            zatvarmUz = True
            e.Cancel = True
            Pripomienky.ZatvorInstanciuOkno()
        End If
    End Sub
    Private Sub frmPripomienky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim SortingCollection1 As New DevExpress.Xpo.SortingCollection

        Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Uses the criteria held at load time. The sorting by Termin is added only when the
        ' collection has at least one task.
        xpcPripomienky = New XPCollectionSun(Of tUloha)(Uow, Me.criteriaAllPripomienky)
        If xpcPripomienky IsNot Nothing AndAlso xpcPripomienky.Count > 0 Then
            SortingCollection1.Add(New DevExpress.Xpo.SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
            xpcPripomienky.Sorting = SortingCollection1
        End If

        ' Marks every task present at load time. NastavFarbicke draws rows whose MamNacitane is
        ' not True in blue.
        For Each tUloha1 In xpcPripomienky

            tUloha1.MamNacitane = True

        Next


        Me.GridControlPripomienky.DataSource = xpcPripomienky
        ZmenOkno()
        NaplnCombo()
        Me.MakeTopMost()
        NastavFarbicke()
        Me.AktualizacnyCAs = Now

        ' The timer starts only after the collection, grid and combo are ready.
        Me.BTimer1.Enabled = True
        Me.LayoutControlItemUzNepripominat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub
    Private Sub NastavFarbicke()

        Dim FormatPlne As New bStyleFormatConditionStatic
        FormatPlne.Appearance.Options.HighPriority = True


        ' The condition is applied to the whole row, and HighPriority lets its blue fore color
        ' override other row appearance.
        FormatPlne.Column = GridViewPripomienky.Columns("MamNacitane")
        FormatPlne.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        FormatPlne.Value1 = True
        FormatPlne.Appearance.ForeColor = Color.MediumBlue
        FormatPlne.Appearance.Options.UseForeColor = True

        FormatPlne.ApplyToRow = True
        Me.GridViewPripomienky.FormatConditions.Add(FormatPlne)

    End Sub
    Public Sub InitPripomienky(ByVal criteriaPrip As DevExpress.Data.Filtering.CriteriaOperator)
        criteriaAllPripomienky = criteriaPrip
        ' DataSource is typed Object, so Reload is resolved late at run time against the bound
        ' collection. Load must have run first, or DataSource is still Nothing.
        Me.GridControlPripomienky.DataSource.Reload()
        Me.AktualizacnyCAs = Now
        ZmenOkno()
    End Sub

    Private Sub GridViewPripomienky_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewPripomienky.FocusedRowChanged
        ' GetRow returns Nothing for handles that are not data rows, such as when no row is
        ' focused, so the labels are left unchanged in that case.
        Dim urow As tUloha = GridViewPripomienky.GetRow(e.FocusedRowHandle)
        If urow Is Nothing Then
            Exit Sub
        End If

        Me.lblZadanie.Text = MLString.ml_string(2185, "Zadanie: ") + urow.Zadanie
        Me.lblTermin.Text = MLString.ml_string(2186, "Termín splnenia: ") + urow.Termin.ToString
    End Sub

    Private Sub GridViewPripomienky_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewPripomienky.SelectionChanged
        ZmenOkno()
    End Sub

    Private Sub cmdOdlozit_Click(sender As Object, e As EventArgs) Handles cmdOdlozit.Click
        Dim uloha As tUloha
        ' Example: with "1 hodina" chosen at 10:00, each selected task gets PripomienkaTermin
        ' 11:00. Now and the lookup are evaluated again for every row, and each task is committed
        ' on its own.
        For i As Integer = 0 To GridViewPripomienky.GetSelectedRows.Length - 1
            uloha = GridViewPripomienky.GetRow(GridViewPripomienky.GetSelectedRows(i))
            uloha.PripomienkaTermin = (Now.AddMinutes(VratOdlozitO(comOdlozit.Text).Minuty))
            uloha.SaveAndCommit()
        Next
        ' After reloading from the database, the window closes when no tasks remain in the
        ' collection.
        xpcPripomienky.Reload()
        ZmenOkno()
        If xpcPripomienky.Count = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub cmdUzNepripominat_Click(sender As Object, e As EventArgs) Handles cmdUzNepripominat.Click
        Dim uloha As tUloha
        For i As Integer = 0 To GridViewPripomienky.GetSelectedRows.Length - 1
            uloha = GridViewPripomienky.GetRow(GridViewPripomienky.GetSelectedRows(i))
            ' Each selected task is committed separately. The window closes if the reload leaves
            ' the collection empty.
            uloha.JePripomienka = False
            uloha.SaveAndCommit()
        Next
        xpcPripomienky.Reload()
        ZmenOkno()
        If xpcPripomienky.Count = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub GridControlPripomienky_DoubleClick(sender As Object, e As EventArgs) Handles GridControlPripomienky.DoubleClick

        ' Works on the focused row, not on the selection.
        Dim pripomienka As tUloha = GridViewPripomienky.GetRow(GridViewPripomienky.FocusedRowHandle)

        If pripomienka Is Nothing Then
            Exit Sub
        End If

        Dim form As EditUlohaBase
        Dim PEditDetail As New EditDetailParametre
        PEditDetail.EditObjectType = GetType(tUloha)
        PEditDetail.EditMod = EditMod.Edit
        PEditDetail.EditObject = pripomienka
        PEditDetail.AplikaciaWin = Me.AplikaciaWin
        ' The editor gets the same unit of work as the grid collection, so it edits the very
        ' object shown in the row. Commit is True and the dialog is modal.
        PEditDetail.Uow = Uow
        form = DajUlohaEditForm(PEditDetail)
        form.ZPripomieok = True
        form.EditMod = EditMod.Edit
        form.Commit = True
        form.EditObject = pripomienka
        form.EditUnitOfWork = Uow
        form.ShowDialog()

    End Sub

End Class
