' Detail edit form whose second constructor hands its parameters to the base edit form, builds the
' designer controls, then binds each editor to a named field of the edited record and sets its
' number format. The parameterless constructor only builds the controls and binds nothing.
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
Public Class EditDanovaOdpisSkupinaMajetok
    Inherits ObneDor.Fw.Win._frmEditDetail

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The editors must exist before they can be bound, so InitializeComponent has to run before
    ''' InitProperties.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()

    End Sub
    Private Sub InitProperties()
        'kľúčové položky
        Me.BindXpoTextEdit(Me.BTextEditCislo, "OdpisovaSkupina")
        Me.BindXpoTextEdit(Me.BCalcEditDobaOdpisovania, "DobaOdpisovania")
        ' Formatted for whole numbers only, unlike the four-decimal rate fields below.
        Me.BCalcEditDobaOdpisovania.SetFormatInteger()
        Me.BindXpoDateEdit(Me.BDateEditDatumPlatnosti, "DatumPlatnosti")
        Me.BindXpoTextEdit(Me.BCalcEditRovnomerneV1roku, "RovnomernePrvyRok")
        ' With "###0.0000" a value of 12.5 shows as 12.5000.
        Me.BCalcEditRovnomerneV1roku.SetFormat("###0.0000")
        Me.BindXpoTextEdit(Me.BCalcEditRovnomerneVDalsichRokoch, "RovnomerneDalsieRoky")
        Me.BCalcEditRovnomerneVDalsichRokoch.SetFormat("###0.0000")
        Me.BindXpoTextEdit(Me.BCalcEditRovnomerneZvysenaCena, "RovnomerneZvysenaCena")
        Me.BCalcEditRovnomerneZvysenaCena.SetFormat("###0.0000")
        Me.BindXpoTextEdit(Me.BCalcEditZrychleneV1roku, "ZrychlenePrvyRok")
        Me.BCalcEditZrychleneV1roku.SetFormat("###0.0000")
        Me.BindXpoTextEdit(Me.BCalcEditZrychleneVDalsichRokoch, "ZrychleneDalsieRoky")
        Me.BCalcEditZrychleneVDalsichRokoch.SetFormat("###0.0000")
        Me.BindXpoTextEdit(Me.BCalcEditZrychleneZvysenaCena, "ZrychleneZvysenaCena")
        Me.BCalcEditZrychleneZvysenaCena.SetFormat("###0.0000")

        ' Runs last, once every editor is bound.
        Me.InitPanels()

    End Sub

    Private Sub EditHS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Layout upgrades are passed on to the base form's reset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
