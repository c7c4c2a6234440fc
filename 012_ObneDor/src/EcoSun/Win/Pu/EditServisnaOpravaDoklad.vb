' Edit form for a cash or bank document that binds a check box to "Zauct" and enables it only when
' the first item's Zaznam is non-empty. Given a cash item, it edits the item's parent document
' instead.
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditServisnaOpravaDoklad
    Inherits _frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only this constructor calls InitProperties, so the parameterless one leaves the check box
    ''' unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub EditPort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub InitProperties()
        ' The swap comes before binding so the check box binds to the document rather than the
        ' item.
        If TypeOf EditObject Is Data.tPokladnicnyDokladPol Then EditObject = DirectCast(EditObject, Data.tPokladnicnyDokladPol).PokladnaDoklad
        BindXpoCheckEdit(Me.BCheckEditZauctFa, "Zauct")

        EditObject.AplikacnaLogikaVypnuta = True
        If ImportovanyZVFP() Then
            Me.BCheckEditZauctFa.Enabled = True
        Else
            Me.BCheckEditZauctFa.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Only the first item is checked, and an empty item list gives False. Any object that is not a
    ''' cash document is cast to tBankovyDoklad.
    ''' </summary>
    Private Function ImportovanyZVFP() As Boolean
        If TypeOf Me.EditObject Is Data.tPokladnicnyDoklad Then
            Dim PD As Data.tPokladnicnyDoklad = DirectCast(Me.EditObject, Data.tPokladnicnyDoklad)
            If PD.Polozky.Count > 0 Then
                If Not PD.Polozky(0).Zaznam.IsEmpty Then Return True Else Return False
            End If
        Else
            Dim BD As Data.tBankovyDoklad = DirectCast(Me.EditObject, Data.tBankovyDoklad)
            If BD.Polozky.Count > 0 Then
                If Not CType(BD.Polozky(0), Data.tBankovyDokladPol).Zaznam.IsEmpty Then Return True Else Return False
            End If
        End If

        Return False
    End Function

End Class
End Namespace
