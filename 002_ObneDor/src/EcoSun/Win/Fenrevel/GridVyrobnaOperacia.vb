Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobnaOperacia
	 Inherits ObneDor.Fw.Win.bXtraForm

	 ''' <summary>
	 ''' Backing field for the overridden lock; every constructor sets it to Sklad.
	 ''' </summary>
	 Private _ModulLock As ObneDor.Fw.Base.eAplikaciaTyp
	 Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp
	 Get
	 Return _ModulLock
	 End Get
	 Set(ByVal value As ObneDor.Fw.Base.eAplikaciaTyp)
	 _ModulLock = value
	 End Set
	 End Property

	Public Sub New()
    	' Set in every constructor, before InitializeComponent, so the lock holds whichever
    	' overload opens the form.
    	ModulLock = Fw.Base.eAplikaciaTyp.Sklad
		' In design mode InitializeComponent is skipped, leaving the grid panel and layout unset.
		If Not Fw.Base.Systemove.IsDesignMode Then
			' This call is required by the Windows Form Designer.
			InitializeComponent()
		End If
	End Sub

	''' <summary>
	''' konštruktor kniznice
	''' </summary>
	''' <param name="lAplikaciaWin">Parameter Aplikacie</param>
	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
    	ModulLock = Fw.Base.eAplikaciaTyp.Sklad
		If Not Fw.Base.Systemove.IsDesignMode Then
			' This call is required by the Windows Form Designer.
			InitializeComponent()
		End If
	End Sub

	''' <summary>
	''' konštruktor kniznice
	''' </summary>
	''' <param name="lAplikaciaWin">Parameter Aplikacie</param>
	''' <param name="lFormParam">Parameter Formu</param>
	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As Fw.Win.FormParam)
		MyBase.New(lAplikaciaWin, lFormParam)
    	ModulLock = Fw.Base.eAplikaciaTyp.Sklad

		If Not Fw.Base.Systemove.IsDesignMode Then
			' This call is required by the Windows Form Designer.
			InitializeComponent()
		End If
	End Sub

	''' <summary>
	''' konštruktor kniznice
	''' </summary>
	''' <param name="lAplikaciaWin">Parameter Aplikacie</param>
	''' <param name="lGridFormParametre">Parameter Formu</param>
	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
		MyBase.New(lAplikaciaWin, lGridFormParametre)
    	ModulLock = Fw.Base.eAplikaciaTyp.Sklad

		If Not Fw.Base.Systemove.IsDesignMode Then
			' This call is required by the Windows Form Designer.
			InitializeComponent()
		End If
	End Sub

	''' <summary>
	''' Runs on the form's own Load, unlike the norms screen, which initializes from its panel's
	''' Load.
	''' </summary>
	Private Sub GridVyrobnaOperacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim uowcEco As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xServerCollectionSourceSun As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uowcEco, GetType(ObneDor.EcoSun.Data.tVyrobnaOperacia))
        Me.UPanelGridVyrobneOperacie.InitAsParent(xServerCollectionSourceSun, GetType(EditVyrobnaOperacia), AplikaciaWin, False, False)
        ' Set after InitAsParent; this screen makes the bulk-change button visible on every load.
        UPanelGridVyrobneOperacie.BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub
End Class
End Namespace
