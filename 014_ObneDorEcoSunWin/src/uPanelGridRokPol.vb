' Grid panel that only shows records: it attaches an agenda-selection helper, then after base
' initialization hides new, edit, copy, delete and print-menu buttons and sets flags that block
' editing, copying, new records and double-click or Enter actions.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraBars

Public Class uPanelGridRokPol
	Inherits uPanelGridRok
	Public VyberAgendy As VyberAgendaHelper

    Public Overrides Sub PoInit()
        VyberAgendy = New VyberAgendaHelper(Me, Me.BarEditItemVyberDoklad2)
        MyBase.PoInit()
		' These settings come after MyBase.PoInit, so they override anything the base sets for the
		' same items.
		BarButtonItemNovy.Visibility = BarItemVisibility.Never
		BarButtonItemOprava.Visibility = BarItemVisibility.Never
		BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
		OpravaDisabled = True
		NovyDisabled = True
		PriamaTlac = False
		ZakazKopia = True
        ZakazEdit = True
		NechcemNovyDvojklik = True
		NieBaseGridDvojklik = True
		NechcemEditEnter = True
		DC_Postfix = "prehlad"
		BarButtonItemVymaz.Visibility = BarItemVisibility.Never
		BarSubItemTlac.Visibility = BarItemVisibility.Never
	End Sub

	'Tlacenie sa nerobilo priamou tlacou
	Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        ' The cimTlacim argument is ignored; every call passes 0 and Nothing.
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, ObneDor.Fw.Base.eAplikaciaTyp.Sack)
	End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
    End Sub


End Class
