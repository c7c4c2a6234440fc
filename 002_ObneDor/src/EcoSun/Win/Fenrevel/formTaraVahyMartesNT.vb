' Shows a modal picker for a tare value. The constructor parses a settings string into decimals,
' and F1–F3 (as keys or buttons) return the matching entry through ZvolenaTara with DialogResult
' OK, while Esc returns Cancel. Keys are caught in ProcessCmdKey, so they work whichever control
' has focus.
Imports System.Globalization
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class formTaraVahyMartesNT
    Inherits bXtraFormEcoSun

    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private taraValues() As Decimal
    ''' <summary>
    ''' Stays 0 until an F key picks an entry that is in range.
    ''' </summary>
    Private hodnotaTara As Decimal
    Public ReadOnly Property ZvolenaTara As Decimal
        Get
            Return hodnotaTara
        End Get
    End Property

    Public Sub New(ByVal Uow As UnitOfWorkEcoSun)
        InitializeComponent()
        Me.Uow = Uow
        Me.KeyPreview = True
        LoadTaraValues()
    End Sub

    Private Sub LoadTaraValues()
        Dim tNastaveniaGlobal = Uow.FindObject(Of tNastaveniaOasisGlobal)(Nothing)
        Dim taraString As String = tNastaveniaGlobal.IcoPelvinoCZ
        ' An empty or missing string leaves taraValues Nothing, so no F key can select anything.
        If Not String.IsNullOrEmpty(taraString) Then
            ' Expects "label:value" parts joined by ";" with invariant-culture decimals, e.g.
            ' "x:1.5;y:2:" trims to "x:1.5;y:2" and yields {1.5, 2}. A part without a colon or
            ' with a non-numeric value throws out of the constructor.
            taraValues = taraString.TrimEnd(":"c).Split(";"c).Select(Function(p) Decimal.Parse(p.Split(":"c)(1), Globalization.CultureInfo.InvariantCulture)).ToArray()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim handled As Boolean = False
        ' Only exact key values match, so Shift+F1 and similar combinations fall through to the
        ' base handler.
        Select Case keyData

            Case Keys.Escape
                BoloStlaceneEsc(handled)
            Case Keys.F1
                BoloStlaceneFx(handled, 1)
            Case Keys.F2
                BoloStlaceneFx(handled, 2)
            Case Keys.F3
                BoloStlaceneFx(handled, 3)
        End Select
        If handled Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub BoloStlaceneFx(ByRef handled As Boolean, ByVal Fx As Integer)
        ' The key counts as handled even when its slot is empty, so the key is swallowed and the
        ' dialog stays open.
        handled = True
        If taraValues IsNot Nothing AndAlso Fx >= 1 AndAlso Fx <= taraValues.Length Then
            ' Fx is 1-based, so with two parsed values F3 is out of range and is ignored.
            hodnotaTara = taraValues(Fx - 1)
            Debug.WriteLine($"F{Fx} – hodnotaTara: {hodnotaTara.ToString(Globalization.CultureInfo.InvariantCulture)}")
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub BoloStlaceneEsc(ByRef handled As Boolean)
        handled = True
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


    Private Sub ButtonF1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonF1.Click
        ' The buttons reuse the key handlers, and the handled flag is discarded here.
        Dim handled As Boolean = False
        BoloStlaceneFx(handled, 1)
    End Sub

    Private Sub ButtonF2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonF2.Click
        Dim handled As Boolean = False
        BoloStlaceneFx(handled, 2)
    End Sub

    Private Sub ButtonF3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonF3.Click
        Dim handled As Boolean = False
        BoloStlaceneFx(handled, 3)
    End Sub

    Private Sub ButtonESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonESC.Click
        Dim handled As Boolean = False
        BoloStlaceneEsc(handled)
    End Sub
End Class
End Namespace
