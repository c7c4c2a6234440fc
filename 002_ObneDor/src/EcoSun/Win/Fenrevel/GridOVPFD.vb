' Defines four grid forms that differ only in configuration. Each constructor first lets the base
' form build itself. It then overrides the name, the FaSkl value, the caption and the CriteriaFaDl
' filter, and adjusts its grid panel: data postfix, default button value and the visibility of the
' new-order button. On load each form calls UrobNadpisRot with its caption.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Fenrevel
Public Class GridOV
    Inherits GridOVPFD

    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        Me.Name = "GridOV"
        Me.FaSkl = 2
        Text = "Objednávky vystavené"
        ' Parse fills the ? with True, so the filter keeps rows whose OBJ field is True; GridPFD
        ' and GridPFV do the same with PF, and GridPEFA with FA.
        CriteriaFaDl = CriteriaOperator.Parse("OBJ=?", True)
        UPanelGridOVPFD.defVolbaTlacak = 172

        ' Zobrazovať rok
        UPanelGridOVPFD.RokVisible = True
        UPanelGridOVPFD.NedavatMesiacDoTextu = True
        ' Hidden here and in GridPFD, so these two grids offer no new-order button.
        UPanelGridOVPFD.BarButtonItemNovaObjednavka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub
    ''' <summary>
    ''' Runs after the constructor, so the caption is applied once the form loads.
    ''' </summary>
    Private Sub GridOD_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UrobNadpisRot("Objednávky vystavené", True)

    End Sub
    Private Sub InitializeComponent()
        SuspendLayout()
        ' 
        ' GridOV
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(763, 505)
        Name = "GridOV"
        Me.RokVisible = True
        ResumeLayout(False)
    End Sub
End Class
Public Class GridPFD
    Inherits GridOVPFD

    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        Me.Name = "GridPFD"
        Me.FaSkl = 1
        Text = "Predfaktúry došlé"
        CriteriaFaDl = CriteriaOperator.Parse("PF=?", True)

        UPanelGridOVPFD.DC_Postfix = "PFD"
        UPanelGridOVPFD.BarButtonItemNovaObjednavka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub
    Private Sub GridOD_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UrobNadpisRot("Predfaktúry došlé", True)

    End Sub
End Class
Public Class GridPFV
    Inherits GridODPFV

    ''' <summary>
    ''' Tvorca triedy grid Predfaktúr vystavených
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        Me.Name = "GridPFV"
        FaSkl = 1
        Me.Text = "Predfaktúry vystavené"
        CriteriaFaDl = DevExpress.Data.Filtering.CriteriaOperator.Parse("PF=?", True)
        ' GridPFV derives from GridODPFV, whose panel is UPanelGridVE rather than UPanelGridOVPFD.
        UPanelGridVE.DC_Postfix = "PFV"
        UPanelGridVE.defVolbaTlacak = 161

    End Sub
    Private Sub GridOD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Predfaktúry vystavené", True)
    End Sub

End Class
Public Class GridPEFA
    Inherits GridPE
    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        Me.Name = "GridPEFA"
        FaSkl = 1
        Text = "Faktúry prijaté"
        CriteriaFaDl = DevExpress.Data.Filtering.CriteriaOperator.Parse("FA=?", True)
        UPanelGridPe.DC_Postfix = "PEFA"

    End Sub
End Class
End Namespace
