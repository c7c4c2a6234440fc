' Edit form that binds one record's fields to on-screen editors. The parameterized constructor
' builds the designer controls, binds each editor to a named property, sets its display format and
' then lays out the panels. The parameterless constructor skips binding, so only a form built with
' parameters shows record data.
Namespace EcoSun.Win.Pu
Public Class EditUctovnaOdpisSkupinaMajetok
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Konstruktory "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must run after InitializeComponent, because binding uses the controls it creates.
        InitProperties()
    End Sub

#End Region

#Region " Funkcie editačnej formy "


    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditCislo, "OdpisovaSkupina")
        BindXpoTextEdit(BCalcEditDobaOdpisovania, "DobaOdpisovania")
        ' This field is shown as a whole number, while the rate fields below keep four decimals
        ' (for example 12.5 shows as 12.5000).
        BCalcEditDobaOdpisovania.SetFormatInteger()
        BindXpoDateEdit(BDateEditDatumPlatnosti, "DatumPlatnosti")
        BindXpoTextEdit(BCalcEditRovnomerneV1roku, "RovnomernePrvyRok")
        BCalcEditRovnomerneV1roku.SetFormat("###0.0000")

        BindXpoTextEdit(BCalcEditRovnomerneVDalsichRokoch, "RovnomerneDalsieRoky")
        BCalcEditRovnomerneVDalsichRokoch.SetFormat("###0.0000")

        BindXpoTextEdit(BCalcEditRovnomerneZvysenaCena, "RovnomerneZvysenaCena")
        BCalcEditRovnomerneZvysenaCena.SetFormat("###0.0000")

        BindXpoTextEdit(BCalcEditZrychleneV1roku, "ZrychlenePrvyRok")
        BCalcEditZrychleneV1roku.SetFormat("###0.0000")

        BindXpoTextEdit(BCalcEditZrychleneVDalsichRokoch, "ZrychleneDalsieRoky")
        BCalcEditZrychleneVDalsichRokoch.SetFormat("###0.0000")

        BindXpoTextEdit(BCalcEditZrychleneZvysenaCena, "ZrychleneZvysenaCena")
        BCalcEditZrychleneZvysenaCena.SetFormat("###0.0000")


        ' Runs after every editor is bound and formatted.
        InitPanels()

    End Sub

    Private Sub EditHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


#End Region

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' A saved layout from an older version goes to the base class's reset handling.
        LayoutUpgradeReset(sender, e)


    End Sub
End Class
End Namespace
