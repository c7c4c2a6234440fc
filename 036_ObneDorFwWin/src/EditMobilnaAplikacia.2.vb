' Partial edit-detail form exposing its inherited edit object as tMobilnaAplikacia, with a
' parameterless constructor and a parameterized one.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Drawing.Printing

Partial Public Class EditMobilnaAplikacia
	Inherits ObneDor.Fw.Win._frmEditDetail

	Private ReadOnly Property MobilnaAplikaciaEditObject() As tMobilnaAplikacia
		Get
			' CType throws if EditObject holds another type; Nothing stays Nothing.
			Return CType(Me.EditObject, tMobilnaAplikacia)
		End Get
	End Property

	Public Sub New()

		'inicializacia zakladnych parametrov
		InitializeComponent()

	End Sub

	''' <summary>
	''' Only this constructor calls InitProperties, after InitializeComponent.
	''' </summary>
	Public Sub New(EDP As EditDetailParametre)

		'inicializacia zakladnych parametrov
		MyBase.New(EDP)

		InitializeComponent()

		'inicializacia property
		InitProperties()

	End Sub

End Class
