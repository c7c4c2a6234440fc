' Skin bar painter that lets a bBarAndDockingController take over drawing of bar links and bar
' backgrounds. DrawLink wraps the base drawing as the default action, raises the controller's
' custom draw event, and runs the default unless a handler marked it handled; DrawBackground gives
' the controller's Panel the same choice.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraBars.Painters
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraBars.Styles
Imports System.Windows.Forms

Friend Class bSkinBarPainter
	Inherits DevExpress.XtraBars.Painters.SkinBarPainter

	Public Sub New(ByVal paintStyle As BarManagerPaintStyle)
		MyBase.New(paintStyle)
	End Sub

	Protected Overrides Sub DrawLink(e As DevExpress.Utils.Drawing.GraphicsInfoArgs, viewInfo As DevExpress.XtraBars.ViewInfo.BarControlViewInfo, item As DevExpress.XtraBars.ViewInfo.BarLinkViewInfo)
		Dim args As BarLinkObjectInfoArgs = New BarLinkObjectInfoArgs(item) With {.Cache = e.Cache}
		Dim drawArgs As CustomDrawLinkArgs = New CustomDrawLinkArgs(args)
		Dim _c As bBarAndDockingController = TryCast(item.Bar.Manager.Controller, bBarAndDockingController)
		If _c IsNot Nothing Then
			' The base drawing is deferred so a handler may call it itself; for any other
			' controller type no handler runs and the default still draws.
			drawArgs.SetDefaultDraw(Sub()
										AnonymousMethod1(e, viewInfo, item)
									End Sub)
			_c.RaiseCustomDraw(drawArgs)
		End If
		If Not drawArgs.Handled Then drawArgs.DefaultDraw()
	End Sub

	Private Function AnonymousMethod1(e As DevExpress.Utils.Drawing.GraphicsInfoArgs, viewInfo As DevExpress.XtraBars.ViewInfo.BarControlViewInfo, item As DevExpress.XtraBars.ViewInfo.BarLinkViewInfo) As Boolean
		MyBase.DrawLink(e, viewInfo, item)
		Return True
	End Function

	Public Overrides Sub DrawBackground(e As DevExpress.Utils.Drawing.GraphicsInfoArgs, ByVal info As DevExpress.XtraBars.ViewInfo.BarControlViewInfo, ByVal sourceInfo As Object)
		Dim handledED As Boolean = False
		Dim c As bBarAndDockingController = TryCast(info.Bar.Manager.Controller, bBarAndDockingController)
		If c.Panel IsNot Nothing Then
			c.Panel.CustomDrawBar(e, info, sourceInfo, handledED)
		End If
		' The panel reports handling through the by-reference flag; with no panel it stays False.
		If handledED = False Then MyBase.DrawBackground(e, info, sourceInfo)
	End Sub

End Class
