' Builds one query tab of the SQL manager: a horizontal split with the SQL editor above and a tab
' control below whose first page holds a read-only message log. Query results and table-edit data
' are both shown the same way: every page except the message page is cleared, one page is added
' per table, and summary text is written into the log. Editor text changes and row changes in
' edited data both raise StavZmeneny, so the owner can refresh its state from Zmeneny, DataEdit
' and the other public properties.
Imports System.ComponentModel
Imports System.Threading
Imports System.Xml.Serialization
Imports DevExpress.Dashboard
Imports DevExpress.DataAccess.DataFederation
Imports DevExpress.DataAccess.Sql
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Controls

Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class SqlQueryPanel
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Designer components are disposed only on an explicit Dispose call, not during
            ' finalization, and the base class then releases the control itself.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Me.Rozdelenie = New SplitContainer() With {
                .Name = "Rozdelenie",
                .Dock = DockStyle.Fill,
                .Orientation = Orientation.Horizontal,
                .Size = New Size(900, 650),
                .SplitterDistance = 300
            }
            Me.Editor = New SqlTextEditor() With {
                .Name = "Editor",
                .Dock = DockStyle.Fill
            }
            Me.Vysledky = New bXtraTabControl() With {
                .Name = "Vysledky",
                .Dock = DockStyle.Fill,
                .NoRestoreFromStorage = True
            }
            Me.StranaSpravy = New bXtraTabPage() With {
                .Name = "StranaSpravy",
                .Text = "Správy"
            }
            Me.Spravy = New bMemoEdit() With {
                .Name = "Spravy",
                .Dock = DockStyle.Fill
            }
            Me.Spravy.Properties.ReadOnly = True
            Me.Spravy.Properties.Appearance.Font = New Font("Consolas", 9.0F)

            Me.StranaSpravy.Controls.Add(Me.Spravy)
            Me.Vysledky.TabPages.Add(Me.StranaSpravy)
            Me.Rozdelenie.Panel1.Controls.Add(Me.Editor)
            Me.Rozdelenie.Panel2.Controls.Add(Me.Vysledky)
            Me.Controls.Add(Me.Rozdelenie)
            Me.Name = "SqlQueryPanel"
            Me.Size = New Size(900, 650)
        End Sub

        Friend WithEvents Rozdelenie As SplitContainer
        Friend WithEvents Spravy As bMemoEdit

        '> stav panela a vlákna
        Public Property Session As SqlPracovnaSession
        Public Property Subor As String
        Public Property Zmeneny As Boolean
        Public Property Bezi As Boolean
        Public Property Rusenie As System.Threading.CancellationTokenSource
        Public Property DataEdit As SqlEditData
        Public Property PoslednySql As String
        Public Property PoslednyVysledok As SqlVysledok
        Public Property OdZaznamu As Integer
        Public Event StavZmeneny As EventHandler
        Public Event PozadovaneZmeny As EventHandler

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Marks the panel as having unsaved editor text and notifies listeners; this class never
        ''' resets Zmeneny afterwards.
        ''' </summary>
        Private Sub TextZmeneny(sender As System.Object, e As System.EventArgs) Handles Editor.ZmenaTextu
            Zmeneny = True
            RaiseEvent StavZmeneny(Me, System.EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Drops the edit data and removes and disposes every result page except the message page;
        ''' the pages are first copied into an array so that removing them does not change TabPages
        ''' while it is being enumerated.
        ''' </summary>
        Public Sub VymazatVysledky()
            DataEdit = Nothing
            Dim staleTab() As DevExpress.XtraTab.XtraTabPage = Vysledky.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage).Where(Function(x) x IsNot StranaSpravy).ToArray
            For Each t As DevExpress.XtraTab.XtraTabPage In staleTab
                Vysledky.TabPages.Remove(t)
                t.Dispose()
            Next
        End Sub

        ''' <summary>
        ''' Shows a query result: one page per returned table, then the messages, the elapsed time
        ''' to three decimals, a truncation note and the error line with its row number.
        ''' </summary>
        Public Sub ZobrazitVysledok(ByVal v As SqlVysledok)
            VymazatVysledky()
            PoslednyVysledok = v
            For Each t As DataTable In v.Tabulky
                ' The message page is already counted, so the first result page is titled
                ' "Výsledok 1", the second "Výsledok 2", and so on.
                PridatTabulku(t, "Výsledok " & Vysledky.TabPages.Count, False)
            Next
            Spravy.Text = String.Join(vbCrLf, v.Spravy) & vbCrLf & String.Format("Trvanie: {0:N3} s.", v.Trvanie.TotalSeconds)
            If v.Skratene Then Spravy.Text &= vbCrLf & "Zobrazenie bolo obmedzené. Úplný CSV export znovu vykoná SQL."
            If v.Chyba IsNot Nothing Then Spravy.Text &= vbCrLf & String.Format("Riadok {0}: {1}", v.ChybaRiadok, v.Chyba)
            ' The first result page opens only when there was no error and at least one table was
            ' added (a count other than 1). Otherwise the message page is shown, for example after
            ' a failed query or a statement that returned no rows.
            Vysledky.SelectedTabPage = If(v.Chyba Is Nothing AndAlso Vysledky.TabPages.Count <> 1, Vysledky.TabPages(1), StranaSpravy)
        End Sub

        Public Sub ZobrazitEdit(ByVal data As SqlEditData)
            VymazatVysledky()
            DataEdit = data
            ' Rows are editable only for a TABLE object that has key columns; views and tables
            ' without a key are added read-only, as the message text below also explains.
            PridatTabulku(data.Tabulka, data.Objekt.ToString, data.Objekt.Druh = "TABLE" AndAlso data.Kluc.Length > 0)
            Vysledky.SelectedTabPage = Vysledky.TabPages(1)
            ' Each row change or deletion in the edit table raises StavZmeneny, so the owner can
            ' update its state for pending changes.
            AddHandler data.Tabulka.RowChanged, Sub(s As Object, e As System.Data.DataRowChangeEventArgs) RaiseEvent StavZmeneny(Me, System.EventArgs.Empty)
            AddHandler data.Tabulka.RowDeleted, Sub(s As Object, e As System.Data.DataRowChangeEventArgs) RaiseEvent StavZmeneny(Me, System.EventArgs.Empty)
            Spravy.Text = String.Format("{0:N0} riadkov od {1:N0}.", data.Tabulka.Rows.Count, OdZaznamu) & vbCrLf &
                If(data.Kluc.Length > 0 AndAlso data.Objekt.Druh = "TABLE", "Zmeny sa zapisujú až cez Použiť zmeny. SQL obchádza XPO validácie a audit.", "Prehľad je iba na čítanie: chýba primárny kľúč alebo ide o view.")
        End Sub

    End Class

End Class
