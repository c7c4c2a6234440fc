' Shows monitor records of updates and errors in a read-only grid, with a detail panel for the
' focused row. The unit of work created in the constructor feeds both the two counts shown on load
' and the grid's server-mode collection. That collection is filtered by the criteria in
' GridFormParam, which the second constructor supplies. After binding, the detail panel is filled
' once and then refilled on every focus change. The host name is looked up only when the button is
' pressed.
Imports System.Net.NetworkInformation
Imports System.Net
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw

Namespace EcoSun.Win.Esw
Public Class GridMonitor
    Inherits bXtraForm

    Private lUow As UnitOfWorkEcoSun
	Private UzivatelCol As ObneDor.Fw.Data.XPServerCollectionSourceSun

	Private PocChyb As Integer = 0
	Private PocAktul As Integer = 0

	Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		lUow = New UnitOfWorkEcoSun(AplikaciaData)					'// vytvor docastnú kopiu databázy pre editovanie
		InitializeComponent()

	End Sub


	Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
		' Chains to the first constructor so the unit of work and components exist before the
		' parameters and form mode are copied.
		Me.New(lAplikaciaWin)
		GridFormParam = lGridFormParametre
		RezimFormu = GridFormParam.RezimFormu
	End Sub

	Private Sub GridVE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		If ObneDor.Fw.Base.Systemove.IsDesignMode Then
			Return			'//Nenačitavame náš formulár v režime návrhu
		End If

		' Counts run over the whole table without GridFormParam.Criteria, so they can exceed the
		' rows the grid shows.
		PocAktul = CInt(lUow.Evaluate(Of tEswMonitor)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Typ = 0 ")))
		PocChyb = CInt(lUow.Evaluate(Of tEswMonitor)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Typ = 1 ")))
		BTextEdit1.Text = $"Počty:    Chyby:{PocChyb}        Aktualizácii:{PocAktul}"


		Dim UzivatelCol As ObneDor.Fw.Data.XPServerCollectionSourceSun
		UzivatelCol = New XPServerCollectionSourceSun(lUow, GetType(tEswMonitor), GridFormParam.Criteria, False)

		' New, edit and delete are all disabled, and the grid itself is locked, so the form only
		' views records.
		UpanelgridMonitor1.VymazDisabled = True
		UpanelgridMonitor1.OpravaDisabled = True
		UpanelgridMonitor1.NovyDisabled = True

		UpanelgridMonitor1.VypniEdit = True				'Zakážeme editaciu gridu
		UpanelgridMonitor1.ZakazEdit = True

		UpanelgridMonitor1.InitAsParent(UzivatelCol, Nothing, AplikaciaWin, False, False)
		' Fills the panel for the row focused right after binding; the handler added next keeps it
		' current afterwards.
		AktualizujSpodok()
		AddHandler UpanelgridMonitor1.GridView.FocusedRowChanged, AddressOf UPanelGridMonitor_FocusedRowChanged

	End Sub


	Private Sub UPanelGridMonitor_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
		AktualizujSpodok()
	End Sub

	Private Sub cmdGetHostName_Click(sender As System.Object, e As System.EventArgs) Handles cmdGetHostName.Click


	End Sub

	''' <summary>
	''' Reverse DNS lookup; any failure, such as an unresolvable address or bad input, returns an
	''' empty string instead of throwing.
	''' </summary>
	Private Function VratHostName(ByVal IP As String) As String

		Dim nazov As Net.IPHostEntry
		Dim HostName As String
		Dim navrat As String

		Try
			nazov = Net.Dns.GetHostEntry(IP)
			HostName = nazov.HostName
			navrat = HostName

		Catch ex As Exception
			navrat = ""
		End Try

		Return navrat

	End Function

    Private Sub AktualizujSpodok()

		Dim polozka As tEswMonitor
		Dim index As Integer = 0

		index = UpanelgridMonitor1.GridView.GetDataSourceRowIndex(UpanelgridMonitor1.GridView.FocusedRowHandle)
		' A negative index means no data row is focused, for example in an empty grid, so the
		' panel keeps its previous values.
		If index < 0 Then Exit Sub
		polozka = UpanelgridMonitor1.GridView.GetRow(index)

		If polozka IsNot Nothing Then

			' Every type other than aktualizacia is shown as an error.
			If polozka.Typ = eTypZaznam.aktualizacia Then
				LayoutControlGroup2.CaptionImage = My.Resources.aktualizacia
                LayoutControlGroup2.Text = "Aktualizácia"
            Else
				LayoutControlGroup2.CaptionImage = My.Resources.chyba
                LayoutControlGroup2.Text = "Chyba"
            End If

			txtDatum.EditValue = polozka.DatumCas
			txtIP.EditValue = polozka.IP
			' Cleared on each row change so a host name resolved for an earlier row is never shown
			' beside a new IP.
			txtHostName.EditValue = String.Empty

			txtVerzia.EditValue = polozka.Verzia
			' Shows the enum name with its number. For a value with no name, GetName returns
			' Nothing and only " (3)" would show.
			txtAplikacia.EditValue = $"{System.Enum.GetName(GetType(eAplikaciaTyp), polozka.AplikaciaTyp)} ({polozka.AplikaciaTyp})"

			memoChyba1.EditValue = polozka.Chyba1
			memoChyba2.EditValue = polozka.Chyba2
			' Bare line feeds become CRLF so the memo shows the stored line breaks.
			If polozka.Chyba2 IsNot Nothing Then
				memoChyba2.EditValue = polozka.Chyba2.Replace(Chr(10), vbCrLf)
			End If

		End If

		Exit Sub

	End Sub

    Private Sub cmdGetHostName_Click_1(sender As Object, e As EventArgs) Handles cmdGetHostName.Click
        If txtIP.EditValue IsNot Nothing Then
            txtHostName.EditValue = VratHostName(txtIP.EditValue.ToString)
        End If
        ' Returns focus to the grid so keyboard row navigation continues after the lookup.
        UpanelgridMonitor1.GridView.Focus()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
		'Generovaná chyba, slúži na vytvoŕenie chyby pre skúšku
		Throw new Exception("Generovaná chyba, skuška chyby v CRM.")
    End Sub
End Class
End Namespace
