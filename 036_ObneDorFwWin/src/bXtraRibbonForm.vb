''' <summary>
''' Framework form with a ribbon (RichEditorN): a bXtraForm that shows a RibbonControl on top.
''' </summary>
Public Class bXtraRibbonForm
    Inherits bXtraForm

    Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
    Public Property StatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
End Class
