' Modal dialog that collects the settings for writing a MySQL database out as an SQL script: the
' target file, whether to export structure, data or both, which objects to include, and several
' script options. Naplnit fills a checkbox tree with the given objects grouped by kind, all
' checked. VyberObjektov keeps group and child checks in step, using the menimVyber flag to ignore
' the AfterCheck events its own changes raise. Nastavenia reads the current control state into a
' settings object. SpustitExport validates that object and the path before closing the dialog with
' OK.
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlDumpDialog
        Inherits bXtraForm

        Private Sub InitializeComponent()
            Popis = New bLabelControl With {.Name = "Popis", .Dock = Windows.Forms.DockStyle.Top, .Height = 32, .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None, .Text = "MySQL databáza"}

            Dim hlavny = New Windows.Forms.TableLayoutPanel With {.Name = "HlavnyLayout", .Dock = Windows.Forms.DockStyle.Fill, .ColumnCount = 2, .RowCount = 4, .Padding = New Windows.Forms.Padding(10)}
            hlavny.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 45))
            hlavny.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 55))
            hlavny.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 38))
            hlavny.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 40))
            hlavny.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Percent, 100))
            hlavny.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 55))

            Dim cestaLayout = New Windows.Forms.TableLayoutPanel With {.Name = "CestaLayout", .Dock = Windows.Forms.DockStyle.Fill, .ColumnCount = 2, .RowCount = 1}
            cestaLayout.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 100))
            cestaLayout.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Absolute, 90))
            Cesta = New bTextEdit With {.Name = "Cesta", .Dock = Windows.Forms.DockStyle.Fill}
            btnCesta = New bSimpleButton With {.Name = "btnCesta", .Text = "Súbor…", .Dock = Windows.Forms.DockStyle.Fill}
            cestaLayout.Controls.Add(Cesta, 0, 0)
            cestaLayout.Controls.Add(btnCesta, 1, 0)
            hlavny.Controls.Add(cestaLayout, 0, 0)
            hlavny.SetColumnSpan(cestaLayout, 2)

            Rezim = New bComboBoxEdit With {.Name = "Rezim", .Dock = Windows.Forms.DockStyle.Fill}
            Rezim.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            Rezim.Properties.Items.AddRange(New Object() {"Iba štruktúra", "Iba dáta", "Štruktúra aj dáta"})
            Rezim.SelectedIndex = 2
            hlavny.Controls.Add(Rezim, 0, 1)
            hlavny.SetColumnSpan(Rezim, 2)

            Objekty = New Windows.Forms.TreeView With {.Name = "Objekty", .Dock = Windows.Forms.DockStyle.Fill, .CheckBoxes = True, .HideSelection = False}
            hlavny.Controls.Add(Objekty, 0, 2)

            Dim volbyPanel = New Windows.Forms.FlowLayoutPanel With {.Name = "Volby", .Dock = Windows.Forms.DockStyle.Fill, .FlowDirection = Windows.Forms.FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True, .Padding = New Windows.Forms.Padding(10)}
            CreateDatabaza = New bCheckEdit With {.Name = "CreateDatabaza", .Text = "Pridať CREATE DATABASE", .Checked = True, .Width = 330}
            UseDatabaza = New bCheckEdit With {.Name = "UseDatabaza", .Text = "Pridať USE databáza", .Checked = True, .Width = 330}
            DropObjekty = New bCheckEdit With {.Name = "DropObjekty", .Text = "Pridať DROP pred CREATE objektov", .Width = 330}
            BezDefiner = New bCheckEdit With {.Name = "BezDefiner", .Text = "Odstrániť DEFINER z definícií", .Checked = True, .Width = 330}
            ForeignKeyChecks = New bCheckEdit With {.Name = "ForeignKeyChecks", .Text = "Dočasne vypnúť FOREIGN_KEY_CHECKS", .Checked = True, .Width = 330}
            JednaTransakcia = New bCheckEdit With {.Name = "JednaTransakcia", .Text = "Jedna transakcia pri čítaní (InnoDB)", .Checked = True, .Width = 330}
            BulkInsert = New bCheckEdit With {.Name = "BulkInsert", .Text = "Viac riadkov v jednom INSERT", .Checked = True, .Width = 330}
            volbyPanel.Controls.AddRange(New Windows.Forms.Control() {CreateDatabaza, UseDatabaza, DropObjekty, BezDefiner, ForeignKeyChecks, JednaTransakcia, BulkInsert})
            Dim poznamka = New bLabelControl With {.Name = "Info", .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None, .Size = New Drawing.Size(340, 100), .Text = "Vyberte objekty vľavo. Závislé objekty zahrňte do výberu. Binárne dáta sa zapisujú ako HEX. Počas exportu nemeňte schému. Transakcia nezaručí konzistentnosť MyISAM tabuliek."}
            poznamka.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
            volbyPanel.Controls.Add(poznamka)
            hlavny.Controls.Add(volbyPanel, 1, 2)

            Dim butPanel = New Windows.Forms.FlowLayoutPanel With {.Name = "Tlacidla", .Dock = Windows.Forms.DockStyle.Fill, .FlowDirection = Windows.Forms.FlowDirection.RightToLeft, .Padding = New Windows.Forms.Padding(5)}
            btnZavriet = New bSimpleButton With {.Name = "btnZavriet", .Text = "Zrušiť"}
            btnZavriet.DialogResult = Windows.Forms.DialogResult.Cancel
            btnZavriet.Width = 100
            btnZavriet.Height = 30
            btnExport = New bSimpleButton With {.Name = "btnExport", .Text = "Exportovať", .Width = 120, .Height = 30}
            butPanel.Controls.AddRange(New Windows.Forms.Control() {btnZavriet, btnExport})
            hlavny.Controls.Add(butPanel, 0, 3)
            hlavny.SetColumnSpan(butPanel, 2)

            Me.Controls.Add(hlavny)
            Me.Controls.Add(Popis)
            Me.Name = "SqlDumpDialog"
            Me.Text = "Export MySQL databázy do SQL"
            Me.ClientSize = New System.Drawing.Size(850, 580)
            Me.MinimumSize = New System.Drawing.Size(780, 540)
            Me.AcceptButton = btnExport
            Me.CancelButton = btnZavriet
        End Sub

        ''' <summary>
        ''' Leaves the tree empty and the label and path at their defaults until Naplnit is called.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub New(ByVal app As AplikaciaWin, ByVal databaza As String, ByVal objekty As List(Of SqlManager.SqlDbObjekt))
            MyBase.New(app)
            InitializeComponent()
            Me.Naplnit(databaza, objekty)
        End Sub

        Public Sub Naplnit(ByVal databaza As String, ByVal objekty As List(Of SqlManager.SqlDbObjekt))
            Me.Popis.Text = "MySQL databáza: " & databaza
            ' The default file is the database name plus a timestamp to the minute, with a .sql
            ' extension, in the user's Personal folder.
            Me.Cesta.Text = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), databaza & "-" & Date.Now.ToString("yyyyMMdd-HHmm") & ".sql")

            ' Each Checked assignment below raises AfterCheck, and this flag makes VyberObjektov
            ' skip those events.
            Me.menimVyber = True
            Try
                Me.Objekty.Nodes.Clear()
                ' One root node per Druh value, in order of first appearance. Root nodes get no
                ' Tag, which is how VyberObjektov tells groups from objects.
                For Each g As IGrouping(Of String, SqlManager.SqlDbObjekt) In objekty.GroupBy(Function(o) o.Druh)
                    Dim koren As TreeNode = Me.Objekty.Nodes.Add(g.Key)
                    koren.Checked = True
                    For Each o As SqlManager.SqlDbObjekt In g
                        Dim n As New TreeNode(o.Nazov)
                        n.Tag = o
                        n.Checked = True
                        koren.Nodes.Add(n)
                    Next
                    koren.Expand()
                Next
            Finally
                Me.menimVyber = False
            End Try
        End Sub

        Public Function Nastavenia() As SqlManager.SqlDumpNastavenia
            ' Only second-level nodes are read, so a checked group whose children are all
            ' unchecked contributes nothing.
            Dim vybrane As List(Of SqlManager.SqlDbObjekt) = Me.Objekty.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).Where(Function(n) n.Checked).Select(Function(n) CType(n.Tag, SqlManager.SqlDbObjekt)).ToList()
            Return New SqlManager.SqlDumpNastavenia With {
                .Objekty = vybrane,
                .Struktura = Me.Rezim.SelectedIndex <> 1,
                .Data = Me.Rezim.SelectedIndex <> 0,
                .CreateDatabaza = Me.CreateDatabaza.Checked,
                .UseDatabaza = Me.UseDatabaza.Checked,
                .DropObjekty = Me.DropObjekty.Checked,
                .BezDefiner = Me.BezDefiner.Checked,
                .ForeignKeyChecks = Me.ForeignKeyChecks.Checked,
                .JednaTransakcia = Me.JednaTransakcia.Checked,
                .BulkInsert = Me.BulkInsert.Checked}
        End Function

        Private Sub VyberObjektov(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles Objekty.AfterCheck
            If Me.menimVyber Then Exit Sub
            Me.menimVyber = True
            Try
                ' Checking a group sets all its children. Checking an object checks its group only
                ' when every sibling is checked.
                If e.Node.Tag Is Nothing Then
                    For Each n As TreeNode In e.Node.Nodes
                        n.Checked = e.Node.Checked
                    Next
                Else
                    e.Node.Parent.Checked = e.Node.Parent.Nodes.Cast(Of TreeNode)().All(Function(n) n.Checked)
                End If
            Finally
                Me.menimVyber = False
            End Try
        End Sub

        Private Sub VybratCestu(ByVal sender As Object, ByVal e As EventArgs) Handles btnCesta.Click
            Using f As New SaveFileDialog()
                f.Filter = "MySQL SQL dump (*.sql)|*.sql"
                f.FileName = Me.Cesta.Text
                If f.ShowDialog(Me) = DialogResult.OK Then Me.Cesta.Text = f.FileName
            End Using
        End Sub

        Private Sub SpustitExport(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
            Try
                Dim nastaveniaExportu As SqlManager.SqlDumpNastavenia = Me.Nastavenia()
                If nastaveniaExportu.Objekty.Count = 0 Then Throw New ArgumentException("Vyberte aspoň jeden objekt.")
                ' In data-only mode there is nothing to export unless at least one TABLE is
                ' selected.
                If Not nastaveniaExportu.Struktura AndAlso Not nastaveniaExportu.Objekty.Any(Function(o) o.Druh = "TABLE") Then Throw New ArgumentException("Pre export dát vyberte tabuľku.")
                Dim plnaCesta As String = System.IO.Path.GetFullPath(Me.Cesta.Text)
                If Not Directory.Exists(Path.GetDirectoryName(plnaCesta)) Then Throw New ArgumentException("Cieľový priečinok neexistuje.")
                ' Declining the overwrite prompt leaves the dialog open without changing anything.
                If File.Exists(plnaCesta) AndAlso Not Info.Yn("Nahradiť existujúci SQL export?" & vbCrLf & plnaCesta) Then Exit Sub
                Me.Cesta.Text = plnaCesta
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' Validation errors and path errors from GetFullPath are shown as a warning, and
                ' the dialog stays open.
                Info.Vystraha(ex.Message)
            End Try
        End Sub

    End Class '-SqlDumpDialog

End Class
