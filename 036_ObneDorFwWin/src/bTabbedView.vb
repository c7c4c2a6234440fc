Imports DevExpress.XtraBars.Docking2010.Views.Tabbed

Public Class bTabbedView
	Inherits TabbedView
	Private _uzNacitane As Boolean
	Public Sub New()
	End Sub

	Public Sub New(ByVal container As System.ComponentModel.IContainer)
		MyBase.New(container)
	End Sub
	''' <summary>
	''' Ak je true tak vtedy vsetko co je v tabe nacitane.
	''' </summary>
	''' <returns></returns>
	Public Property UzNacitane As Boolean
		Get
			Return _uzNacitane
		End Get
		Set(value As Boolean)
			' Setting the flag has no further effect here. It is only stored for callers to read.
			_uzNacitane = value
			If _uzNacitane Then
			End If
		End Set
	End Property
End Class
