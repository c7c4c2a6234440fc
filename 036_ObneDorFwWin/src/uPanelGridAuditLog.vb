' Shows audit log rows in a grid panel and lets the user act on them. The row's Zmena value
' decides whether restore is enabled. Restore finds the XPO class named by the row's Tabulka,
' loads the record for the row's year and clears its deletion marker. Other commands limit the
' grid to the focused row's day, move older rows to an archive database, and open the archived log
' in a dialog. ZmenVolbyMenuFunkcie refreshes the menu at init and on each refresh event.
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Windows.Forms

Public Class uPanelGridAuditLog
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' When set, ZmenVolbyMenuFunkcie hides the archive and show-archive buttons.
    ''' </summary>
    Friend Archiv As Boolean

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

    ''' <summary>
    ''' Filter put back on the data source when the whole-day option is cleared; this file never
    ''' assigns it.
    ''' </summary>
    Public OldCriteria As CriteriaOperator


    ''' <summary>
    ''' Runs the base setup first, so the menu items already exist when the function submenu is
    ''' shown and enabled.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()


        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always

        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused or the focused row is not an XPObjectBase.
    ''' </summary>
    Public ReadOnly Property EdittAuditLog() As tAuditLog
        Get
            Dim nRowHandle As Integer
            nRowHandle = GridView.FocusedRowHandle
            Dim Riadok As Object
            Riadok = GridView.GetRow(nRowHandle)
            If Riadok Is Nothing Then
                Return Nothing
            End If
            If TypeOf (Riadok) Is XPObjectBase Then
                Return CType(Riadok, tAuditLog)
            End If
            Return Nothing
        End Get

    End Property

    ''' <summary>
    ''' Restore is enabled only for rows whose Zmena is "Vymaz". With no focused row, its enabled
    ''' state stays as it was.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()

        If Me.EdittAuditLog IsNot Nothing Then

            Select Case Me.EdittAuditLog.Zmena

                Case "Vymaz"
                    BarButtonItemObnovZaznam.Enabled = True

                Case Else
                    BarButtonItemObnovZaznam.Enabled = False
            End Select
        End If
        If Archiv Then
            BarButtonItemArchivovat.Visibility = BarItemVisibility.Never
            BarButtonItemZobrazitArchiv.Visibility = BarItemVisibility.Never
        End If
    End Sub


    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown

        ' Ctrl+Alt+O runs restore, but only when the menu button is enabled, so both paths obey
        ' the same rule.
        If e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.O

                    If BarButtonItemObnovZaznam.Enabled Then
                        UrobObnovu()
                    End If

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Both refresh events recompute the menu, since the focused row may have changed.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        ZmenVolbyMenuFunkcie()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        ZmenVolbyMenuFunkcie()
    End Sub

    Private Sub BarButtonItemObnovZaznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObnovZaznam.ItemClick
        UrobObnovu()
    End Sub

    Private Sub UrobObnovu()
        Dim zmena As tAuditLog
        If Me.EdittAuditLog IsNot Nothing Then
            zmena = Me.EdittAuditLog
            If Not String.IsNullOrEmpty(zmena.Tabulka) Then

                Dim Controller As String
                Controller = ""
                Dim meno As String
                ' A comma is added to both sides so only a full last name segment matches. Tabulka
                ' " Osoba " gives ".OSOBA,", which matches "X.Data.Osoba," but not
                ' "X.Data.OsobaAdresa,".
                meno = "." + zmena.Tabulka.Trim.ToUpper & ","

                Dim typtabulky As DevExpress.Xpo.Metadata.XPClassInfo
                typtabulky = Nothing
                For Each kt As DevExpress.Xpo.Metadata.XPClassInfo In oAplikaciaData.DictionarySun.Classes
                    If (kt.FullName.ToUpper + ",").Contains(meno) Then
                        typtabulky = kt
                        Exit For
                    End If
                Next
                If typtabulky IsNot Nothing Then
                    ' The unit of work is chosen by the logged year, so the record is looked up in
                    ' that year's data.
                    Using session As UnitOfWorkSun = DataSpolFun.VytvorUOWPodlaRoka(Me.oAplikaciaData, CInt(zmena.Rok), Me.oAplikaciaData.ROT.Aplikacia)
                        Dim Pouzivatel As XPObjectObneDor = Nothing
                        ' The key from the log row is read as the type found above. The object is
                        ' used only if that key returns one.
                        Pouzivatel = CType(session.GetObjectByKey(typtabulky.ClassType, zmena.ObjektOid), XPObjectObneDor)
                        If Pouzivatel IsNot Nothing Then
                            If Pouzivatel.IsDeleted Then
                                If Info.Yn(String.Format(My.Resources.Hľadany_objekt_sa_našiel_v_tab, zmena.Tabulka), My.Resources.Chcet_ho_obnoviť) Then
                                    ' XPO marks deferred deletions in GCRecord, so setting it to
                                    ' Nothing and committing brings the record back.
                                    Pouzivatel.SetMemberValue("GCRecord", Nothing)
                                    session.CommitChanges()
                                End If
                            End If
                        Else
                            Info.Vystraha(My.Resources.Ľutujem_ale_hľadany_objekt_sa_)
                        End If
                    End Using
                End If

            End If
        End If
    End Sub

    Private Sub RepositoryItemCheckEditCelyDen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditCelyDen.CheckedChanged

    End Sub

    Private Sub BarEditItemCelyDen_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarEditItemCelyDen.EditValueChanged
        ' The focused row's position and key are saved before the filter changes and restored
        ' afterwards, so the focus stays on the same record.
        SaveGridRowPosition(GridView)
        Dim bkPK As Object
        bkPK = AktualnyRiadok

        If CType(BarEditItemCelyDen.EditValue, Boolean) Then
            If Me.EdittAuditLog IsNot Nothing Then

                ' Limits rows to the focused row's calendar day. A row dated 14:30 gives midnight
                ' of that day, inclusive, up to midnight of the next day, exclusive.
                CType(Me.GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.Parse(String.Format("{0} >= ? and {1} < ?", "Datum", "Datum"), Me.EdittAuditLog.Datum.Date, Me.EdittAuditLog.Datum.Date.AddDays(1))

            End If
        Else

            CType(Me.GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = OldCriteria


        End If
        AktualnyRiadok = bkPK
        LoadGridRowPosition(GridView)

    End Sub

    Private Sub BarButtonItemArchivovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemArchivovat.ItemClick
        Dim datum As Date

        datum = Now
        Dim d As New XtraInputBoxArgs
        d.Caption = "Archivácia histórie zmien do externej databázy"
        d.Prompt = "Archivovať dáta staršie ako je zadaný dátum"
        d.DefaultButtonIndex = 0
        'Create a DateEdit editor.
        Dim dateEditor As New DateEdit
        dateEditor.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Default
        'Initialize common Input Box properties.
        d.Editor = dateEditor
        d.DefaultResponse = Now.AddYears(-1)

        ' When the input box returns Nothing, CDate yields the default Date, and the check below
        ' then ends the handler.
        Dim stringValue As Date = CDate(XtraInputBox.Show(d))

        If stringValue = Nothing Then
            Exit Sub
        Else
            datum = stringValue
        End If


        Dim Archiv As ArchivaciaAuditLog = New ArchivaciaAuditLog(oAplikaciaData, datum)
        ' The progress handler is attached only while Archivuj runs, so the archive object does
        ' not keep it afterwards.
        AddHandler Archiv.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Archiv.Archivuj(Nothing)
        RemoveHandler Archiv.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        ' Archiving reports errors through ChybovaSprava instead of throwing, and any message is
        ' shown to the user.
        If Archiv.ChybovaSprava.IsNotEmpty Then
            Info.Zakaz(Archiv.ChybovaSprava)
        End If
    End Sub

    Private Sub BarButtonItemZobrazitArchiv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitArchiv.ItemClick
        Dim frmUzivatelOsoba As GridAuditLog
        ' Opens the log again as a modal dialog, passing True as the third constructor argument.
        frmUzivatelOsoba = New GridAuditLog(oAplikaciaWin, ParentbXtraForm.GridFormParam, True)
        frmUzivatelOsoba.ShowDialog()
    End Sub

End Class
