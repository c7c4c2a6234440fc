' Button edit control that only passes construction on to bButtonEdit.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms

Public Class bButtonEditICDPH : Inherits bButtonEdit
 
    Public Sub New()
        MyBase.New()
    End Sub
End Class
