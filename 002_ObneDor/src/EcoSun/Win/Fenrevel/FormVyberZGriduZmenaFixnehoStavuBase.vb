' A modal dialog that collects a fixed-state text value and offers a selection-type choice. The
' constructor keeps the caller's unit of work and grid panel, then fills the selection-type
' lookup. It also takes its title, icon and OK caption from the caller. After the dialog closes,
' the caller reads DialogResult and FixnyStav: OK copies the text editor's value into FixnyStav,
' and Cancel sets it to Nothing.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Vo formulári je daný výber z množiny
''' </summary>

Public Class FormVyberZGriduZmenaFixnehoStavuBase
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Uchováva aktuálny unitOfWork
    ''' </summary>
    ''' <remarks></remarks>
    Private uow As UnitOfWorkEcoSun
    Private Panel As ObneDor.Fw.Win.uPanelGrid


    ''' <summary>
    ''' Result of the dialog, written only by the OK and Cancel handlers.
    ''' </summary>
    Public FixnyStav As String
    Public Zoznam As List(Of Guid)


    Public Sub New()

    End Sub


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pParentForm As Form, ByVal pUow As UnitOfWorkEcoSun, ByVal pPanel As ObneDor.Fw.Win.uPanelGrid, ByVal nadpis As String, ByVal tlacitko As String, Optional ByVal klibos As Boolean = False)
        MyBase.New(lAplikaciaWin)



        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Stored before InitValues runs, because the collections created there are tied to this
        ' unit of work.
        uow = pUow
        Panel = pPanel
        ' Must follow InitializeComponent, since InitValues works on the designer-created lookup
        ' editor.
        InitValues()
        ' pParentForm is dereferenced here, so callers must pass an existing form.
        Me.Icon = pParentForm.Icon
        Me.Text = nadpis
        btnOK.Text = tlacitko
    End Sub

    Private Sub InitValues()

        Dim crit As CriteriaOperator = Nothing
        Dim coll As New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(ObneDor.EcoSun.Data.tDokladTyp), crit)
        BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty)
        Dim collFixnehoStavu As New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(ObneDor.EcoSun.Data.tStavOD))
        ' The default choice is all items, and the three removals below keep Fixne, DILNE and
        ' ZRUSENE out of the list the user can pick from.
        BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPolozky
        BLookUpEditTypVyberu.OdstranItem(New System.Enum() {eTypVyberu.Fixne})
        BLookUpEditTypVyberu.OdstranItem(New System.Enum() {eTypVyberu.DILNE})
        BLookUpEditTypVyberu.OdstranItem(New System.Enum() {eTypVyberu.ZRUSENE})
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Callers check this result to decide whether FixnyStav holds a new value.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        FixnyStav = CStr(BTextEdit1.EditValue)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Clearing the field means a cancelled dialog leaves no earlier value behind for the
        ' caller to read.
        FixnyStav = Nothing
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZoznamObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonZoznamObj.Click

    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Create the FolderBrowserDialog.
        Dim folderDialog As New FolderBrowserDialog()

        ' Set initial dialog properties.
        folderDialog.RootFolder = Environment.SpecialFolder.MyComputer ' Or UserProfile, MyDocuments, etc.
        folderDialog.ShowNewFolderButton = True ' Allows the user to create a new folder.
        folderDialog.Description = "Adresár pre import" ' Optional: Provide a clear instruction to the user.

        ' Show the dialog and check if the user clicked "OK".
        If folderDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

End Class
End Namespace
