' Sets up a read-only diagram window. The binding controller identifies each data item by
' ClassName and draws links from ConnectedFrom to ConnectedTo. The shape and connector templates
' are registered under the names that GenerateItem and GenerateConnector return.
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraDiagram

' The designer part with InitializeComponent was not shipped with FormWfsDiagram (only its field
' declarations were). This one builds what the code-behind uses: the diagram, its data-binding
' controller with the item and connector templates named in GenerateItem/GenerateConnector, and the
' close button. The ribbon and dock fields of the other designer parts stay unset.
Partial Class FormWfsDiagram

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.diagramControl1 = New DevExpress.XtraDiagram.DiagramControl()
        Me.diagramDataBindingController1 = New DevExpress.XtraDiagram.DiagramDataBindingController(Me.components)
        Me.BSimpleButton1 = New Fw.Win.bSimpleButton()
        CType(Me.diagramControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.diagramDataBindingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'diagramControl1
        '
        Me.diagramControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.diagramControl1.Name = "diagramControl1"
        Me.diagramControl1.OptionsProtection.IsReadOnly = True
        Me.diagramControl1.OptionsView.ShowGrid = False
        Me.diagramControl1.OptionsView.ShowPageBreaks = False
        Me.diagramControl1.OptionsView.ShowRulers = False
        Me.diagramControl1.TabIndex = 0
        '
        'diagramDataBindingController1
        '
        Me.diagramDataBindingController1.Diagram = Me.diagramControl1
        Me.diagramDataBindingController1.KeyMember = "ClassName"
        Me.diagramDataBindingController1.ConnectorFromMember = "ConnectedFrom"
        Me.diagramDataBindingController1.ConnectorToMember = "ConnectedTo"
        ' Item templates: the node text is the ClassName of DiagFData.
        Me.diagramDataBindingController1.TemplateDiagram.Items.AddRange(New DiagramItem() {
            SablonaPrvku("Hlavny", BasicShapes.Rectangle, DiagramThemeColorId.Accent1, 180, 60),
            SablonaPrvku("Priloha", BasicShapes.Plaque, DiagramThemeColorId.Accent3, 150, 45),
            SablonaPrvku("KrokOk", BasicShapes.Rectangle, DiagramThemeColorId.Accent6, 160, 50),
            SablonaPrvku("Krok", BasicShapes.Rectangle, DiagramThemeColorId.Accent5, 160, 50),
            SablonaPrvku("NoKrok", BasicShapes.Rectangle, DiagramThemeColorId.Light_2, 160, 50),
            SablonaPrvku("KoniecOk", BasicShapes.Ellipse, DiagramThemeColorId.Accent6, 160, 60),
            SablonaPrvku("KoniecNo", BasicShapes.Ellipse, DiagramThemeColorId.Accent2, 160, 60),
            SablonaSpojenia("Startovaci", DiagramThemeColorId.Dark_2),
            SablonaSpojenia("Priloha", DiagramThemeColorId.Accent3),
            SablonaSpojenia("Schvaleny", DiagramThemeColorId.Accent6),
            SablonaSpojenia("Zamietnuty", DiagramThemeColorId.Accent2)})
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.TabIndex = 1
        Me.BSimpleButton1.Text = "Zavrieť"
        '
        'FormWfsDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.diagramControl1)
        Me.Controls.Add(Me.BSimpleButton1)
        Me.Name = "FormWfsDiagram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Diagram schvaľovacieho procesu"
        CType(Me.diagramControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.diagramDataBindingController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Positions the shape at the origin because it is only a template. TemplateName is the name a
    ''' template is looked up by.
    ''' </summary>
    Private Shared Function SablonaPrvku(lNazov As String, lTvar As ShapeDescription, lFarba As DiagramThemeColorId, lSirka As Single, lVyska As Single) As DiagramShape
        Dim lShape As New DiagramShape(lTvar, 0, 0, lSirka, lVyska)
        lShape.TemplateName = lNazov
        lShape.BackgroundId = lFarba
        lShape.Bindings.Add(New DiagramBinding("Content", "ClassName"))
        Return lShape
    End Function

    ''' <summary>
    ''' Connectors get no binding, only a colour and right-angle routing.
    ''' </summary>
    Private Shared Function SablonaSpojenia(lNazov As String, lFarba As DiagramThemeColorId) As DiagramConnector
        Return New DiagramConnector() With {.TemplateName = lNazov, .ForegroundId = lFarba, .Type = ConnectorType.RightAngle}
    End Function

End Class
