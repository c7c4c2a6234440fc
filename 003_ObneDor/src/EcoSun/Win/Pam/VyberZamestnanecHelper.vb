' Fills a toolbar combo with one entry per parent employee (Rodic) of tPamKmenParametre records,
' sorted by name. A leading "Všetci zamestnanci" entry is keyed Guid.Empty. NastavCriteria then
' filters on Rodic.Oid with the chosen key.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class VyberZamestnanecHelper
    Inherits ToolbarComboHelper
    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Every key, including the Guid.Empty of the "all employees" entry, is passed straight
        ' into the criterion.
        Me.CriteriaVyber = CriteriaOperator.Parse("Rodic.Oid=?", lToolbarComboItem.Kluc)
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()

        Dim lZamestnanec As ZamestnanecItem

        Dim lParametr As XPQuery(Of tPamKmenParametre) = New XPQuery(Of tPamKmenParametre)(Me.Panel.Uow)

        ' Rows without a Rodic are dropped, and grouping by the parent and its display name gives
        ' one item per employee, keyed by Oid.
        Dim lZoznamZamestnancov = From pz In lParametr Where pz.Rodic IsNot Nothing Group By pz.Rodic, pz.Rodic.PriezviskoMenoTitul Into pzn = Group Select New ZamestnanecItem With {.Kluc = Rodic.Oid, .Nazov = Rodic.PriezviskoMenoTitul}

        'ak je prve zadane, potom vyhladavat podla neho
        If Not Me.EmptyKey() Then
            Dim lElement = From k In lZoznamZamestnancov Where CType(k.Kluc, Guid) = CType(VybranyKluc, Guid)
        End If

        '   Pridanie všetkého
        lZamestnanec = New ZamestnanecItem()
        lZamestnanec.Nazov = "Všetci zamestnanci"
        lZamestnanec.Kluc = Guid.Empty
        Me.Zoznam.Add(lZamestnanec.Kluc, lZamestnanec)

        ' The item list is ordered by Nazov, so the employees appear alphabetically after the
        ' fixed first entry.
        For Each lE In (From i In lZoznamZamestnancov Order By i.Nazov).ToList
            lZamestnanec = New ZamestnanecItem() With {.Nazov = lE.Nazov, .Kluc = lE.Kluc}
            Me.Zoznam.Add(lZamestnanec.Kluc, lZamestnanec)
        Next
    End Sub

    ''' <summary>
    ''' Combo entry showing Nazov through ToString.
    ''' </summary>
    Private Class ZamestnanecItem
        Inherits ObneDor.Fw.Win.ToolbarComboItem


        Public Nazov As String
        Public Sub New()
            Me.Nazov = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return Me.Nazov
        End Function
    End Class
End Class
End Namespace
