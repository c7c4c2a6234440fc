Namespace EcoSun.Win.Pam
Partial Class TlacakStatistiky
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakStatistiky))
        Me.BTextEditZenyZakladne.TabIndex = 232
        Me.BLayoutControlItem163.Control = Me.BTextEditMuziZakladne
        Me.BLayoutControlItem163.Location = New System.Drawing.Point(0, 277)
        Me.BLayoutControlItem163.Name = "BLayoutControlItem163"
        Me.BLayoutControlItem163.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem163.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem163.Text = "Osoby so základným vzdelaním (ISCED 1) alebo nižším sekundárnym (ISCED 2) vzdela" & _
    "ním – MUŽI"
        Me.BLayoutControlItem163.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem163.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem163.TextToControlDistance = 5
        '
        'BTextEditMuziZakladne
        '
        Me.BTextEditMuziZakladne.EnterIndex = 0
        Me.BTextEditMuziZakladne.EnterStop = False
        Me.BTextEditMuziZakladne.HodnotaAutomatickyPamatat = False
        Me.BTextEditMuziZakladne.Location = New System.Drawing.Point(513, 396)
        Me.BTextEditMuziZakladne.Name = "BTextEditMuziZakladne"
        Me.BTextEditMuziZakladne.NoUpAndDown = True
        Me.BTextEditMuziZakladne.ReadOnlyKeepNormalColors = True
        Me.BTextEditMuziZakladne.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditMuziZakladne.StyleController = Me.BLayoutControl1
        Me.BTextEditMuziZakladne.TabIndex = 233
        '
        'BLayoutControlItem164
        '
        Me.BLayoutControlItem164.Control = Me.BTextEditZenyStredne
        Me.BLayoutControlItem164.Location = New System.Drawing.Point(0, 301)
        Me.BLayoutControlItem164.Name = "BLayoutControlItem164"
        Me.BLayoutControlItem164.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem164.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem164.Text = "Osoby s vyšším sekundárnym (ISCED 3) vzdelaním alebo post-sekundárnym (ISCED 4) " & _
    "vzdelaním – ŽENY"
        Me.BLayoutControlItem164.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem164.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem164.TextToControlDistance = 5
        '
        'BTextEditZenyStredne
        '
        Me.BTextEditZenyStredne.EnterIndex = 0
        Me.BTextEditZenyStredne.EnterStop = False
        Me.BTextEditZenyStredne.HodnotaAutomatickyPamatat = False
        Me.BTextEditZenyStredne.Location = New System.Drawing.Point(513, 420)
        Me.BTextEditZenyStredne.Name = "BTextEditZenyStredne"
        Me.BTextEditZenyStredne.NoUpAndDown = True
        Me.BTextEditZenyStredne.ReadOnlyKeepNormalColors = True
        Me.BTextEditZenyStredne.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditZenyStredne.StyleController = Me.BLayoutControl1
        Me.BTextEditZenyStredne.TabIndex = 234
        '
        'BLayoutControlItem165
        '
        Me.BLayoutControlItem165.Control = Me.BTextEditMuziStredne
        Me.BLayoutControlItem165.Location = New System.Drawing.Point(0, 325)
        Me.BLayoutControlItem165.Name = "BLayoutControlItem165"
        Me.BLayoutControlItem165.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem165.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem165.Text = "Osoby s vyšším sekundárnym (ISCED 3) vzdelaním alebo post-sekundárnym (ISCED 4) " & _
    "vzdelaním – MUŽI"
        Me.BLayoutControlItem165.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem165.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem165.TextToControlDistance = 5
        '
        'BTextEditMuziStredne
        '
        Me.BTextEditMuziStredne.EnterIndex = 0
        Me.BTextEditMuziStredne.EnterStop = False
        Me.BTextEditMuziStredne.HodnotaAutomatickyPamatat = False
        Me.BTextEditMuziStredne.Location = New System.Drawing.Point(513, 444)
        Me.BTextEditMuziStredne.Name = "BTextEditMuziStredne"
        Me.BTextEditMuziStredne.NoUpAndDown = True
        Me.BTextEditMuziStredne.ReadOnlyKeepNormalColors = True
        Me.BTextEditMuziStredne.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditMuziStredne.StyleController = Me.BLayoutControl1
        Me.BTextEditMuziStredne.TabIndex = 235
        '
        'BLayoutControlItem166
        '
        Me.BLayoutControlItem166.Control = Me.BTextEditZenyVysoke
        Me.BLayoutControlItem166.Location = New System.Drawing.Point(0, 349)
        Me.BLayoutControlItem166.Name = "BLayoutControlItem166"
        Me.BLayoutControlItem166.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem166.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem166.Text = "Osoby s terciárnym vzdelaním (ISCED 5 až 8) – ŽENY"
        Me.BLayoutControlItem166.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem166.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem166.TextToControlDistance = 5
        '
        'BTextEditZenyVysoke
        '
        Me.BTextEditZenyVysoke.EnterIndex = 0
        Me.BTextEditZenyVysoke.EnterStop = False
        Me.BTextEditZenyVysoke.HodnotaAutomatickyPamatat = False
        Me.BTextEditZenyVysoke.Location = New System.Drawing.Point(513, 468)
        Me.BTextEditZenyVysoke.Name = "BTextEditZenyVysoke"
        Me.BTextEditZenyVysoke.NoUpAndDown = True
        Me.BTextEditZenyVysoke.ReadOnlyKeepNormalColors = True
        Me.BTextEditZenyVysoke.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditZenyVysoke.StyleController = Me.BLayoutControl1
        Me.BTextEditZenyVysoke.TabIndex = 236
        '
        'BLayoutControlItem168
        '
        Me.BLayoutControlItem168.Control = Me.BTextEditZenyMiesto
        Me.BLayoutControlItem168.Location = New System.Drawing.Point(0, 397)
        Me.BLayoutControlItem168.Name = "BLayoutControlItem168"
        Me.BLayoutControlItem168.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem168.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem168.Text = "Počet účastníkov, ktorí si udržali pracovné miesta šesť mesiacov po skončení pomo" & _
    "ci – ŽENY"
        Me.BLayoutControlItem168.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem168.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem168.TextToControlDistance = 5
        '
        'BTextEditZenyMiesto
        '
        Me.BTextEditZenyMiesto.EnterIndex = 0
        Me.BTextEditZenyMiesto.EnterStop = False
        Me.BTextEditZenyMiesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditZenyMiesto.Location = New System.Drawing.Point(513, 516)
        Me.BTextEditZenyMiesto.Name = "BTextEditZenyMiesto"
        Me.BTextEditZenyMiesto.NoUpAndDown = True
        Me.BTextEditZenyMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditZenyMiesto.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditZenyMiesto.StyleController = Me.BLayoutControl1
        Me.BTextEditZenyMiesto.TabIndex = 238
        '
        'BLayoutControlItem167
        '
        Me.BLayoutControlItem167.Control = Me.BTextEditMuziVysoke
        Me.BLayoutControlItem167.Location = New System.Drawing.Point(0, 373)
        Me.BLayoutControlItem167.Name = "BLayoutControlItem167"
        Me.BLayoutControlItem167.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem167.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem167.Text = "Osoby s terciárnym vzdelaním (ISCED 5 až 8) – MUŽI"
        Me.BLayoutControlItem167.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem167.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem167.TextToControlDistance = 5
        '
        'BTextEditMuziVysoke
        '
        Me.BTextEditMuziVysoke.EnterIndex = 0
        Me.BTextEditMuziVysoke.EnterStop = False
        Me.BTextEditMuziVysoke.HodnotaAutomatickyPamatat = False
        Me.BTextEditMuziVysoke.Location = New System.Drawing.Point(513, 492)
        Me.BTextEditMuziVysoke.Name = "BTextEditMuziVysoke"
        Me.BTextEditMuziVysoke.NoUpAndDown = True
        Me.BTextEditMuziVysoke.ReadOnlyKeepNormalColors = True
        Me.BTextEditMuziVysoke.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditMuziVysoke.StyleController = Me.BLayoutControl1
        Me.BTextEditMuziVysoke.TabIndex = 237
        '
        'BLayoutControlItem169
        '
        Me.BLayoutControlItem169.Control = Me.BTextEditMuziMiesto
        Me.BLayoutControlItem169.Location = New System.Drawing.Point(0, 421)
        Me.BLayoutControlItem169.Name = "BLayoutControlItem169"
        Me.BLayoutControlItem169.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem169.Size = New System.Drawing.Size(617, 24)
        Me.BLayoutControlItem169.Text = "Počet účastníkov, ktorí si udržali pracovné miesta šesť mesiacov po skončení pomo" & _
    "ci – MUŽI"
        Me.BLayoutControlItem169.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem169.TextSize = New System.Drawing.Size(500, 20)
        Me.BLayoutControlItem169.TextToControlDistance = 5
        '
        'BTextEditMuziMiesto
        '
        Me.BTextEditMuziMiesto.EnterIndex = 0
        Me.BTextEditMuziMiesto.EnterStop = False
        Me.BTextEditMuziMiesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditMuziMiesto.Location = New System.Drawing.Point(513, 540)
        Me.BTextEditMuziMiesto.Name = "BTextEditMuziMiesto"
        Me.BTextEditMuziMiesto.NoUpAndDown = True
        Me.BTextEditMuziMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMuziMiesto.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditMuziMiesto.StyleController = Me.BLayoutControl1
        Me.BTextEditMuziMiesto.TabIndex = 239
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 50)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(617, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 60)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(617, 1)
        '
        'CheckedComboBoxEditStredisko
        '
        Me.CheckedComboBoxEditStredisko.EditValue = ""
        Me.CheckedComboBoxEditStredisko.Location = New System.Drawing.Point(60, 67)
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CheckedComboBoxEditStredisko.Properties.ShowPopupCloseButton = False
        Me.CheckedComboBoxEditStredisko.Size = New System.Drawing.Size(558, 20)
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        Me.CheckedComboBoxEditStredisko.TabIndex = 119
        '
        'LayoutStredisko
        '
        Me.LayoutStredisko.Control = Me.CheckedComboBoxEditStredisko
        Me.LayoutStredisko.CustomizationFormText = "Stredisko"
        Me.LayoutStredisko.Location = New System.Drawing.Point(0, 62)
        Me.LayoutStredisko.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutStredisko.MinSize = New System.Drawing.Size(240, 31)
        Me.LayoutStredisko.Name = "LayoutStredisko"
        Me.LayoutStredisko.Size = New System.Drawing.Size(623, 31)
        Me.LayoutStredisko.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutStredisko.Text = "Stredisko"
        Me.LayoutStredisko.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutStredisko.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutStredisko.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 3659)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(623, 10)
        '
        'BLabel102
        '
        Me.BLabel102.Location = New System.Drawing.Point(8, 3120)
        Me.BLabel102.Name = "BLabel102"
        Me.BLabel102.Size = New System.Drawing.Size(298, 20)
        Me.BLabel102.TabIndex = 240
        Me.BLabel102.Text = "Názov hlavnej činnosti podniku"
        Me.BLabel102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem156
        '
        Me.BLayoutControlItem156.Control = Me.BLabel102
        Me.BLayoutControlItem156.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem156.Name = "BLayoutControlItem156"
        Me.BLayoutControlItem156.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem156.Size = New System.Drawing.Size(308, 24)
        Me.BLayoutControlItem156.TextVisible = False
        '
        'BLayoutControlGroupPracaB02_04
        '
        Me.BLayoutControlGroupPracaB02_04.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem156, Me.BLayoutControlItem171, Me.BLayoutControlItem172, Me.BLayoutControlItem170, Me.EmptySpaceItem10, Me.BLayoutControlItem173, Me.EmptySpaceItem11, Me.EmptySpaceItem4, Me.BLayoutControlItem174, Me.EmptySpaceItem12, Me.BLayoutControlItem175, Me.BLayoutControlItem176, Me.BLayoutControlItem177, Me.BLayoutControlItem178, Me.BLayoutControlItem179, Me.BLayoutControlItem180, Me.BLayoutControlItem181, Me.BLayoutControlItem182, Me.BLayoutControlItem183, Me.BLayoutControlItem184, Me.BLayoutControlItem185, Me.BLayoutControlItem186, Me.BLayoutControlItem187, Me.BLayoutControlItem188, Me.BLayoutControlItem189, Me.BLayoutControlItem190, Me.BLayoutControlItem191, Me.BLayoutControlItem192, Me.BLayoutControlItem193, Me.BLayoutControlItem194, Me.BLayoutControlItem195, Me.BLayoutControlItem196, Me.BLayoutControlItem197, Me.BLayoutControlItem198, Me.BLayoutControlItem199, Me.BLayoutControlItem200, Me.BLayoutControlItem201, Me.BLayoutControlItem202, Me.BLayoutControlItem203})
        Me.BLayoutControlGroupPracaB02_04.Location = New System.Drawing.Point(0, 3094)
        Me.BLayoutControlGroupPracaB02_04.Name = "BLayoutControlGroupPracaB02_04"
        Me.BLayoutControlGroupPracaB02_04.Size = New System.Drawing.Size(623, 565)
        Me.BLayoutControlGroupPracaB02_04.Text = "Práca/B 2-04"
        '
        'BLayoutControlItem171
        '
        Me.BLayoutControlItem171.Control = Me.BLabel104
        Me.BLayoutControlItem171.Location = New System.Drawing.Point(344, 64)
        Me.BLayoutControlItem171.Name = "BLayoutControlItem171"
        Me.BLayoutControlItem171.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 6, 6)
        Me.BLayoutControlItem171.Size = New System.Drawing.Size(60, 32)
        Me.BLayoutControlItem171.TextVisible = False
        '
        'BLabel104
        '
        Me.BLabel104.Location = New System.Drawing.Point(352, 3188)
        Me.BLabel104.Name = "BLabel104"
        Me.BLabel104.Size = New System.Drawing.Size(50, 20)
        Me.BLabel104.TabIndex = 242
        Me.BLabel104.Text = "hodiny"
        Me.BLabel104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem172
        '
        Me.BLayoutControlItem172.Control = Me.BLabel105
        Me.BLayoutControlItem172.Location = New System.Drawing.Point(344, 96)
        Me.BLayoutControlItem172.Name = "BLayoutControlItem172"
        Me.BLayoutControlItem172.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 6, 6)
        Me.BLayoutControlItem172.Size = New System.Drawing.Size(60, 32)
        Me.BLayoutControlItem172.TextVisible = False
        '
        'BLabel105
        '
        Me.BLabel105.Location = New System.Drawing.Point(352, 3220)
        Me.BLabel105.Name = "BLabel105"
        Me.BLabel105.Size = New System.Drawing.Size(50, 20)
        Me.BLabel105.TabIndex = 243
        Me.BLabel105.Text = "minúty"
        Me.BLabel105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem170
        '
        Me.BLayoutControlItem170.Control = Me.BLabel103
        Me.BLayoutControlItem170.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem170.Name = "BLayoutControlItem170"
        Me.BLayoutControlItem170.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem170.Size = New System.Drawing.Size(308, 30)
        Me.BLayoutControlItem170.TextVisible = False
        '
        'BLabel103
        '
        Me.BLabel103.Location = New System.Drawing.Point(8, 3144)
        Me.BLabel103.Name = "BLabel103"
        Me.BLabel103.Size = New System.Drawing.Size(298, 26)
        Me.BLabel103.TabIndex = 241
        Me.BLabel103.Text = "Kód SK NACE hlavnej činnosti podniku"
        Me.BLabel103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 54)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(617, 10)
        '
        'BLayoutControlItem173
        '
        Me.BLayoutControlItem173.Control = Me.BLabel106
        Me.BLayoutControlItem173.Location = New System.Drawing.Point(0, 64)
        Me.BLayoutControlItem173.Name = "BLayoutControlItem173"
        Me.BLayoutControlItem173.Size = New System.Drawing.Size(344, 64)
        Me.BLayoutControlItem173.TextVisible = False
        '
        'BLabel106
        '
        Me.BLabel106.Location = New System.Drawing.Point(8, 3187)
        Me.BLabel106.Name = "BLabel106"
        Me.BLabel106.Size = New System.Drawing.Size(334, 54)
        Me.BLabel106.TabIndex = 244
        Me.BLabel106.Text = resources.GetString("BLabel106.Text")
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(617, 10)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 528)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(617, 10)
        '
        'BLayoutControlItem174
        '
        Me.BLayoutControlItem174.Control = Me.BLabel107
        Me.BLayoutControlItem174.Location = New System.Drawing.Point(404, 138)
        Me.BLayoutControlItem174.Name = "BLayoutControlItem174"
        Me.BLayoutControlItem174.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem174.TextVisible = False
        '
        'BLabel107
        '
        Me.BLabel107.Location = New System.Drawing.Point(412, 3261)
        Me.BLabel107.Name = "BLabel107"
        Me.BLabel107.Size = New System.Drawing.Size(203, 20)
        Me.BLabel107.TabIndex = 245
        Me.BLabel107.Text = "V sledovanom štvrťroku"
        Me.BLabel107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(262, 138)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(142, 30)
        '
        'BLayoutControlItem175
        '
        Me.BLayoutControlItem175.Control = Me.BLabel108
        Me.BLayoutControlItem175.Location = New System.Drawing.Point(0, 498)
        Me.BLayoutControlItem175.Name = "BLayoutControlItem175"
        Me.BLayoutControlItem175.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem175.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem175.TextVisible = False
        Me.BLayoutControlItem175.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLabel108
        '
        Me.BLabel108.Location = New System.Drawing.Point(8, 3618)
        Me.BLabel108.Name = "BLabel108"
        Me.BLabel108.Size = New System.Drawing.Size(394, 26)
        Me.BLabel108.TabIndex = 246
        Me.BLabel108.Text = "Kontrolný súčet (r. 1 až 11)"
        Me.BLabel108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem176
        '
        Me.BLayoutControlItem176.Control = Me.BLabel109
        Me.BLayoutControlItem176.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem176.Name = "BLayoutControlItem176"
        Me.BLayoutControlItem176.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem176.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem176.TextVisible = False
        '
        'BLabel109
        '
        Me.BLabel109.Location = New System.Drawing.Point(8, 3288)
        Me.BLabel109.Name = "BLabel109"
        Me.BLabel109.Size = New System.Drawing.Size(394, 26)
        Me.BLabel109.TabIndex = 247
        Me.BLabel109.Text = "Priemerný evidenčný počet zamestnancov vo fyzických osobách" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(bez osôb" & _
    " pracujúcich na dohody)"
        Me.BLabel109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem177
        '
        Me.BLayoutControlItem177.Control = Me.BLabel110
        Me.BLayoutControlItem177.Location = New System.Drawing.Point(0, 198)
        Me.BLayoutControlItem177.Name = "BLayoutControlItem177"
        Me.BLayoutControlItem177.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem177.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem177.TextVisible = False
        '
        'BLabel110
        '
        Me.BLabel110.Location = New System.Drawing.Point(8, 3318)
        Me.BLabel110.Name = "BLabel110"
        Me.BLabel110.Size = New System.Drawing.Size(394, 26)
        Me.BLabel110.TabIndex = 248
        Me.BLabel110.Text = "Priemerný počet obsadených pracovných miest"
        Me.BLabel110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem178
        '
        Me.BLayoutControlItem178.Control = Me.BLabel111
        Me.BLayoutControlItem178.Location = New System.Drawing.Point(0, 468)
        Me.BLayoutControlItem178.Name = "BLayoutControlItem178"
        Me.BLayoutControlItem178.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem178.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem178.TextVisible = False
        '
        'BLabel111
        '
        Me.BLabel111.Location = New System.Drawing.Point(8, 3588)
        Me.BLabel111.Name = "BLabel111"
        Me.BLabel111.Size = New System.Drawing.Size(394, 26)
        Me.BLabel111.TabIndex = 249
        Me.BLabel111.Text = "Povinné príspevky na zákonné poistenie platené" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zamestnávateľom za zamestnancov " & _
    "(v EUR)"
        Me.BLabel111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem179
        '
        Me.BLayoutControlItem179.Control = Me.BLabel112
        Me.BLayoutControlItem179.Location = New System.Drawing.Point(0, 438)
        Me.BLayoutControlItem179.Name = "BLayoutControlItem179"
        Me.BLayoutControlItem179.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem179.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem179.TextVisible = False
        '
        'BLabel112
        '
        Me.BLabel112.Location = New System.Drawing.Point(8, 3558)
        Me.BLabel112.Name = "BLabel112"
        Me.BLabel112.Size = New System.Drawing.Size(394, 26)
        Me.BLabel112.TabIndex = 250
        Me.BLabel112.Text = "Peňažné plnenia zo zisku po zdanení vlastným zamestnancom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(v EUR)"
        Me.BLabel112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem180
        '
        Me.BLayoutControlItem180.Control = Me.BLabel113
        Me.BLayoutControlItem180.Location = New System.Drawing.Point(0, 408)
        Me.BLayoutControlItem180.Name = "BLayoutControlItem180"
        Me.BLayoutControlItem180.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem180.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem180.TextVisible = False
        '
        'BLabel113
        '
        Me.BLabel113.Location = New System.Drawing.Point(8, 3528)
        Me.BLabel113.Name = "BLabel113"
        Me.BLabel113.Size = New System.Drawing.Size(394, 26)
        Me.BLabel113.TabIndex = 251
        Me.BLabel113.Text = "Náhrady za pracovnú pohotovosť mimo pracoviska (v EUR)"
        Me.BLabel113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem181
        '
        Me.BLayoutControlItem181.Control = Me.BLabel114
        Me.BLayoutControlItem181.Location = New System.Drawing.Point(0, 378)
        Me.BLayoutControlItem181.Name = "BLayoutControlItem181"
        Me.BLayoutControlItem181.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem181.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem181.TextVisible = False
        '
        'BLabel114
        '
        Me.BLabel114.Location = New System.Drawing.Point(8, 3498)
        Me.BLabel114.Name = "BLabel114"
        Me.BLabel114.Size = New System.Drawing.Size(394, 26)
        Me.BLabel114.TabIndex = 252
        Me.BLabel114.Text = "       z toho nepravidelné odmeny"
        Me.BLabel114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem182
        '
        Me.BLayoutControlItem182.Control = Me.BLabel115
        Me.BLayoutControlItem182.Location = New System.Drawing.Point(0, 318)
        Me.BLayoutControlItem182.Name = "BLayoutControlItem182"
        Me.BLayoutControlItem182.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem182.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem182.TextVisible = False
        '
        'BLabel115
        '
        Me.BLabel115.Location = New System.Drawing.Point(8, 3438)
        Me.BLabel115.Name = "BLabel115"
        Me.BLabel115.Size = New System.Drawing.Size(394, 26)
        Me.BLabel115.TabIndex = 253
        Me.BLabel115.Text = "Počet hodín odpracovaných osobami pracujúcimi na dohody" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o prácach vykonávaný" & _
    "ch mimo pracovného pomeru"
        Me.BLabel115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem183
        '
        Me.BLayoutControlItem183.Control = Me.BLabel116
        Me.BLayoutControlItem183.Location = New System.Drawing.Point(0, 348)
        Me.BLayoutControlItem183.Name = "BLayoutControlItem183"
        Me.BLayoutControlItem183.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem183.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem183.TextVisible = False
        '
        'BLabel116
        '
        Me.BLabel116.Location = New System.Drawing.Point(8, 3468)
        Me.BLabel116.Name = "BLabel116"
        Me.BLabel116.Size = New System.Drawing.Size(394, 26)
        Me.BLabel116.TabIndex = 254
        Me.BLabel116.Text = "Mzdy a náhrady mzdy zamestnancov (v EUR)"
        Me.BLabel116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem184
        '
        Me.BLayoutControlItem184.Control = Me.BLabel117
        Me.BLayoutControlItem184.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem184.Name = "BLayoutControlItem184"
        Me.BLayoutControlItem184.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem184.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem184.TextVisible = False
        '
        'BLabel117
        '
        Me.BLabel117.Location = New System.Drawing.Point(8, 3408)
        Me.BLabel117.Name = "BLabel117"
        Me.BLabel117.Size = New System.Drawing.Size(394, 26)
        Me.BLabel117.TabIndex = 255
        Me.BLabel117.Text = "Počet osôb pracujúcich na dohody o prácach vykonávaných" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mimo pracovného pomeru"
        Me.BLabel117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem185
        '
        Me.BLayoutControlItem185.Control = Me.BLabel118
        Me.BLayoutControlItem185.Location = New System.Drawing.Point(0, 258)
        Me.BLayoutControlItem185.Name = "BLayoutControlItem185"
        Me.BLayoutControlItem185.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem185.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem185.TextVisible = False
        '
        'BLabel118
        '
        Me.BLabel118.Location = New System.Drawing.Point(8, 3378)
        Me.BLabel118.Name = "BLabel118"
        Me.BLabel118.Size = New System.Drawing.Size(394, 26)
        Me.BLabel118.TabIndex = 256
        Me.BLabel118.Text = "Počet odpracovaných hodín zamestnancami"
        Me.BLabel118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem186
        '
        Me.BLayoutControlItem186.Control = Me.BLabel119
        Me.BLayoutControlItem186.Location = New System.Drawing.Point(0, 228)
        Me.BLayoutControlItem186.Name = "BLayoutControlItem186"
        Me.BLayoutControlItem186.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem186.Size = New System.Drawing.Size(404, 30)
        Me.BLayoutControlItem186.TextVisible = False
        '
        'BLabel119
        '
        Me.BLabel119.Location = New System.Drawing.Point(8, 3348)
        Me.BLabel119.Name = "BLabel119"
        Me.BLabel119.Size = New System.Drawing.Size(394, 26)
        Me.BLabel119.TabIndex = 257
        Me.BLabel119.Text = "Priemerný počet voľných (neobsadených) pracovných miest"
        Me.BLabel119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem187
        '
        Me.BLayoutControlItem187.Control = Me.BLabel120
        Me.BLayoutControlItem187.Location = New System.Drawing.Point(0, 138)
        Me.BLayoutControlItem187.Name = "BLayoutControlItem187"
        Me.BLayoutControlItem187.Size = New System.Drawing.Size(262, 30)
        Me.BLayoutControlItem187.TextVisible = False
        '
        'BLabel120
        '
        Me.BLabel120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel120.Location = New System.Drawing.Point(8, 3261)
        Me.BLabel120.Name = "BLabel120"
        Me.BLabel120.Size = New System.Drawing.Size(252, 20)
        Me.BLabel120.TabIndex = 258
        Me.BLabel120.Text = "143 - Základné ukazovatele o práci"
        '
        'BLayoutControlItem188
        '
        Me.BLayoutControlItem188.Control = Me.BTextEditHlavnaCinnost
        Me.BLayoutControlItem188.Location = New System.Drawing.Point(308, 0)
        Me.BLayoutControlItem188.Name = "BLayoutControlItem188"
        Me.BLayoutControlItem188.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem188.Size = New System.Drawing.Size(309, 24)
        Me.BLayoutControlItem188.Text = "1"
        Me.BLayoutControlItem188.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem188.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem188.TextToControlDistance = 5
        '
        'BTextEditHlavnaCinnost
        '
        Me.BTextEditHlavnaCinnost.EnterIndex = 0
        Me.BTextEditHlavnaCinnost.EnterStop = False
        Me.BTextEditHlavnaCinnost.HodnotaAutomatickyPamatat = False
        Me.BTextEditHlavnaCinnost.Location = New System.Drawing.Point(341, 3120)
        Me.BTextEditHlavnaCinnost.Name = "BTextEditHlavnaCinnost"
        Me.BTextEditHlavnaCinnost.NoUpAndDown = True
        Me.BTextEditHlavnaCinnost.ReadOnlyKeepNormalColors = True
        Me.BTextEditHlavnaCinnost.Size = New System.Drawing.Size(274, 20)
        Me.BTextEditHlavnaCinnost.StyleController = Me.BLayoutControl1
        Me.BTextEditHlavnaCinnost.TabIndex = 259
        '
        'BLayoutControlItem189
        '
        Me.BLayoutControlItem189.Control = Me.BTextEditSkNace
        Me.BLayoutControlItem189.Location = New System.Drawing.Point(308, 24)
        Me.BLayoutControlItem189.Name = "BLayoutControlItem189"
        Me.BLayoutControlItem189.Size = New System.Drawing.Size(309, 30)
        Me.BLayoutControlItem189.Text = "2"
        Me.BLayoutControlItem189.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem189.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem189.TextToControlDistance = 5
        '
        'BTextEditSkNace
        '
        Me.BTextEditSkNace.EnterIndex = 0
        Me.BTextEditSkNace.EnterStop = False
        Me.BTextEditSkNace.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkNace.Location = New System.Drawing.Point(341, 3147)
        Me.BTextEditSkNace.Name = "BTextEditSkNace"
        Me.BTextEditSkNace.NoUpAndDown = True
        Me.BTextEditSkNace.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkNace.Size = New System.Drawing.Size(274, 20)
        Me.BTextEditSkNace.StyleController = Me.BLayoutControl1
        Me.BTextEditSkNace.TabIndex = 260
        '
        'BLayoutControlItem190
        '
        Me.BLayoutControlItem190.Control = Me.BTextEditHodiny
        Me.BLayoutControlItem190.Location = New System.Drawing.Point(404, 64)
        Me.BLayoutControlItem190.Name = "BLayoutControlItem190"
        Me.BLayoutControlItem190.Size = New System.Drawing.Size(213, 32)
        Me.BLayoutControlItem190.Text = "1"
        Me.BLayoutControlItem190.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem190.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem190.TextToControlDistance = 5
        '
        'BTextEditHodiny
        '
        Me.BTextEditHodiny.EnterIndex = 0
        Me.BTextEditHodiny.EnterStop = False
        Me.BTextEditHodiny.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodiny.Location = New System.Drawing.Point(437, 3187)
        Me.BTextEditHodiny.Name = "BTextEditHodiny"
        Me.BTextEditHodiny.NoUpAndDown = True
        Me.BTextEditHodiny.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodiny.Size = New System.Drawing.Size(178, 20)
        Me.BTextEditHodiny.StyleController = Me.BLayoutControl1
        Me.BTextEditHodiny.TabIndex = 261
        '
        'BLayoutControlItem191
        '
        Me.BLayoutControlItem191.Control = Me.BTextEditMinuty
        Me.BLayoutControlItem191.Location = New System.Drawing.Point(404, 96)
        Me.BLayoutControlItem191.Name = "BLayoutControlItem191"
        Me.BLayoutControlItem191.Size = New System.Drawing.Size(213, 32)
        Me.BLayoutControlItem191.Text = "2"
        Me.BLayoutControlItem191.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem191.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem191.TextToControlDistance = 5
        '
        'BTextEditMinuty
        '
        Me.BTextEditMinuty.EnterIndex = 0
        Me.BTextEditMinuty.EnterStop = False
        Me.BTextEditMinuty.HodnotaAutomatickyPamatat = False
        Me.BTextEditMinuty.Location = New System.Drawing.Point(437, 3219)
        Me.BTextEditMinuty.Name = "BTextEditMinuty"
        Me.BTextEditMinuty.NoUpAndDown = True
        Me.BTextEditMinuty.ReadOnlyKeepNormalColors = True
        Me.BTextEditMinuty.Size = New System.Drawing.Size(178, 20)
        Me.BTextEditMinuty.StyleController = Me.BLayoutControl1
        Me.BTextEditMinuty.TabIndex = 262
        '
        'BLayoutControlItem192
        '
        Me.BLayoutControlItem192.Control = Me.BCalcEditB2_04_01
        Me.BLayoutControlItem192.Location = New System.Drawing.Point(404, 168)
        Me.BLayoutControlItem192.Name = "BLayoutControlItem192"
        Me.BLayoutControlItem192.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem192.Text = "1"
        Me.BLayoutControlItem192.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem192.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem192.TextToControlDistance = 5
        '
        'BCalcEditB2_04_01
        '
        Me.BCalcEditB2_04_01.EnterIndex = 0
        Me.BCalcEditB2_04_01.EnterStop = False
        Me.BCalcEditB2_04_01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_01.Location = New System.Drawing.Point(437, 3291)
        Me.BCalcEditB2_04_01.Name = "BCalcEditB2_04_01"
        Me.BCalcEditB2_04_01.NemenitDisabledColor = False
        Me.BCalcEditB2_04_01.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_01.NezobrazovatNulu = False
        Me.BCalcEditB2_04_01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditB2_04_01.Properties.DisplayFormat.FormatString = "N1"
        Me.BCalcEditB2_04_01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_01.Properties.EditFormat.FormatString = "N2"
        Me.BCalcEditB2_04_01.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_01.Properties.MaskSettings.Set("mask", "N1")
        Me.BCalcEditB2_04_01.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_01.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_01.TabIndex = 263
        Me.BCalcEditB2_04_01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem193
        '
        Me.BLayoutControlItem193.Control = Me.BCalcEditB2_04_02
        Me.BLayoutControlItem193.Location = New System.Drawing.Point(404, 198)
        Me.BLayoutControlItem193.Name = "BLayoutControlItem193"
        Me.BLayoutControlItem193.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem193.Text = "2"
        Me.BLayoutControlItem193.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem193.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem193.TextToControlDistance = 5
        '
        'BCalcEditB2_04_02
        '
        Me.BCalcEditB2_04_02.EnterIndex = 0
        Me.BCalcEditB2_04_02.EnterStop = False
        Me.BCalcEditB2_04_02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_02.Location = New System.Drawing.Point(437, 3321)
        Me.BCalcEditB2_04_02.Name = "BCalcEditB2_04_02"
        Me.BCalcEditB2_04_02.NemenitDisabledColor = False
        Me.BCalcEditB2_04_02.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_02.NezobrazovatNulu = False
        Me.BCalcEditB2_04_02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditB2_04_02.Properties.DisplayFormat.FormatString = "N1"
        Me.BCalcEditB2_04_02.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_02.Properties.EditFormat.FormatString = "N2"
        Me.BCalcEditB2_04_02.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_02.Properties.MaskSettings.Set("mask", "N1")
        Me.BCalcEditB2_04_02.Size = New System.Drawing.Size(178, 20)
    End Sub
End Class
End Namespace
