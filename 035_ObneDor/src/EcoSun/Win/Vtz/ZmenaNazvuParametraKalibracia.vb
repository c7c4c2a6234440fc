' Dialog form for editing the five parameter names of a calibration object: the constructor loads
' the names into text editors, OK writes them back and saves the object, and the cancel button
' closes the form without writing anything.
Namespace EcoSun.Win.Vtz
Public Class ZmenaNazvuParametraKalibracia

    ''' <summary>
    ''' The object being edited; its names are only changed when OK is clicked.
    ''' </summary>
    Private lEditObject As Data.tVtzZariadenieKalibracia

    Public Sub New(ByRef EditObject As Data.tVtzZariadenieKalibracia)

        lEditObject = EditObject
        ' This call is required by the designer.
        InitializeComponent()
        ' This must run after InitializeComponent, because it fills the text editors that the
        ' designer creates.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BTextEditNazov1.EditValue = lEditObject.NazovPrvehoParametra
        BTextEditNazov2.EditValue = lEditObject.NazovDruhehoParametra
        BTextEditNazov3.EditValue = lEditObject.NazovTretiehoParametra
        BTextEditNazov4.EditValue = lEditObject.NazovStvrtehoParametra
        BTextEditNazov5.EditValue = lEditObject.NazovPiatehoParametra
    End Sub

    Private Sub BSimpleButtonZrus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonOK.Click
        lEditObject.NazovPrvehoParametra = BTextEditNazov1.EditValue.ToString
        lEditObject.NazovDruhehoParametra = BTextEditNazov2.EditValue.ToString
        lEditObject.NazovTretiehoParametra = BTextEditNazov3.EditValue.ToString
        lEditObject.NazovStvrtehoParametra = BTextEditNazov4.EditValue.ToString
        lEditObject.NazovPiatehoParametra = BTextEditNazov5.EditValue.ToString
        lEditObject.Save()
        ' Ends any pending binding edit on the object after saving and before the form closes.
        Me.BindingContext.Item(lEditObject).EndCurrentEdit()
        Me.Close()
    End Sub

End Class
End Namespace
