' A modal dialog that collects options for a bulk operation over a given number of records and
' hands them back to its caller through read-only properties. In removal mode it hides the flag
' and type controls and offers only the removal button; otherwise the user chooses the flag, which
' tWebObchod entries to use, and attach versus replace. Load binds a sorted collection to the
' checked combo, and OK copies the control values into the properties before closing with
' DialogResult.OK.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Helpers
Imports DevExpress.Diagram.Core.Model
Imports DevExpress.Utils.CodedUISupport
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Public Class ZaraditDoWebObchod
    Inherits bXtraForm

    Public Enum eTypZaradenia
        <DescriptionEN("Replace")> Nahradit
        <DescriptionEN("Attach")> Pripojit
        <DescriptionEN("Disconnect")> Odpojit
    End Enum

    Public ReadOnly Property Pocet As Integer
    Public ReadOnly Property WebObchod As Boolean
    Public ReadOnly Property WebObchody As String
    ''' <summary>
    ''' Holds Nahradit, the first enum member, unless the constructor sets Odpojit or OK sets it.
    ''' </summary>
    Public ReadOnly Property Typ As eTypZaradenia

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The parent form supplies only its icon. Passing True fixes Typ to Odpojit before Load runs,
    ''' which switches the form to its removal layout.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, pPocet As Integer, Optional vyraditKartamWebObchod As Boolean = False)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.Icon = pParentForm.Icon
        _Pocet = pPocet
        If vyraditKartamWebObchod Then _Typ = eTypZaradenia.Odpojit
    End Sub

    Dim Uow As UnitOfWorkEcoSun
    Dim xpWebObchody As XPCollectionSun(Of tWebObchod)

    Private Sub ZaraditDoWebObchod_Load(sender As Object, e As EventArgs) Handles Me.Load
        If IsDesignMode Then Exit Sub
        If Me.Typ = eTypZaradenia.Odpojit Then
            Me.Text = String.Format(My.Resources.Pro_ZaraditDoWebObchod_HromadneVyradenieZWebovehoObchoduPocet0, Me.Pocet)
            BLayoutControlItemWebObchod.SetVisibility(False, False)
            BLayoutControlItemTyp.ContentVisible = False
            BSimpleButtonOK.Text = My.Resources.Pro_ZaraditDoWebObchod_Vyradit
        Else
            Me.Text = String.Format(My.Resources.Pro_ZaraditDoWebObchod_HromadneZaradenieDoWebovehoObchoduPocet0, Me.Pocet)
            BLayoutControlItemWebObchod.SetVisibility(True, True)
            BLayoutControlItemTyp.ContentVisible = True
            BSimpleButtonOK.Text = My.Resources.Pro_ZaraditDoWebObchod_Zaradit
        End If

        ' The unit of work stays in a field for the form's lifetime because the bound collection
        ' loads through it.
        Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        xpWebObchody = New XPCollectionSun(Of tWebObchod)(Uow)
        xpWebObchody.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))

        BCheckedComboBoxEditWebObchody.Properties.DataSource = xpWebObchody
        BCheckedComboBoxEditWebObchody.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditWebObchody.Properties.DisplayMember = "KodNazov"
        ' All entries start checked, so accepting without changes selects every one.
        BCheckedComboBoxEditWebObchody.CheckAll()

    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        _WebObchod = BCheckEditWebObchod.Checked
        ' The combo's EditValue holds the checked Oid values; ToString turns them into one string.
        _WebObchody = BCheckedComboBoxEditWebObchody.EditValue.ToString
        ' In removal mode Typ stays Odpojit. Otherwise a checked BCheckEditTyp gives Pripojit and
        ' an unchecked one gives Nahradit.
        If Me.Typ <> eTypZaradenia.Odpojit Then _Typ = If(BCheckEditTyp.Checked, eTypZaradenia.Pripojit, eTypZaradenia.Nahradit)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult makes ShowDialog return Cancel, and the properties keep
    ''' their constructor values.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

End Class
