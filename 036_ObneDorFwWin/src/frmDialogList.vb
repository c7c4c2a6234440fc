' Collects typed messages (critical, warning, and so on) as rows in a private in-memory XPO store
' and shows them in a grid, with each row's optional note available as a preview line. Callers add
' rows with RiadokPridaj, attach a result to the newest row with RiadokPridajVysledok, and clear
' everything with VymazZoznam; every change is committed at once, so the per-type counts query
' current data. The user cannot close the form until PovolitClose is set to true. On load it takes
' the main form's icon and centres itself over that form or its screen.
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Base

Public Class frmDialogList
    ''' <summary>
    ''' Each dialog instance gets its own unit of work and in-memory store, so rows from different
    ''' dialogs are kept apart.
    ''' </summary>
    Private Uow As DevExpress.Xpo.UnitOfWork = VytvorPamatovuUow()
    Private xpZoznam As DevExpress.Xpo.XPCollection(Of Data.tListZoznam)
    Private _PovolitClose As Boolean = False

    ''' <summary>
    ''' Builds a private metadata dictionary in which Poznamka's size attribute is replaced with -1,
    ''' so the in-memory schema does not limit how long a note can be.
    ''' </summary>
    Private Shared Function VytvorPamatovuUow() As DevExpress.Xpo.UnitOfWork
        Dim vDict As New DevExpress.Xpo.Metadata.ReflectionDictionary
        Dim vMapMemberInfo = vDict.GetClassInfo(GetType(Data.tListZoznam)).GetMember("Poznamka")
        vMapMemberInfo.RemoveAttribute(GetType(DevExpress.Xpo.SizeAttribute))
        vMapMemberInfo.AddAttribute(New DevExpress.Xpo.SizeAttribute(-1))

        Dim vDataStore = New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Dim vDataLayer = New DevExpress.Xpo.SimpleDataLayer(vDict, vDataStore)
        Return New DevExpress.Xpo.UnitOfWork(vDataLayer, Nothing)
    End Function

    ''' <summary>
    ''' Counts the rows of the given type with an XPQuery over the same unit of work.
    ''' </summary>
    Private Function VratPocet(pTyp As DevExpress.XtraEditors.DXErrorProvider.ErrorType) As Integer
        Dim Typ = pTyp
        Dim vCount = (From x As Data.tListZoznam In New DevExpress.Xpo.XPQuery(Of Data.tListZoznam)(Uow) Where x.Typ = Typ).Count
        Return vCount
    End Function

    Public ReadOnly Property PocetRiadkov As Integer
        Get
            Return xpZoznam.Count
        End Get
    End Property
    Public ReadOnly Property PocetRiadkovCritical As Integer
        Get
            Return VratPocet(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        End Get
    End Property
    Public ReadOnly Property PocetRiadkovWarning As Integer
        Get
            Return VratPocet(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

        xpZoznam = New DevExpress.Xpo.XPCollection(Of Data.tListZoznam)(Uow)
        GridControl.DataSource = xpZoznam
        GridView.OptionsView.ShowPreview = False
    End Sub

    ''' <summary>
    ''' The setter also enables the close button, keeping the button in step with the FormClosing
    ''' guard.
    ''' </summary>
    Public Property PovolitClose As Boolean
        Set
            _PovolitClose = Value
            cmdZatvorit.Enabled = Value
        End Set
        Get
            Return _PovolitClose
        End Get
    End Property

    Public Sub RiadokPridaj(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String, Poznamka As String)
        Dim vZaznam As New Data.tListZoznam(Uow)
        ' 254 is the fallback limit when no AplikaciaWin exists. Text beyond the limit is cut with
        ' Strings.Left: with a limit of 254, a 300-character text keeps its first 254 characters,
        ' and a shorter text is unchanged.
        Dim vMaxSize As Integer = 254
        If AplikaciaWin IsNot Nothing Then
            vMaxSize = AplikaciaWin.MainForm.AplikaciaData.GetMaxPropertySize(GetType(Data.tListZoznam), "Text", False)
        End If

        vZaznam.Typ = Typ
        vZaznam.Text = Strings.Left(Text, vMaxSize)
        vZaznam.Poznamka = Poznamka
        vZaznam.Vysledok = ""
        vZaznam.Save()
        xpZoznam.Add(vZaznam)
        Uow.CommitChanges()

        ' The detail check boxes appear only once a row with a non-empty note is added, and they
        ' stay visible until VymazZoznam hides them.
        If Not vZaznam.Poznamka.IsEmpty Then
            BLayoutControlItemDetaily.ContentVisible = True
            BLayoutControlItemDetailyViacRiadkov.ContentVisible = True
        End If
    End Sub
    Public Sub VymazZoznam()
        BLayoutControlItemDetaily.ContentVisible = False
        BLayoutControlItemDetailyViacRiadkov.ContentVisible = False

        GridView.OptionsView.ShowPreview = False
        ' Unchecking this box also raises the shared CheckedChanged handler, which disables the
        ' multi-line check box.
        CheckEditDetaily.Checked = False
        If CheckEditDetailyViacRiadkov.Checked Then
            GridView.PreviewLineCount = -1
        Else
            GridView.PreviewLineCount = 1
        End If

        ' Deletes every row in the collection and commits, so the per-type counts drop to zero.
        Uow.Delete(xpZoznam)
        Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Targets the most recently added row, so at least one row must exist first.
    ''' </summary>
    Public Sub RiadokPridajVysledok(Text As String)
        xpZoznam(xpZoznam.Count - 1).Vysledok = Text
        xpZoznam(xpZoznam.Count - 1).Save()
        Uow.CommitChanges()
    End Sub
    Private Function VratPoziciuOkna(pHlavneOkno As Form) As System.Drawing.Point
        If pHlavneOkno.WindowState = FormWindowState.Minimized Then    'umiestní pokia je MainForm vo FormWindowState.Minimized
            Return VratPoziciuOkna_Monitor(pHlavneOkno)
        Else
            Return VratPoziciuOkna_MainForm(pHlavneOkno)
        End If
    End Function
    Private Function VratPoziciuOkna_Monitor(pHlavneOkno As Form) As System.Drawing.Point
        Dim vScreen As System.Windows.Forms.Screen = Screen.FromControl(pHlavneOkno)
        ' Centres the dialog on the screen that holds the main form. For example, a 1920x1080
        ' screen at (0,0) and a 400x300 dialog give (760,390).
        Return New System.Drawing.Point(CInt(vScreen.Bounds.X + (vScreen.Bounds.Width - MyBase.Width) / 2), CInt(vScreen.Bounds.Y + (vScreen.Bounds.Height - MyBase.Height) / 2))
    End Function
    Private Function VratPoziciuOkna_MainForm(pHlavneOkno As Form) As System.Drawing.Point
        ' Centres the dialog over the main form. For example, a form at (100,50) sized 1000x800
        ' and a 400x300 dialog give (400,300).
        Return New System.Drawing.Point(pHlavneOkno.Location.X + CInt(((pHlavneOkno.Width - MyBase.Width) / 2)), pHlavneOkno.Location.Y + CInt(((pHlavneOkno.Height - MyBase.Height) / 2)))
    End Function
    Private Sub cmdZatvorit_Click(sender As Object, e As EventArgs) Handles cmdZatvorit.Click
        Me.Close()
    End Sub
    Private Sub frmDialogList_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Column 0 gets whatever width column 1 and the form's border overhead leave. For example,
        ' with form 800, grid 780 and column 1 at 200, the result is 800-200-20 = 580.
        Dim vSirkaPopis As Integer = Me.Width - Me.GridView.Columns(1).Width - (Me.Width - Me.GridControl.Width)
        If vSirkaPopis > 0 Then
            Me.GridView.Columns(0).Width = vSirkaPopis
        End If
    End Sub
    Private Sub frmDialogCakaj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This blocks every close, including those from the button and from Escape, until
        ' PovolitClose is true.
        If Not PovolitClose Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Frm_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Both check boxes share this handler. The multi-line option can be changed only while details
    ''' are shown.
    ''' </summary>
    Private Sub CheckEditDetaily_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditDetaily.CheckedChanged, CheckEditDetailyViacRiadkov.CheckedChanged
        GridView.OptionsView.ShowPreview = CheckEditDetaily.Checked
        If CheckEditDetailyViacRiadkov.Checked Then
            GridView.PreviewLineCount = -1
        Else
            GridView.PreviewLineCount = 1
        End If

        CheckEditDetailyViacRiadkov.Enabled = CheckEditDetaily.Checked
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As System.EventArgs) Handles GridView.DoubleClick
        Dim hitInfo As GridHitInfo = GridView.CalcHitInfo(GridControl.PointToClient(Control.MousePosition))
        ' Negative row handles are not data rows, so they are ignored. A double-click opens the
        ' note only when the row has one.
        If hitInfo.RowHandle >= 0 Then
            If hitInfo.InRow OrElse hitInfo.InRowCell OrElse hitInfo.HitTest = GridHitTest.RowPreview Then
                Dim vRow = TryCast(GridView.GetRow(hitInfo.RowHandle), Data.tListZoznam)
                If vRow IsNot Nothing Then
                    If Not String.IsNullOrEmpty(vRow.Poznamka) Then
                        Info.ZobrazitText(vRow.Text, vRow.Poznamka, True, False)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frmDialogList_Load(sender As Object, e As EventArgs) Handles Me.Load
        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
            Me.Location = VratPoziciuOkna(AplikaciaWin.MainForm)
        End If
    End Sub

    Private Sub frmDialogList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Activate()
        cmdZatvorit.Select()
    End Sub
End Class
