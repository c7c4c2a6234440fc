''' <summary>
''' A modal dialog that shows three captioned number editors and hands their values back as Long
''' properties. The constructor sets the captions and starting values. OK converts all three editors
''' and closes with DialogResult OK. If any conversion throws, all three are zeroed and the result
''' is Cancel, so callers should read the properties only after OK.
''' </summary>
Public Class DialogZadajTriCisla

    Public ReadOnly Property Cislo1 As Long

    Public ReadOnly Property Cislo2 As Long

    Public ReadOnly Property Cislo3 As Long

    Public Sub New(pNadpisOkna As String, pPopis As String, pCislo1Popis As String, pCislo1 As Long, pCislo2Popis As String, pCislo2 As Long, pCislo3Popis As String, pCislo3 As Long)
        MyBase.New()
        ' Tento hovor je vyžadovaný Windows Form Designerom.
        InitializeComponent()
        ' Pridajte akúkoľvek inicializáciu za hovor InitializeComponent().
        Me.Text = pNadpisOkna
        EmptySpaceItemPopis.Text = pPopis
        BLayoutControlItemCislo1.Text = pCislo1Popis
        BLayoutControlItemCislo2.Text = pCislo2Popis
        BLayoutControlItemCislo3.Text = pCislo3Popis
        BCalcEditCislo1.EditValue = pCislo1
        BCalcEditCislo2.EditValue = pCislo2
        BCalcEditCislo3.EditValue = pCislo3
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' The read-only properties are written through their backing fields. An empty
            ' (Nothing) EditValue converts to 0 rather than throwing.
            _Cislo1 = Convert.ToInt64(BCalcEditCislo1.EditValue)
            _Cislo2 = Convert.ToInt64(BCalcEditCislo2.EditValue)
            _Cislo3 = Convert.ToInt64(BCalcEditCislo3.EditValue)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' A failure on a later editor would otherwise leave the earlier properties already
            ' updated, so all three are reset together.
            _Cislo1 = 0
            _Cislo2 = 0
            _Cislo3 = 0
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try
        Me.Close()
    End Sub

End Class
