' Form that collects the parameters for payroll bases: a date range for items, a date range for
' payments and a new-calculation flag. Each date property reads its editor and turns an empty
' value into an open bound. On load, the flag is shown only when the shared application data
' allows it.
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormPodkladyNaMzdy
    Inherits Fw.Win.bXtraFormParam
    Private oAplikaciaEcosun As AplikaciaWinEcoSun

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)

        ' Táto metóda je vyžadovaná dizajnérom.
        MyBase.New(lAplikaciaWin)
        ' This is an implicit narrowing conversion, so the passed application must be an
        ' AplikaciaWinEcoSun or this line throws InvalidCastException.
        Me.oAplikaciaEcosun = lAplikaciaWin
        ' Vložte prosím kód inicializácie do metódy InitializeComponent().
        Me.InitializeComponent()

    End Sub

    ReadOnly Property PolozkyOdDatumu As Date
        Get
            Return GetDateOrMinValue(CType(BDateEditPolozkyOdDatumu, Fw.Win.bDateEdit))
        End Get
    End Property

    ReadOnly Property PolozkyDoDatumu As Date
        Get
            Return GetDateOrMaxValue(CType(BDateEditPolozkyDoDatumu, Fw.Win.bDateEdit))
        End Get
    End Property

    ReadOnly Property UhradyOdDatumu As Date
        Get
            Return GetDateOrMinValue(CType(BDateEditUhradyOdDatumu, Fw.Win.bDateEdit))
        End Get
    End Property

    ReadOnly Property UhradyDoDatumu As Date
        Get
            Return GetDateOrMaxValue(CType(BDateEditUhradyDoDatumu, Fw.Win.bDateEdit))
        End Get
    End Property

    ReadOnly Property NovyVypocet As Boolean
        Get
            ' An empty editor gives Nothing, which converts to False.
            Return CType(Me.BCheckEditNovyVypocet.EditValue, Boolean)
        End Get
    End Property
   

    Function GenerujPodkladyNaMzdy()

        Return Nothing

    End Function


    Private Shared Function GetDateOrMinValue(control As Fw.Win.bDateEdit) As Date
        ' An empty start becomes Date.MinValue, meaning no lower limit; otherwise EditValue is
        ' converted to Date implicitly.
        Return If(control.EditValue Is Nothing, Date.MinValue, control.EditValue)
    End Function

    Private Shared Function GetDateOrMaxValue(control As Fw.Win.bDateEdit) As Date
        ' An empty end becomes Date.MaxValue, so a range with both editors empty spans all dates.
        Return If(control.EditValue Is Nothing, Date.MaxValue, control.EditValue)
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub FormPodkladyNaMzdy_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' If any link in this chain is Nothing, the item keeps the visibility set in the designer.
        If Me.oAplikaciaEcosun?.AplikaciaData?.SpolocneAppData IsNot Nothing Then
            Me.BLayoutControlItemNovyVypocet.ContentVisible = Me.oAplikaciaEcosun.AplikaciaData.SpolocneAppData.Welbenex
        End If

    End Sub

End Class
End Namespace
