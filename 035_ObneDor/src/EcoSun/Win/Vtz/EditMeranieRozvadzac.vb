' Edit form for one detail record: it builds the designer controls and then, at run time only,
' binds a lookup and several value editors to the edited object's properties. The lookup's choices
' are loaded through the base form's EditUnitOfWork.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Vtz
Public Class EditMeranieRozvadzac
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds only the designer controls and sets up no bindings.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.

        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' In design mode InitProperties is not run, so no bindings are made.
        If Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The lookup lists tVtzPolozkaRozvadzaca objects from the same EditUnitOfWork, shows the
        ' three listed columns and displays "Cislo".
        BindXpoLookup(BLookUpEditXnoPolozkaRozvadzaca, "Cislo", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tVtzPolozkaRozvadzaca)), "PolozkaRozvadzaca!", New String() {"Cislo", "DruhPolozkyRozvadzaca", "Nazov"})
        BindXpoTextEdit(BCalcEditIzolacnyOdpor, "IzolacnyOdpor")
        BindXpoTextEdit(BCalcEditImpedanciaVypSlucky, "ImpedanciaVypSlucky")
        ' With mask "##0.00" also used as the display format and precision 2, a value of 1.5 shows
        ' as 1.50.
        BCalcEditImpedanciaVypSlucky.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditImpedanciaVypSlucky.Properties.Mask.EditMask = "##0.00"
        BCalcEditImpedanciaVypSlucky.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditVypinaciPrud, "VypinaciPrud")
        BindXpoTextEdit(BCalcEditCasVypnutia, "CasVypnutia")
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
    End Sub

End Class
End Namespace
