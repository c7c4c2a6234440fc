' Shows a dialog where the user picks a selection type from an enum-bound combo box and,
' optionally, a from/to number range. The constructor stores the option flags before
' InitializeComponent and InitValues run, because InitValues reads them to build the item list and
' to decide whether the range fields appear. Changing the combo's value re-evaluates which range
' editors are shown. Closing the form copies the two range editors into the public lOd and lDo
' fields for the caller to read.
Imports System.Windows.Forms
Imports DevExpress.Docs
Imports DevExpress.XtraEditors
Imports System.Drawing

Public Class FormVyberZGriduPoznamka
    Inherits bXtraForm

    Private ReadOnly pouziAjVvolbu As Boolean
    Private ReadOnly pouziIbaAktualne As Boolean
    Private ReadOnly pouziAjVolbuVsetky As Boolean
    Private ReadOnly OdDo As Boolean
    ''' <summary>
    ''' Filled only when the form closes; they hold the from and to numbers for the caller.
    ''' </summary>
    Public lOd As Long
    Public lDo As Long
    Private ReadOnly defaultVolba As ObneDor.Fw.Data.eTypVyberu

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pNadpisOkna As String, pTextTlacitka As String, Optional pouziAjVvolbu As Boolean = False, Optional pouziIbaAktualne As Boolean = False, Optional pouziAjVolbuVsetky As Boolean = False, Optional OdDo As Boolean = False, Optional defaultVolba As ObneDor.Fw.Data.eTypVyberu = Nothing)

        ' Tento hovor je požadován návrhářem.
        MyBase.New(lAplikaciaWin)


        Me.pouziAjVvolbu = pouziAjVvolbu
        Me.pouziIbaAktualne = pouziIbaAktualne
        Me.pouziAjVolbuVsetky = pouziAjVolbuVsetky
        Me.OdDo = OdDo
        Me.defaultVolba = defaultVolba
        ' Přidejte jakýkoliv inicializační kód za voláním InitializeComponent().
        Me.InitializeComponent()
        InitValues()
        btnOK.Text = pTextTlacitka
        Me.Icon = pParentForm.Icon
        Me.Text = pNadpisOkna

    End Sub

    Private Sub InitValues()
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(ObneDor.Fw.Data.eTypVyberu), String.Empty, Nothing, False)
        Dim enumList As New List(Of [Enum])

        ' Starts with three values; each flag below takes one of them out, and the resulting list
        ' is handed to OdstranItem.
        enumList.AddRange(New [Enum]() {ObneDor.Fw.Data.eTypVyberu.JednoDoklad, ObneDor.Fw.Data.eTypVyberu.VsetkyDoklady, ObneDor.Fw.Data.eTypVyberu.Filter})

        If pouziAjVvolbu Then
            enumList.Remove(ObneDor.Fw.Data.eTypVyberu.JednoDoklad)
        End If
        If pouziAjVolbuVsetky Then
            enumList.Remove(ObneDor.Fw.Data.eTypVyberu.VsetkyDoklady)
        End If
        ' This flag overrides the two above: the list is rebuilt with all four values, Aktualny
        ' included.
        If pouziIbaAktualne Then
            enumList.Clear()
            enumList.AddRange(New [Enum]() {ObneDor.Fw.Data.eTypVyberu.JednoDoklad, ObneDor.Fw.Data.eTypVyberu.VsetkyDoklady, ObneDor.Fw.Data.eTypVyberu.Filter, ObneDor.Fw.Data.eTypVyberu.Aktualny})
        End If

        BLookUpEditTypVyberu.OdstranItem(enumList.ToArray)
        BLookUpEditTypVyberu.EditValue = defaultVolba

        ' The range editors are reachable only when the Baz setting is on and the caller asked for
        ' OdDo; otherwise their layout items are hidden, whatever is selected later.
        If (AplikaciaData.SpolocneAppData.Baz = False) OrElse (OdDo = False) Then
            Me.BLayoutControlItemDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItemOd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            BLookUpEditTypVyberu.PremenujItem(New [Enum]() {ObneDor.Fw.Data.eTypVyberu.JednoDoklad}, New String() {"Od čísla po číslo"})
            ContentVisible()
        End If

    End Sub

    Private Sub BLookUpEditTypVyberu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypVyberu.EditValueChanged
        ContentVisible()
    End Sub

    Private Sub ContentVisible()
        ' Both editors show only while the selected value is JednoDoklad; an empty selection hides
        ' them.
        BLayoutControlItemDo.ContentVisible = (BLookUpEditTypVyberu.EditValue IsNot Nothing) AndAlso (CInt(BLookUpEditTypVyberu.EditValue) = ObneDor.Fw.Data.eTypVyberu.JednoDoklad)
        BLayoutControlItemOd.ContentVisible = (BLookUpEditTypVyberu.EditValue IsNot Nothing) AndAlso (CInt(BLookUpEditTypVyberu.EditValue) = ObneDor.Fw.Data.eTypVyberu.JednoDoklad)
    End Sub

    Private Sub FormVyberZGridu_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' CLng turns an editor value of Nothing into 0.
        lOd = CLng(BCalcEditOd.EditValue)
        lDo = CLng(BCalcEditDo.EditValue)
    End Sub

End Class
