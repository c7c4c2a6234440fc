' Provides a toolbar combo that filters a grid panel by employment relationship, and a grid panel
' that adjusts its toolbar and columns. The helper builds its list from tPamOznamenieZP records
' through the panel's unit of work, with one entry per distinct PracovnyPomer. It then turns the
' chosen entry's key into an Oid criterion. The panel hides BarSubItemTlac on load and turns on
' WordWrapStlpce during PredInit.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pam

Namespace EcoSun.Win.Pam
Public Class VyberPracPomerOznameniaHelper
    Inherits ToolbarComboHelper
    ''' <summary>
    ''' A combo entry that displays its Nazov, because ToString returns that field.
    ''' </summary>
    Private Class ZamestnanecItem
        Inherits ToolbarComboItem
        Public Nazov As String = String.Empty
        Public Overrides Function ToString() As String
            Return Me.Nazov
        End Function
    End Class
    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub
    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' Kluc fills the ? placeholder, so only rows whose PracovnyPomer Oid equals the key match.
        ' This is assigned after the base call, so it replaces any CriteriaVyber the base set.
        Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("PracovnyPomer.Oid=?", lToolbarComboItem.Kluc)
    End Sub
    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lToolbarComboItem As ZamestnanecItem
        Dim itemQuery As New DevExpress.Xpo.XPQuery(Of tPamOznamenieZP)(Me.Panel.Uow)
        ' Grouping by PracovnyPomer yields one entry per employment relationship, so keys added to
        ' Zoznam below do not repeat. Records without a PracovnyPomer are excluded.
        Dim itemOznamenie = From pz In itemQuery
                            Where pz.PracovnyPomer IsNot Nothing
                            Group By pz.PracovnyPomer, pz.PracovnyPomer.Zamestnanec.PriezviskoMenoTitul
                            Into pzn = Group
                            Select New ZamestnanecItem With {.Kluc = PracovnyPomer.Oid, .Nazov = PracovnyPomer.Zamestnanec.PriezviskoMenoTitul}
        If Not EmptyKey() Then
            itemOznamenie.Where(Function(x) CType(x.Kluc, Guid) = CType(VybranyKluc, Guid))
        End If
        ' The catch-all entry is added before any query result.
        lToolbarComboItem = New ZamestnanecItem
        lToolbarComboItem.Nazov = "Všetky prac. pomery"
        lToolbarComboItem.Kluc = Guid.Empty
        Me.Zoznam.Add(lToolbarComboItem.Kluc, lToolbarComboItem)
        ' ToList runs the query once, sorted by name, and each result is copied into a new item.
        For Each itemZam In (From x In itemOznamenie Order By x.Nazov).ToList
            lToolbarComboItem = New ZamestnanecItem
            lToolbarComboItem.Nazov = itemZam.Nazov
            lToolbarComboItem.Kluc = itemZam.Kluc
            Me.Zoznam.Add(lToolbarComboItem.Kluc, lToolbarComboItem)
        Next
    End Sub
End Class
Public Class uPanelGridPamDoch
    Public Sub New()
        MyBase.New()
        'InitializeComponent() is required by the Windows Form Designer
        InitializeComponent()
    End Sub
    Private Sub uPanelGridPamDoch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        ' This is set after MyBase.PredInit returns, so the base setup cannot reset it within this
        ' call.
        Me.WordWrapStlpce = True
    End Sub
End Class
End Namespace
