' Shows document attachments in the uPanelGridFileDokumenty panel, either as a child editor bound
' to a parent object's member or as a standalone list read through a server-side collection
' source. The constructors choose the mode, Load builds the data source and filters from that
' choice, Shown reapplies a requested window position, and Closed can commit the parent's session.
' Option Compare Text makes string comparisons such as PomParam = "R" case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class GridDokument
    Inherits bXtraFormEcoSun


  Dim XpDokumenty As Object


    Public Property PolohaOkna As Point
    ''' <summary>
    '''  pre predok Pamäť prvku
    ''' </summary>
    Public AktualnyRiadok  As  Object
    ''' <summary>
    ''' Set only by the FormParam constructor; Load then lists tPrilohaRocna instead of tPriloha.
    ''' </summary>
    Private Rocne As Boolean = False
    ''' <summary>
    ''' Set by the caller; when true, closing the form commits the parent object's session. It
    ''' defaults to false, so closing commits nothing.
    ''' </summary>
    Public MozemComitovat As Boolean = False


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        MyBase.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        Me.New(lAplikaciaWin)
        ' If lFormParam is Nothing, the comparison yields Nothing, which If treats as False. A
        ' lowercase "r" also matches here.
        If (lFormParam?.PomParam =  "R") Then
            Me.uPanelGridFileDokumenty.DC_Postfix = "R"
            Me.Name = "GridZmluvyRocne"
            Rocne = True
            Me.Text = String.Format(My.Resources.Pro_GridDokumenty_Dokumenty0, AplikaciaData.Rok)
        End If

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre, ByVal lPolohaOkna As Point)
        Me.New(lAplikaciaWin, lGridFormParametre)

        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.Opacity = 0
        Me.NoRestoreSaveFormPosition = True
        PolohaOkna = lPolohaOkna
        ' The requested point goes to CalculateFormPosition and is then applied as the desktop
        ' location.
        SpolFun.CalculateFormPosition(Me,   PolohaOkna)
        Me.SetDesktopLocation(PolohaOkna.X, PolohaOkna.Y)
    End Sub


    Private Sub GridDokument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Dim lUow As UnitOfWorkEcoSun
        Dim GridPrilohaType As Type
        Dim vCriteria As CriteriaOperator
        Dim lSourceTemp As XPServerCollectionSourceSun
        ' Child mode uses the parent object and member from GridFormParam and creates no unit of
        ' work of its own.
        If (GridFormParam.PanelRezim = ePanelRezim.Child) Then
            uPanelGridFileDokumenty.InitAsChildEdit(GridFormParam.ParentObject, GridFormParam.Member, Nothing, AplikaciaWin, True, Nothing, False)
        Else
            lUow = New UnitOfWorkEcoSun(AplikaciaData)
            GridPrilohaType = GetType(tPriloha)
            If (Rocne) Then
                GridPrilohaType = GetType(tPrilohaRocna)
            End If
            ' The base filter keeps only records whose VolnyDokument is true.
            vCriteria = CriteriaOperator.Parse("VolnyDokument = ?", True)
            If (AplikaciaDataEcoSun.ROT.Aplikacia <> eAplikaciaTyp.PAM) Then
                If (AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Zakazany) Then
                    uPanelGridFileDokumenty.CriteriaPamPrilohy = CriteriaOperator.Parse(String.Format("{0}<>?", "Agenda"), CInt(eAplikaciaTyp.PAM))
                End If
            End If
            ' GroupOperator.Combine skips a null operand, so without a PAM restriction the filter
            ' is just the VolnyDokument condition.
            vCriteria = GroupOperator.Combine(GroupOperatorType.And, vCriteria, uPanelGridFileDokumenty.CriteriaPamPrilohy)
            lSourceTemp = New XPServerCollectionSourceSun(lUow, GridPrilohaType, vCriteria, False)

            uPanelGridFileDokumenty.InitAsParent(lSourceTemp, Nothing, AplikaciaWin, False, False)
            If (AplikaciaDataEcoSun.ROT.Aplikacia <> eAplikaciaTyp.PAM) Then
                If (AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Zakazany) Then
                    ' After InitAsParent, the PAM exclusion is also set as the source's fixed
                    ' filter, repeating the check above.
                    lSourceTemp.FixedFilterCriteria = uPanelGridFileDokumenty.CriteriaPamPrilohy
                End If
            End If
        End If
        If (AplikaciaData.SpolocneAppData.AldeRix) Then
            NastavOpravneniaPrima()
        End If
    End Sub

    ''' <summary>
    ''' Makes the panel view-only when the parent is an existing XPObjectObneDor whose ZakazanySave
    ''' is set. New records stay editable. A missing parent fails the TypeOf test.
    ''' </summary>
    Private Sub NastavOpravneniaPrima()
        If (TypeOf GridFormParam?.ParentObject Is XPObjectObneDor) Then
            If (Not GridFormParam.ParentObject.NovyZaznam) Then
                If (GridFormParam.ParentObject.ZakazanySave) Then
                    uPanelGridFileDokumenty.jePrezeraciMod = True
                End If
            End If
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub GridDokument_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' A Point equal to Nothing is (0,0), so a requested position at the origin is not
        ' reapplied here.
        If (PolohaOkna <> Nothing) Then
            SpolFun.CalculateFormPosition(Me,   PolohaOkna)
            Me.SetDesktopLocation(PolohaOkna.X, PolohaOkna.Y)
        End If
    End Sub

    Private Sub GridListDokument_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        If (MozemComitovat) Then
            If (GridFormParam.ParentObject IsNot Nothing) Then
                If (TypeOf (GridFormParam.ParentObject) Is XPObjectObneDor) Then
                    ' Commits only when MozemComitovat is set and the parent is an
                    ' XPObjectObneDor. Its session must be a UnitOfWorkSun, or DirectCast throws.
                    DirectCast(GridFormParam.ParentObject.Session, UnitOfWorkSun).CommitChanges()
                End If
            End If
        End If
    End Sub
End Class
