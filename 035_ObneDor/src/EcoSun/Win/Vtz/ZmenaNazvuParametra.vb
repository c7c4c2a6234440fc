Namespace EcoSun.Win.Vtz
Public Class ZmenaNazvuParametra
    Private lEditObject As ObneDor.EcoSun.Data.tVtzZariadenieNezaradene
    Public Sub New(ByRef EditObject As ObneDor.EcoSun.Data.tVtzZariadenieNezaradene)
        MyBase.New()
        lEditObject = EditObject
        Call InitializeComponent()
        ' InitProperties must follow InitializeComponent, because the five text edits exist only
        ' after it runs.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BTextEditNazov1.EditValue = Me.lEditObject.NazovPrvehoParametra
        Me.BTextEditNazov2.EditValue = Me.lEditObject.NazovDruhehoParametra
        Me.BTextEditNazov3.EditValue = Me.lEditObject.NazovTretiehoParametra
        Me.BTextEditNazov4.EditValue = Me.lEditObject.NazovStvrtehoParametra
        Me.BTextEditNazov5.EditValue = Me.lEditObject.NazovPiatehoParametra
    End Sub

    ''' <summary>
    ''' Cancel leaves the object unchanged, since the names are copied back only in the OK handler.
    ''' </summary>
    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' The five names are written straight into the object passed to the constructor, so the
        ' caller sees them. Convert.ToString turns a Nothing EditValue into an empty string.
        Me.lEditObject.NazovPrvehoParametra = Convert.ToString(Me.BTextEditNazov1.EditValue)
        Me.lEditObject.NazovDruhehoParametra = Convert.ToString(Me.BTextEditNazov2.EditValue)
        Me.lEditObject.NazovTretiehoParametra = Convert.ToString(Me.BTextEditNazov3.EditValue)
        Me.lEditObject.NazovStvrtehoParametra = Convert.ToString(Me.BTextEditNazov4.EditValue)
        Me.lEditObject.NazovPiatehoParametra = Convert.ToString(Me.BTextEditNazov5.EditValue)
        Me.lEditObject.Save()
        ' Commits any pending edit that the form's binding manager holds for this object.
        Me.BindingContext(Me.lEditObject).EndCurrentEdit()
        Me.Close()
    End Sub
End Class
End Namespace
