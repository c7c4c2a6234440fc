' Turns the inherited GridPE form into the received delivery notes list. The constructor sets the
' caption, warehouse mode, row filter and panel postfix, and the Load handler sets the rotated
' title.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class GridPEDL
    Inherits GridPE
#Region "Deklaracie premennych"
#End Region
#Region " Windows Form Designer generated code "
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.Name = "GridPEDL"
        FaSkl = eFaSkl.Skl
        Me.Text = "DL došlé (príjemky)"
        ' Both placeholders receive True, so a row is listed when either of the two flags is set.
        CriteriaFaDl = DevExpress.Data.Filtering.CriteriaOperator.Parse("(DL = ?) Or (VyradenyZoSkladu = ?)", True, True)
        UPanelGridPe.DC_Postfix = "PEDL"
    End Sub

#End Region
    Private Sub GridVEDL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyBase.UrobNadpisRot("DL došlé (príjemky)", True)
    End Sub
End Class
End Namespace
