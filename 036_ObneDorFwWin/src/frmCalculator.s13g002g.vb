Imports System.Windows.Forms

''' <summary>
''' The calculator dialog the stock card panel (Alt+K) and the item window (Alt+K) open (in no part of the first commit,
''' written from its callers): the user types an expression (+ - * / and brackets, comma or dot as decimal mark), sees its
''' value, and "Vložiť" closes the dialog with VlozitVysledok set, so the caller writes Vysledok into its calc editor.
''' </summary>
Public Class frmCalculator
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>True when the user closed the dialog with "Vložiť" on a valid expression.</summary>
    Public Property VlozitVysledok As Boolean
    ''' <summary>The value of the last valid expression.</summary>
    Public Property Vysledok As Decimal

    Private ReadOnly TextVyraz As New TextBox With {.Dock = DockStyle.Top}
    Private ReadOnly LabelVysledok As New Label With {.Dock = DockStyle.Top, .TextAlign = Drawing.ContentAlignment.MiddleRight, .Height = 28}
    Private ReadOnly ButtonVlozit As New Button With {.Text = "Vložiť", .Dock = DockStyle.Right, .DialogResult = DialogResult.OK}
    Private ReadOnly ButtonZavriet As New Button With {.Text = "Zavrieť", .Dock = DockStyle.Right, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Kalkulačka"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Drawing.Size(280, 90)
        Dim tlacidla As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        tlacidla.Controls.Add(ButtonVlozit)
        tlacidla.Controls.Add(ButtonZavriet)
        Controls.Add(tlacidla)
        Controls.Add(LabelVysledok)
        Controls.Add(TextVyraz)
        AcceptButton = ButtonVlozit
        CancelButton = ButtonZavriet
        AddHandler TextVyraz.TextChanged, Sub() Vypocitaj()
        AddHandler ButtonVlozit.Click, Sub() VlozitVysledok = Vypocitaj()
    End Sub

    ''' <summary>Evaluates the expression into Vysledok and shows it; False (and "?") when it is not a valid expression.</summary>
    Private Function Vypocitaj() As Boolean
        Dim vyraz As String = TextVyraz.Text.Replace(" ", "").Replace(",", ".")
        If vyraz.Length = 0 Then LabelVysledok.Text = "" : Return False
        Try
            Using t As New System.Data.DataTable()
                Vysledok = Convert.ToDecimal(t.Compute(vyraz, Nothing), Globalization.CultureInfo.InvariantCulture)
            End Using
            LabelVysledok.Text = Vysledok.ToString("n4")
            Return True
        Catch ex As Exception When TypeOf ex Is System.Data.DataException OrElse TypeOf ex Is InvalidCastException OrElse
                                   TypeOf ex Is OverflowException OrElse TypeOf ex Is DivideByZeroException OrElse TypeOf ex Is FormatException
            LabelVysledok.Text = "?"
            Return False
        End Try
    End Function
End Class
