' Edit form that puts a single check box, BCheckEditZauctFa, on whichever document it is given.
' InitProperties first swaps a cash item for its parent document. It then binds the check box to a
' flag property picked by the object's type and sets AplikacnaLogikaVypnuta. The box is enabled
' only when ImportovanyZVFP is true, or for opening-state balance payments.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class EditServisnaOpravaDoklad

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)
    ' This call is required by the designer.
    InitializeComponent()
    ' Must run after InitializeComponent, because it uses BCheckEditZauctFa, which the designer
    ' call creates.
    InitProperties()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub EditPort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
  End Sub

  Private Sub InitProperties()
    If TypeOf EditObject Is tPokladnicnyDokladPol Then
      ' The item is replaced by its parent document, so the type checks below and ImportovanyZVFP
      ' see tPokladnicnyDoklad.
      EditObject = DirectCast(EditObject, tPokladnicnyDokladPol).PokladnaDoklad
    End If

    ' The bound property name depends on the type, and any other type leaves the check box
    ' unbound.
    If TypeOf EditObject Is tPokladnicnyDoklad Or TypeOf EditObject Is tBankovyDoklad Then
      BindXpoCheckEdit(BCheckEditZauctFa, "Zauct")
    ElseIf TypeOf EditObject Is tSaldoPol Then
      BindXpoCheckEdit(BCheckEditZauctFa, "ZauctUhr")
    End If

    If TypeOf EditObject Is tOdpisMesacnyMajetok Then
      BindXpoCheckEdit(BCheckEditZauctFa, "Zauct")
    End If

    If TypeOf EditObject Is tDokladPDF Then
      BindXpoCheckEdit(BCheckEditZauctFa, "ZauctFa")
    End If

    EditObject.AplikacnaLogikaVypnuta = True

    If ImportovanyZVFP(EditObject) Then
      BCheckEditZauctFa.Enabled = True

    Else
      BCheckEditZauctFa.Enabled = False
    End If

    ' These checks can only switch the box on, overriding a False from ImportovanyZVFP; they never
    ' disable it.
    If TypeOf EditObject Is tSaldoPol Then
      Dim Saldo As tSaldoPol = EditObject
      If Saldo?.UhradaZPociatocnehoStavuPF Then
        BCheckEditZauctFa.Enabled = True
      End If
    ElseIf TypeOf EditObject Is tDokladPDF Then
      Dim DokladPDF As tDokladPDF = EditObject
      Dim Saldo As tSaldoPol = DokladPDF.ZdrojovaUhrada
      If Saldo?.UhradaZPociatocnehoStavuPF Then
        BCheckEditZauctFa.Enabled = True
      End If
    End If

  End Sub

  ''' <summary>
  ''' Cash and bank documents are judged by their first item only, so a document with zero items
  ''' returns False.
  ''' </summary>
  Public Shared Function ImportovanyZVFP(ByVal EditObject As XPObjectObneDor) As Boolean
    If TypeOf EditObject Is tPokladnicnyDoklad Then
      Dim A As tPokladnicnyDoklad = EditObject
      If A.Polozky.Count > 0 Then
        Dim P As tPokladnicnyDokladPol = A.Polozky(0)
        ' VB's And does not short-circuit, so both conditions are always evaluated.
        If Not P.Zaznam.IsEmpty() And P.PokladnaDoklad.DennikDoklad Is Nothing Then Return True

      End If
    ElseIf TypeOf EditObject Is tBankovyDoklad Then
      Dim A As tBankovyDoklad = EditObject
      If A.Polozky.Count > 0 Then
        Dim P As tBankovyDokladPol = A.Polozky(0)
        If Not P.Zaznam.IsEmpty() And P.BankovyDoklad.DennikDoklad Is Nothing Then Return True

      End If
    ElseIf TypeOf EditObject Is tOdpisMesacnyMajetok Then
      Dim A As tOdpisMesacnyMajetok = EditObject
      If Not A.Zaznam.IsEmpty() Then Return True
    ElseIf TypeOf EditObject Is tSaldoPol Then
      Dim A As tSaldoPol = EditObject
      ' A Guid.Empty journal document id counts as having no journal document.
      If Not A.Zaznam.IsEmpty() And A.DennikDokladOid = Guid.Empty Then Return True
    ElseIf TypeOf EditObject Is tDokladPDF Then
      Dim A As tDokladPDF = EditObject
      If Not A.Zaz_hpr.IsEmpty() Then Return True
    End If
    Return False
  End Function

End Class
