Namespace EcoSun.Win.Pam
Partial Public Class ViewPoistne
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        CType(Me.LayoutControlGroupPoMesiacoch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlGroupPoMesiacoch
        '
        Me.LayoutControlGroupPoMesiacoch.CustomizationFormText = "Poistné po mesiacoch"
        Me.LayoutControlGroupPoMesiacoch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30})
        Me.LayoutControlGroupPoMesiacoch.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPoMesiacoch.Name = "LayoutControlGroupPoMesiacoch"
        Me.LayoutControlGroupPoMesiacoch.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPoMesiacoch.Size = New System.Drawing.Size(753, 358)
        Me.LayoutControlGroupPoMesiacoch.Text = "Poistné po mesiacoch"
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.UPanelGridViewPoistne1
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(753, 358)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(388, 385)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(369, 35)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ViewPoistne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(757, 420)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ViewPoistne"
        Me.RokVisible = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = "Poistné"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditVymZakOSPZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneOspZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpoluZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpoluZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakRezZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneRezZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneGarZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakGarZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneUraZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakUraZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakPvnZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistnePvnZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakPvnZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistnePvnZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakStaZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneStaZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneStaZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakInvZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneInvZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneInvZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakInvZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakStaZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneNemZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneNemZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakNemZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakNemZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZdrZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakZdrZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakZdrZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZdrZamnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistnePfpZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVymZakPfpZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDopocetDoMinPreZPZnec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPoMesiacoch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
