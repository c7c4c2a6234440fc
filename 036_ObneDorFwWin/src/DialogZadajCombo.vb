' Lets the user pick one item from a list supplied by the caller and returns that item's ID. The
' constructor fills the combo from the list and preselects the item whose IDNazov equals the given
' default ID. Clicking OK stores the chosen ID in NavratID and closes with DialogResult.OK. Cancel
' closes without setting NavratID, so the caller should read it only after an OK result.
Imports DevExpress.XtraEditors

''' <summary> Dialog na výber zo zoznamu </summary>
Public Class DialogZadajCombo

    ''' <summary>
    ''' List entry that shows Nazov to the user while NavratID receives IDNazov.
    ''' </summary>
    Public Class ZadajComboPolozka
        Public Nazov As String
        Public IDNazov As String

        ''' <summary>
        ''' With a single argument, the shown text also serves as the ID.
        ''' </summary>
        Public Sub New(lNazov As String)
            Me.Nazov = lNazov
            Me.IDNazov = lNazov
        End Sub

        Public Sub New(lNazov As String, lIDNazov As String)
            Me.Nazov = lNazov
            Me.IDNazov = lIDNazov
        End Sub

        ''' <summary>
        ''' The combo shows an item through ToString, so the list displays Nazov.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Nazov
        End Function
    End Class

    Public TypyNastaveni As List(Of ZadajComboPolozka)

    Public ReadOnly Property NavratID As String

    ''' <summary> Dialog na výber zo zoznamu. Default hodnota a nastavenie </summary>
    Public Sub New(pNadpisOkna As String, pPopis As String, pZoznamHodnot As List(Of ZadajComboPolozka), pDefaultHodnotaID As String)

        ' This call is required by the designer.
        InitializeComponent()

        Me.Text = pNadpisOkna
        Me.TypyNastaveni = pZoznamHodnot
        Me.LayoutControlItem1.Text = pPopis
        ComboBoxEdit1.Properties.Items.AddRange(Me.TypyNastaveni)

        ' If no item has the default ID, or the list is empty, FirstOrDefault returns Nothing and
        ' the combo starts empty.
        ComboBoxEdit1.EditValue = Me.TypyNastaveni.FirstOrDefault(Function(t) t.IDNazov = pDefaultHodnotaID)

    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Typed text that matches no item leaves a non-item EditValue; that text is returned
        ' instead, and an empty value gives "".
        If TypeOf Me.ComboBoxEdit1.EditValue Is ZadajComboPolozka Then
            _NavratID = CType(Me.ComboBoxEdit1.EditValue, ZadajComboPolozka).IDNazov
        Else
            _NavratID = If(Me.ComboBoxEdit1.EditValue?.ToString(), "")
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Enter (character code 13) confirms like the OK button.
        If Asc(e.KeyChar) = 13 Then cmdOK_Click(sender, e)
    End Sub

End Class
