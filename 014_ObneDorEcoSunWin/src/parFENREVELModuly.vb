Imports DevExpress.XtraEditors

Imports ObneDor.Fw
Imports DevExpress.XtraLayout
Imports FinstatApi
Imports System.ComponentModel

Partial Public Class parFENREVELModuly
    Inherits _parEcoSun


    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        ' VB requires the base constructor to run first, so the base form has its parameters
        ' before InitializeComponent creates the controls.
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runs when the page is confirmed. It never rejects input and always returns True, so this
    ''' page cannot block confirmation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        ' The parent form is flagged as having a changed module setup every time this runs, even
        ' if no check box was toggled.
        parentParamForm.ZmenaModulov = True
        Return True
    End Function


End Class
