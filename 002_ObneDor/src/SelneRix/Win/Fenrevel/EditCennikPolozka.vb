' Edit form for one price-list item that binds Nazov, CenaDph and CenaBezDph to the edited
' tCennikPolozka. It leaves only one price field enabled, chosen by the parent price list's
' Charakter. When the user leaves either price field, the other price is recalculated from the
' catalog item's DphSadzba. The parameterised constructor is the only path that runs InitControls.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils

Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports System.Xml.Serialization
Imports System.Data.SqlClient

Namespace SelneRix.Win.Fenrevel
Public Class EditCennikPolozka
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private editValueChanging As Boolean

    Sub New()
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub
    ''' <summary>
    ''' InitControls must follow InitializeComponent, because it binds and enables controls that the
    ''' designer creates.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        Me.InitControls()

    End Sub

    Private Sub InitControls()
        ' Without a Cennik header, every later line would dereference Nothing, so the form sets
        ' Nepokracuj, closes and returns early.
        If CType(Me.EditObject, tCennikPolozka).Cennik Is Nothing Then
            Fw.Win.Info.Vystraha("Chyba hlavičky cenníka!")
            Me.Nepokracuj = True
            Me.Close()
            Return
        End If
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(Me.BCalcEditCenaDPH, "CenaDph")
        Me.BindXpoTextEdit(Me.BCalcEditCenaBezDPH, "CenaBezDph")

        ' For a Veľkoobchodný price list only CenaBezDph is typed in. Otherwise only CenaDph is
        ' typed in, and the disabled field is filled by the matching Leave handler.
        If CType(Me.EditObject, tCennikPolozka).Cennik.Charakter = tCennik.eCharakterCennika.Veľkoobchodný Then
            Me.BCalcEditCenaDPH.Enabled = False
            Me.BCalcEditCenaBezDPH.Enabled = True
        Else
            Me.BCalcEditCenaDPH.Enabled = True
            Me.BCalcEditCenaBezDPH.Enabled = False
        End If
        Me.Text = CType(Me.EditObject, tCennikPolozka).Cennik.Nazov
    End Sub


    Private Sub BCalcEditCenaBezDPH_Leave(sender As Object, e As EventArgs) Handles BCalcEditCenaBezDPH.Leave
        Dim LocalBc As Decimal
        Dim LocalDPH As Decimal

        ' LocalDPH is passed in unset. VypocitajCenyZdola fills it from LocalBc using the
        ' catalog's DphSadzba and the list's Charakter, rounded doKoruny.
        LocalBc = Convert.ToDecimal(Me.BCalcEditCenaBezDPH.EditValue)
        ObneDor.EcoSun.Data.PrepoctyOasis.VypocitajCenyZdola(LocalBc, LocalDPH, CType(Me.EditObject, tCennikPolozka).Katalog.DphSadzba, CType(Me.EditObject, tCennikPolozka).Cennik.Charakter, Fw.Data.eZaokruhlenie.doKoruny, False)
        Me.BCalcEditCenaDPH.EditValue = LocalDPH.ToString()
    End Sub

    Private Sub BCalcEditCenaDPH_Leave(sender As Object, e As EventArgs) Handles BCalcEditCenaDPH.Leave
        Dim LocalBc As Decimal
        Dim LocalDPH As Decimal

        ' This is the reverse of the Leave handler above: VypocitajCenyZhora derives LocalBc from
        ' the entered CenaDph.
        LocalDPH = Convert.ToDecimal(Me.BCalcEditCenaDPH.EditValue)
        ObneDor.EcoSun.Data.PrepoctyOasis.VypocitajCenyZhora(LocalBc, LocalDPH, CType(Me.EditObject, tCennikPolozka).Katalog.DphSadzba, CType(Me.EditObject, tCennikPolozka).Cennik.Charakter, Fw.Data.eZaokruhlenie.doKoruny, False)
        Me.BCalcEditCenaBezDPH.EditValue = LocalBc.ToString()

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
