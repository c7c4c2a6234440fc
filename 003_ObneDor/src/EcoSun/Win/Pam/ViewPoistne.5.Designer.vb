Namespace EcoSun.Win.Pam
Partial Class ViewPoistne
    Inherits ObneDor.Fw.Win.bXtraForm

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPoistneInvZamnec
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(163, 150)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(163, 254)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(145, 26)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(163, 280)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(145, 26)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(163, 306)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(145, 26)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditSpoluZamestnanec
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(163, 332)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVymZakNemZamnec
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(308, 98)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditVymZakStaZamnec
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(308, 124)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditVymZakInvZamnec
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(308, 150)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditVymZakPvnZamnec
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(308, 176)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(308, 254)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(148, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(308, 280)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(148, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(308, 306)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(148, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(308, 332)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(148, 26)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditSpoluZamestnavatel
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(456, 332)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditPoistneRezZamtel
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(456, 306)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditPoistneGarZamtel
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(456, 280)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditPoistneUraZamtel
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(456, 254)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditPoistnePvnZamtel
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(456, 176)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditPoistneInvZamtel
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(456, 150)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPoistneStaZamtel
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(456, 124)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditPoistneNemZamtel
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(456, 98)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditVymZakNemZamtel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(603, 98)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditVymZakStaZamtel
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(603, 124)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditVymZakInvZamtel
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(603, 150)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditVymZakPvnZamtel
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(603, 176)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditVymZakUraZamtel
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(603, 254)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditVymZakGarZamtel
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(603, 280)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditVymZakRezZamtel
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(603, 306)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(603, 332)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(150, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "Zamestnanec"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(163, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(293, 23)
        Me.SimpleLabelItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(100, 0, 0, 0)
        Me.SimpleLabelItem1.Text = "Zamestnanec"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "Zamestnávateľ"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(456, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(297, 23)
        Me.SimpleLabelItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(100, 0, 0, 0)
        Me.SimpleLabelItem2.Text = "Zamestnávateľ"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.CustomizationFormText = "Poistenie"
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 23)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(163, 23)
        Me.SimpleLabelItem3.Text = "Poistenie"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.CustomizationFormText = "Zdravotné"
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 46)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem4.Text = "Zdravotné"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.CustomizationFormText = "Nemocenské"
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 98)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem5.Text = "Nemocenské"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.CustomizationFormText = "Starobné"
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 124)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem6.Text = "Starobné"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.CustomizationFormText = "Invalidné"
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem7.Text = "Invalidné"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.CustomizationFormText = "Poistenie v nezamestnanosti"
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 176)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem8.Text = "Poistenie v nezamestnanosti"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.CustomizationFormText = "Úrazové"
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(0, 254)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem9.Text = "Úrazové"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.CustomizationFormText = "Garančné"
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(0, 280)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem10.Text = "Garančné"
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.CustomizationFormText = "Rezervný fond"
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(0, 306)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem11.Text = "Rezervný fond"
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem12
        '
        Me.SimpleLabelItem12.AllowHotTrack = False
        Me.SimpleLabelItem12.CustomizationFormText = "Poistné spolu"
        Me.SimpleLabelItem12.Location = New System.Drawing.Point(0, 332)
        Me.SimpleLabelItem12.Name = "SimpleLabelItem12"
        Me.SimpleLabelItem12.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem12.Text = "Poistné spolu"
        Me.SimpleLabelItem12.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem13
        '
        Me.SimpleLabelItem13.AllowHotTrack = False
        Me.SimpleLabelItem13.CustomizationFormText = "Poistné"
        Me.SimpleLabelItem13.Location = New System.Drawing.Point(163, 23)
        Me.SimpleLabelItem13.Name = "SimpleLabelItem13"
        Me.SimpleLabelItem13.Size = New System.Drawing.Size(145, 23)
        Me.SimpleLabelItem13.Text = "Poistné"
        Me.SimpleLabelItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem13.TextSize = New System.Drawing.Size(35, 13)
        '
        'SimpleLabelItem14
        '
        Me.SimpleLabelItem14.AllowHotTrack = False
        Me.SimpleLabelItem14.CustomizationFormText = "Vymeriavací základ"
        Me.SimpleLabelItem14.Location = New System.Drawing.Point(308, 23)
        Me.SimpleLabelItem14.Name = "SimpleLabelItem14"
        Me.SimpleLabelItem14.Size = New System.Drawing.Size(148, 23)
        Me.SimpleLabelItem14.Text = "Vymeriavací základ"
        Me.SimpleLabelItem14.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem15
        '
        Me.SimpleLabelItem15.AllowHotTrack = False
        Me.SimpleLabelItem15.CustomizationFormText = "Poistné"
        Me.SimpleLabelItem15.Location = New System.Drawing.Point(456, 23)
        Me.SimpleLabelItem15.Name = "SimpleLabelItem15"
        Me.SimpleLabelItem15.Size = New System.Drawing.Size(147, 23)
        Me.SimpleLabelItem15.Text = "Poistné"
        Me.SimpleLabelItem15.TextSize = New System.Drawing.Size(137, 13)
        '
        'SimpleLabelItem16
        '
        Me.SimpleLabelItem16.AllowHotTrack = False
        Me.SimpleLabelItem16.CustomizationFormText = "Vymeriavací základ"
        Me.SimpleLabelItem16.Location = New System.Drawing.Point(603, 23)
        Me.SimpleLabelItem16.Name = "SimpleLabelItem16"
        Me.SimpleLabelItem16.Size = New System.Drawing.Size(150, 23)
        Me.SimpleLabelItem16.Text = "Vymeriavací základ"
        Me.SimpleLabelItem16.TextSize = New System.Drawing.Size(137, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoistneOspZamnec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(163, 228)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(145, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditVymZakOSPZamnec
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(308, 228)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(148, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem17
        '
        Me.SimpleLabelItem17.AllowHotTrack = False
        Me.SimpleLabelItem17.Location = New System.Drawing.Point(0, 228)
        Me.SimpleLabelItem17.Name = "SimpleLabelItem17"
        Me.SimpleLabelItem17.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem17.Text = "Osobitné sociálne poistenie"
        Me.SimpleLabelItem17.TextSize = New System.Drawing.Size(137, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(456, 228)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(297, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem18
        '
        Me.SimpleLabelItem18.AllowHotTrack = False
        Me.SimpleLabelItem18.CustomizationFormText = "Poistenie v nezamestnanosti"
        Me.SimpleLabelItem18.Location = New System.Drawing.Point(0, 202)
        Me.SimpleLabelItem18.Name = "SimpleLabelItem18"
        Me.SimpleLabelItem18.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem18.Text = "Poistné na finančnú podporu"
        Me.SimpleLabelItem18.TextSize = New System.Drawing.Size(137, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditPoistnePfpZamtel
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(456, 202)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem33.Text = "LayoutControlItem19"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEditVymZakPfpZamtel
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(603, 202)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem34.Text = "LayoutControlItem19"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(163, 202)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(293, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(308, 72)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(445, 26)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLabel1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(163, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditDopocetDoMinPreZPZnec
        Me.LayoutControlItem23.CustomizationFormText = "Zdravotné"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(163, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem23.Text = "Zdravotné"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
    End Sub
End Class
End Namespace
