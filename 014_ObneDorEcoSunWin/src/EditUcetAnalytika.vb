' Edits one analytic account (tUcetAnalytika) by binding the form's editors to its properties and
' keeping its account number tied to the chosen synthetic account (tUcetSyntetika). Choosing a
' synthetic account in the lookup runs NastavAnalytiku, which rewrites the number's prefix and
' copies the type and names. Validating the number field forces its first characters back to the
' synthetic account's prefix. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text

Imports DevExpress.Utils.Layout
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditUcetAnalytika
    Delegate Sub InvokeDelegate()

    Public Sub New()

        ' Toto volanie je potrebné pre návrhár formulárov Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je potrebné pre návrhár formulárov Windows Form Designer.
        InitializeComponent()

        ' Potom, čo zavoláte InitializeComponent(), pridajte všetok
        ' potrebný kód inicializácie komponentu do tejto funkcie.
        InitProperties()
    End Sub

    Private ReadOnly Property EditObjectUcetAnalytika() As tUcetAnalytika
        Get
            ' CType throws InvalidCastException if the base class's EditObject is not a
            ' tUcetAnalytika.
            Return CType(EditObject, tUcetAnalytika)
        End Get
    End Property

    ''' <summary>
    ''' Inicialiacia editovanych objektov
    ''' </summary>
    ''' <remarks>Potrebne pouzit pred InitPanels()</remarks>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditUcetAnalyt, "Ucet")
        BindXpoTextEdit(BTextEditAnaNazov, "Nazov")
        BindXpoTextEdit(BTextEditNazovEN, "NazovJazyk1")
        BindXpoTextEdit(BTextEditNazovDE, "NazovJazyk2")
        BindXpoTextEdit(BTextEditNazov3, "NazovJazyk3")
        BindXpoTextEdit(BTextEditNazov4, "NazovJazyk4")

        BindXpoCheckEdit(BCheckEditHS, "SledovatHS")
        BindXpoCheckEdit(BCheckEditSaldo, "Saldo")
        BindXpoCheckEdit(BCheckEditAgendaDPH, "AgendaDPH")
        BindXpoCheckEdit(BCheckEditCudziaMena, "CudziaMena")
        BindXpoCheckEdit(BCheckEditNedanoveNV, "NedanoveNV")
        BindXpoCheckEdit(BCheckEditNeplatny, "Neplatny")

        BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(eTypUctu), "Typ", False)
        BindXpoLookupView(BLookUpEditUcetSyntetika, "Ucet", GetView(Of tUcetSyntetika)(Nothing, Nothing), String.Format("{0}!", "Syntetika"), New String() {"Ucet", "Nazov", "Typ"}, 0)
        BindXpoLookupView(BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), String.Format("{0}!", "HS"), New String() {"Cislo", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditSkupina1, "Nazov", GetView(Of tUcetAnalytikaSkupina)(Nothing, Nothing), "Skupina!", New String() {"Nazov"}, 0)
        BindXpoTextEdit(BTextEditClenenie, "Clenenie")
        InitPanels()
    End Sub

    Private Sub BLooukEditUcetSyntetika_EditvalueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditUcetSyntetika.EditValueChanged
        ' Reacts only after the form has loaded and when the lookup holds a value, so the initial
        ' binding does not rewrite the number.
        If Loaded Then
            If MaHodnotu(CType(sender, bLookUpEdit).EditValue) Then
                Me.BeginInvoke(New InvokeDelegate(AddressOf NastavAnalytiku))
                NastavAnalytiku()
            End If
        End If
    End Sub

    Private Sub NastavAnalytiku()
        ' Pushes pending editor values into the bound object before the number field and lookup
        ' are read.
        BindingContext(EditCollection).EndCurrentEdit()
        Dim SyntetikaUcet As tUcetSyntetika = CType(BLookUpEditUcetSyntetika.EditValueObject, tUcetSyntetika)

        If MaHodnotu(BTextEditUcetAnalyt.EditValue) Then
            Dim text As String = BTextEditUcetAnalyt.EditValue.ToString()
            ' For example, with synthetic "321", a number "52" becomes "321", and "311100" keeps
            ' its characters from index 3 on and becomes "321100".
            If Len(text) < 3 Then
                text = SyntetikaUcet.Ucet.ToString()
            Else
                text = text.Substring(3)
                text = SyntetikaUcet.Ucet.ToString() & text
            End If

            ' Syntetika and Typ are set on the object only in this branch; when the number field
            ' is empty, only the editor gets the synthetic number.
            EditObjectUcetAnalytika.Syntetika = SyntetikaUcet
            EditObjectUcetAnalytika.Typ = SyntetikaUcet.Typ
            BTextEditUcetAnalyt.EditValue = text
        Else
            BTextEditUcetAnalyt.EditValue = SyntetikaUcet.Ucet
        End If

        BTextEditAnaNazov.EditValue = SyntetikaUcet.Nazov
        BTextEditNazovEN.EditValue = SyntetikaUcet.NazovJazyk1
    End Sub

    Private Sub EditUcetAnalytika_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A new record opened under a synthetic account starts with that account's number.
        If EditMod = EditMod.Novy Then
            If ParentObject IsNot Nothing Then
                CType(EditObject, tUcetAnalytika).Ucet = CType(ParentObject, tUcetSyntetika).Ucet
            End If
        End If
    End Sub

    Private Sub BTextEditUcetAnalyt_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles BTextEditUcetAnalyt.Validating
        'Kontrola syntetickeho uctu
        If MaHodnotu(BTextEditUcetAnalyt.EditValue) And EditObjectUcetAnalytika.Syntetika IsNot Nothing Then
            Dim dlzkaAnaUctu As Integer = BTextEditUcetAnalyt.EditValue.ToString().Length
            If dlzkaAnaUctu <= 3 Then
                ' Keeps Substring within the synthetic number's length.
                If dlzkaAnaUctu <= EditObjectUcetAnalytika.Syntetika.Ucet.Length Then
                    ' With synthetic "321", a value "35" becomes "32", while "32" is left as is.
                    If BTextEditUcetAnalyt.EditValue.ToString() <> EditObjectUcetAnalytika.Syntetika.Ucet.Substring(0, dlzkaAnaUctu) Then
                        BTextEditUcetAnalyt.EditValue = EditObjectUcetAnalytika.Syntetika.Ucet.Substring(0, dlzkaAnaUctu)
                    End If
                End If
            Else
                ' Only the first three characters are compared, but the whole synthetic number is
                ' prepended. For example, "311005" with synthetic "321" becomes "321" plus "005",
                ' giving "321005".
                If BTextEditUcetAnalyt.EditValue.ToString().Substring(0, 3) <> EditObjectUcetAnalytika.Syntetika.Ucet.Substring(0, 3) Then
                    BTextEditUcetAnalyt.EditValue = EditObjectUcetAnalytika.Syntetika.Ucet + BTextEditUcetAnalyt.EditValue.ToString().Substring(3, BTextEditUcetAnalyt.EditValue.ToString().Length - 3)
                End If
            End If
        End If
    End Sub

    Private Sub BTextEditUcetAnalyt_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BTextEditUcetAnalyt.GotFocus
        If MaHodnotu(BTextEditUcetAnalyt.EditValue) Then
            ' Deferred with BeginInvoke so the caret is placed after the focus handling has
            ' returned.
            Me.BeginInvoke(New InvokeDelegate(AddressOf NastavSelectText))
        End If
    End Sub

    Private Sub NastavSelectText()
        BindingContext(EditCollection).EndCurrentEdit()
        ' Puts the caret at the end of the text so typing extends the number instead of replacing
        ' it.
        BTextEditUcetAnalyt.SelectionStart = BTextEditUcetAnalyt.EditValue.ToString().Length
    End Sub

    Private Sub BTextEditAnaNazov_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BTextEditAnaNazov.EditValueChanged

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Passes layout upgrade events to the shared LayoutUpgradeReset handler.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
