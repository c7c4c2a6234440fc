' Binds three text editors on this settings panel to payment-name properties of
' NastaveniaOasisGlobal when the panel loads, and reports the panel as always valid.
Imports System.ComponentModel
Imports ObneDor.Fw.Base

Public Class parOasisWebObchody
    Inherits _parEcoSun

    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Returns True unconditionally, so this panel never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub parOasisSDS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return

        ' The True argument turns on formatting, so each value is type-converted between EditValue
        ' and the property in both directions.
        BTextEditNazvyPlatiebParagon.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "WebObchodNazvyPlatiebParagon", True))
        BTextEditNazvyPlatiebDobierka.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "WebObchodNazvyPlatiebDobierka", True))
        BTextEditNazvyPlatiebPrevod.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "WebObchodNazvyPlatiebPrevod", True))
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

End Class
