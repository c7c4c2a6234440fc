' On load at run time, binds a lookup and a check box to properties of the NastaveniaPamUzivatel
' settings object, and always passes validation.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Windows.Forms

Public Class parPamNastavenieUzivatel
    Inherits _parEcoSun
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Reports the panel valid without checking any field.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPamNastavenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' The lookup's tHS rows come from the settings object's own unit of work, so a chosen
            ' record can be assigned to HsUzivatel.
            Dim lUow As Data.UnitOfWorkEcoSun = NastaveniaPamUzivatel.Uow
            Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditXpcHS, "Nazov", Fw.Data.DataSpolFun.GetView(Of EcoSun.Data.tHS)(lUow, Nothing, Nothing), Fw.Win._frmEditDetail.BindProperty("HsUzivatel"), New String() {"Cislo", "Nazov"}, NastaveniaPamUzivatel, 0, -1, "EditValueObject")

            ' The final True turns on formatting, converting values between the check box and the
            ' property.
            BCheckEditFilterZiadankyAktRok.DataBindings.Add(New Binding("EditValue", NastaveniaPamUzivatel, "FilterZiadankyAktRok", True))

            OznacGlobalnePrvky(Me.BLayoutControl1)
        End If
    End Sub
End Class
