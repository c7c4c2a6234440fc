Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class SqlManager
    Inherits bXtraForm

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SqlCsvImport
    Inherits bXtraForm

    Friend WithEvents Rozdelenie As SplitContainer
    Friend WithEvents GridMapovanie As bGridControl
    Friend WithEvents ViewMapovanie As bGridView
    Friend WithEvents GridNahlad As bGridControl
    Friend WithEvents ViewNahlad As bGridView
    Friend WithEvents btnOk As bSimpleButton
    Friend WithEvents btnCancel As bSimpleButton
    Friend WithEvents Popis As bLabelControl

    Private Sub InitializeComponent()

        Me.Rozdelenie = New SplitContainer With {
            .Name = "Rozdelenie",
            .Dock = DockStyle.Fill,
            .Orientation = Orientation.Horizontal,
            .Size = New System.Drawing.Size(900, 600),
            .SplitterDistance = 230
        }

        Me.GridMapovanie = New bGridControl With {
            .Name = "GridMapovanie",
            .Dock = DockStyle.Fill
        }
        Me.ViewMapovanie = New bGridView(Me.GridMapovanie) With {
            .Name = "ViewMapovanie",
            .IsDataTableDatasource = True
        }
        Me.GridMapovanie.MainView = Me.ViewMapovanie

        Me.GridNahlad = New bGridControl With {
            .Name = "GridNahlad",
            .Dock = DockStyle.Fill
        }
        Me.ViewNahlad = New bGridView(Me.GridNahlad) With {
            .Name = "ViewNahlad",
            .IsDataTableDatasource = True
        }
        Me.GridNahlad.MainView = Me.ViewNahlad

        Me.Rozdelenie.Panel1.Controls.Add(Me.GridMapovanie)
        Me.Rozdelenie.Panel2.Controls.Add(Me.GridNahlad)

        Dim panelTlacidla = New FlowLayoutPanel With {
            .Name = "PanelTlacidla",
            .Dock = DockStyle.Bottom,
            .Height = 44,
            .FlowDirection = FlowDirection.RightToLeft,
            .Padding = New Padding(5)
        }

        Me.btnOk = New bSimpleButton With {
            .Name = "btnOk",
            .Text = "Pripraviť riadky",
            .Width = 150,
            .Height = 30
        }
        Me.btnCancel = New bSimpleButton With {
            .Name = "btnCancel",
            .Text = "Zrušiť",
            .DialogResult = DialogResult.Cancel,
            .Width = 100,
            .Height = 30
        }

        panelTlacidla.Controls.Add(Me.btnCancel)
        panelTlacidla.Controls.Add(Me.btnOk)

        Me.Popis = New bLabelControl With {
            .Name = "Popis",
            .Dock = DockStyle.Top,
            .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None,
            .Height = 40,
            .Text = "Priraďte CSV stĺpce k databázovým. Náhľad zobrazuje prvých 100 riadkov. Pripravené dáta zapíšete až cez Použiť zmeny."
        }

        Me.Controls.Add(Me.Rozdelenie)
        Me.Controls.Add(Me.Popis)
        Me.Controls.Add(panelTlacidla)
        Me.Name = "SqlCsvImport"
        Me.Text = "Import CSV – mapovanie a náhľad"
        Me.ClientSize = New System.Drawing.Size(950, 650)
        Me.MinimumSize = New System.Drawing.Size(750, 450)
        Me.CancelButton = Me.btnCancel
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

End Class
End Class
