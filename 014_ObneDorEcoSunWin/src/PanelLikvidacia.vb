' Hides the PDF viewer's open-file button at run time and, on button click, shows the description
' of the task edited by the hosting task form.
Option Compare Text

''' <summary>
'''   Panel likvidacie
''' </summary>
Public Class PanelLikvidacia

    Private Sub UPanelPdf1_Load(sender As Object, e As EventArgs) Handles UPanelPdf1.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            UPanelPdf1.PdfFileOpenBarItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButtonVyjadrenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyjadrenie.Click
        If sender.parent IsNot Nothing AndAlso sender.parent.parentform IsNot Nothing Then
            ' Option Compare Text makes this form-name match ignore letter case.
            If sender.parent.parentform.Name = "EditUloha" Then
                Dim oUloha As EcoSun.Data.tUloha
                ' Late-bound; the form's edit object is taken to be a task.
                oUloha = sender.parent.parentform.editobject
                MsgBox(oUloha.PopisUlohy, MsgBoxStyle.Information, My.Resources.Pro_PanelLikvidacia_InformaciaOdZadavatelaSchvalovacejUlohy)
            End If
        End If
    End Sub
End Class
