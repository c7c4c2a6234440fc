' Fills a grid panel with rows computed from documents and their payments. The load handler gets
' rows from DajData, passes them to the panel as its parent data, and then re-enables the panel's
' buttons. Each nested Data row turns its payments into an amount: the margin's share of what was
' paid, times a coefficient chosen by payment timing and document type, plus a fixed deduction for
' cash on delivery. The four date bounds from the constructor are stored as whole days.
#Region "Imports"
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel
#End Region

Namespace EcoSun.Win.Fenrevel
Public Class GridPodkladyNaMzdyPelvino
#Region "Konstruktori a private vars"
    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek ďalší inicializačný kód po volaní metódy InitializeComponent().

    End Sub

    Private ReadOnly polozkyOdDatumu As Date
    Private ReadOnly polozkyDoDatumu As Date
    Private ReadOnly uhradyOdDatumu As Date
    Private ReadOnly uhradyDoDatumu As Date

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    ''' <param name="lAplikaciaWin">Objekt Data Win aplikácie</param>
    Sub New(lAplikaciaWin As AplikaciaWin, polozkyOdDatumu As Date, polozkyDoDatumu As Date, uhradyOdDatumu As Date, uhradyDoDatumu As Date)
        MyBase.New(lAplikaciaWin)

        ' Dropping the time part makes each bound cover a whole day.
        Me.polozkyOdDatumu = polozkyOdDatumu.Date
        Me.polozkyDoDatumu = polozkyDoDatumu.Date
        Me.uhradyOdDatumu = uhradyOdDatumu.Date
        Me.uhradyDoDatumu = uhradyDoDatumu.Date

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Skipped in design mode so the designer never loads data.
    ''' </summary>
    Private Sub OnGridLoad(sender As Object, e As EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            Dim lAllPodkladyMzdy = DajData()

            UPanelGridPodkladyNaMzdy.DC_Postfix = "Podklady na mzdy"
            ' The loaded rows become the panel's parent data; the remaining options are off or
            ' Nothing.
            UPanelGridPodkladyNaMzdy.InitAsParent(lAllPodkladyMzdy, Nothing, Me.AplikaciaWin, False, False, Nothing)

            ' Disable Hide všetkých tlačidiel liniek panela
            UPanelGridPodkladyNaMzdy.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
        End If
    End Sub

#End Region


    Private Class Data
        Friend Koeficient As Decimal = 0
        Friend Zadobierku As Decimal = 0
        Public Property uhradenePoSplatnostiDni As Integer
        Private uhradeneOdVystaveniaDni As Integer
        Friend UhradaNaFa As Decimal
        Friend Uhradene As Decimal
        Friend UhradaNew As Decimal

        Public Naklady As Decimal

        Public Property Datum As Date
        Public Property DatumVystavenia As Date
        Public Property DatumSplatnosti As Date
        Public Property DopravaNazov As String
        Public Property SposobUhrady As eFormaUhrady
        Public Property Organizacia As String
        Public Property CisloFA As Long
        Public Property Marza As Decimal
        Public Property TypDokladuKod As String
        Public Property Celkom As Decimal
        Public Property Zaklad As Decimal
        Public Property Obchodnik As String
        Public Property VsetkyUhrady As XPCollection(Of tSaldoPol)

        Public Sub Inicializuj(uhrady As IReadOnlyList(Of DataUrada), luow As UnitOfWorkEcoSun)
            ' The last payment's date is the reference date, so the list must hold at least one
            ' payment and be in date order. Last() throws on an empty list.
            Dim dnesnyDatum = uhrady.Last().Datum

            ' This is negative when payment came before the due date, which still counts as the
            ' 30-day tier.
            Me.uhradenePoSplatnostiDni = (dnesnyDatum - Me.DatumSplatnosti).Days
            Me.uhradeneOdVystaveniaDni = (dnesnyDatum - Me.DatumVystavenia).Days
            Me.Uhradene = uhrady.Sum(Function(u) u.Suma)

            ' DOBIERKA
            If Me.SposobUhrady = eFormaUhrady.DOB AndAlso Me.Celkom > 0 Then
                ' This fixed deduction applies only to cash-on-delivery documents with a positive
                ' total.
                Me.Zadobierku = -0.875D
            End If

            ' KOEFICIENT
            If Me.uhradeneOdVystaveniaDni <= 7 Then
                Me.Koeficient = 0.25D
            Else
                If New String() {"200-HOT",
                                 "200-DOB"}.Contains(Me.TypDokladuKod) Then
                    Me.Koeficient = 0.2D
                Else
                    ' Example: a document issued 20 days before its last payment, of type
                    ' "100-FA", paid 45 days after its due date, gets 0.138.
                    If Me.uhradenePoSplatnostiDni <= 30 Then
                        Me.Koeficient = 0.207D
                    ElseIf Me.uhradenePoSplatnostiDni <= 60 Then
                        Me.Koeficient = 0.138D
                    ElseIf Me.uhradenePoSplatnostiDni <= 90 Then
                        Me.Koeficient = 0.069D
                    Else
                        Me.Koeficient = 0
                    End If
                End If
            End If

            ' COMPUTED COLUMNS
            Me.UhradaNaFa = If(Me.Celkom <> 0, Me.Marza / Me.Celkom * Me.Uhradene, 0)
            ' Example: margin 100, total 400 and paid 200 give UhradaNaFa 50. With coefficient
            ' 0.207 this is 10.35, and cash on delivery lowers it to 9.475. A zero total gives 0,
            ' which avoids dividing by zero.
            Me.UhradaNew = Me.UhradaNaFa * Me.Koeficient + Me.Zadobierku
        End Sub
    End Class

    ''' <summary>
    ''' Holds one payment of a document: its date and amount.
    ''' </summary>
    Private Class DataUrada

        Public Property Datum As Date
        Public Property Suma As Decimal
    End Class

End Class

End Namespace
