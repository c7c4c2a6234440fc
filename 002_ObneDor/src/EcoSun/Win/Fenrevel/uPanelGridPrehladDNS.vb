' Runs a grid panel whose rows are filtered from two toolbar selectors: a checked list choosing
' issue or receipt movements, and a combo choosing a month of the linked document. PoInit reads
' the fixed criteria from the data source, builds both helpers on their bar items, loads the
' movement list and then hands over to the base PoInit. The PoInitPanelu handler rebuilds the
' stock-number column once the grid's columns exist. Each helper fills its list in NaplnZoznam and
' sets CriteriaVyber in NastavCriteria. Option Compare Text makes the string Select Case below
' case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPrehladDNS
    Inherits uPanelGrid

    Public VyberPohybu As VyberPohybHelper
    Public VyberMesiaca As VyberMesiacaHelper

#Region "  Init  "

    Public Sub New()

        InitializeComponent()

    End Sub

    Public Overrides Sub PoInit()

        ' DataSource must be an XPServerCollectionSourceSun; any other type makes CType throw.
        MyBase.FixCriteria = CType(MyBase.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria

        VyberPohybu = New VyberPohybHelper(Me, BarEditItemVyberDoklad)
        VyberMesiaca = New VyberMesiacaHelper(Me, BarEditItemVyberMesiac)

        VyberPohybu.Reload()
        VyberPohybu.ReloadVelkostDropDownListu()

        ' Prepisat nazov pre dnesne priemery
        BarEditItemVyberDoklad.Caption = "Pohyb"

        Me.BarVyber.Visible = True

        MyBase.PoInit()

    End Sub

    Private Sub uPanelGridPrehladDNS_PoInitPanelu(panel As uPanelGrid) Handles Me.PoInitPanelu
        ' "Skupinovy" dotaz vracia JKPOV z katalogu. Radsej skladove cislo zo skladovej karty.
        Dim lColSKCislo = Me.GridView.Columns.ColumnByFieldName("SkladKarta.Katalog.JKPOV")
        Dim lColKatCislo = Me.GridView.Columns.ColumnByFieldName("SkladKarta.Katalog.Cislo")
        Dim lColNewSKCislo = Me.GridView.Columns.ColumnByFieldName("SkladKarta.Cislo")

        'Ak existuju speci stlpce upravime ich - skrijeme JKPOV ak existuje a pozmenime SkladKarta.Cislo ak bolo skryte
        'Ak neexistuju speci stlpce. Odregulujeme aspon standardny JKPOV
        Dim lColToModifySkCislo = If(lColSKCislo IsNot Nothing AndAlso lColSKCislo.Visible, lColSKCislo, lColKatCislo)
        ' Falls back to the JKPOV column, even a hidden one, when no Katalog.Cislo column exists.
        If lColToModifySkCislo Is Nothing Then lColToModifySkCislo = lColSKCislo

        ' Without a SkladKarta.Cislo column, the chosen column is repointed to that field and
        ' becomes the stock-number column. Example: JKPOV is visible and SkladKarta.Cislo is
        ' absent, so JKPOV is renamed and the Katalog.Cislo column is removed further down.
        If lColNewSKCislo Is Nothing AndAlso lColToModifySkCislo IsNot Nothing Then
            '   Premenujem Skladovy Kod
            lColToModifySkCislo.FieldName = "SkladKarta.Cislo"
            lColToModifySkCislo.Name = "colSkladKarta_Cislo"
            lColNewSKCislo = lColToModifySkCislo
        Else
            ' An existing SkladKarta.Cislo column takes the chosen column's position, but only if
            ' that column was visible.
            If lColNewSKCislo IsNot Nothing AndAlso lColToModifySkCislo IsNot Nothing AndAlso lColToModifySkCislo.Visible Then
                '   Visible prevezmeme z stlpca povodneho Skladoveho Kodu
                lColNewSKCislo.VisibleIndex = lColToModifySkCislo.VisibleIndex
                lColNewSKCislo.Visible = True
            End If
        End If

        If lColNewSKCislo IsNot Nothing Then lColNewSKCislo.Caption = "Číslo skladovej karty"

        '   Zmazem ak nie su rovnake a nie su Nothing
        If lColSKCislo IsNot Nothing Then
            ' A column that was repointed above is the same object as lColNewSKCislo, so it is
            ' kept. Any other old column is removed.
            If lColSKCislo IsNot lColNewSKCislo Then Me.GridView.Columns.Remove(lColSKCislo)
        End If
        If lColKatCislo IsNot Nothing Then
            If lColKatCislo IsNot lColNewSKCislo Then Me.GridView.Columns.Remove(lColKatCislo)
        End If
    End Sub

#End Region

#Region "  VyberHelpery "

    ''' <summary>
    ''' Zatial pouzite aj v uPanelDashBoardPripadne mozne viac
    ''' </summary>
    ''' <remarks></remarks>
    Public Class VyberPohybHelper
        Inherits ToolbarCheckedComboHelper

        ''' <summary>
        ''' Text shown when nothing is checked.
        ''' </summary>
        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)

            PrazdnyText = "Všetky pohyby"
        End Sub

        Public Overrides Sub NaplnZoznam()

            MyBase.NaplnZoznam()

            Dim lCheckedListBoxItemV As New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            lCheckedListBoxItemV.Value = "Výdaj"
            ' The Tag codes V and P are the values NastavCriteria tests.
            lCheckedListBoxItemV.Tag = "V"

            Zoznam.Add(lCheckedListBoxItemV)

            Dim lCheckedListBoxItemP As New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            lCheckedListBoxItemP.Value = "Príjem"
            lCheckedListBoxItemP.Tag = "P"

            Zoznam.Add(lCheckedListBoxItemP)

        End Sub

        Public Overrides Sub NastavCriteria()

            MyBase.NastavCriteria()

            ' A filter is set only when exactly one key is checked. With none or both checked,
            ' CriteriaVyber stays Nothing, so neither the issue nor the receipt filter applies.
            CriteriaVyber = Nothing

            If Me.VybraneKluce IsNot Nothing AndAlso Me.VybraneKluce.Length = 1 Then

                Select Case CStr(Me.VybraneKluce(0))

                    ' A row counts as an issue when its issue quantity is nonzero. The 0m literal
                    ' keeps the comparison decimal.
                    Case "V" : CriteriaVyber = CriteriaOperator.Parse("Vydaj_mj <> 0m")

                    Case "P" : CriteriaVyber = CriteriaOperator.Parse("Prijem_mj <> 0m")

                End Select

            End If
        End Sub

    End Class

    Public Class VyberMesiacaHelper
        Inherits ToolbarComboHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)

            MyBase.NastavCriteria(lToolbarComboItem)

            ' Builds "DokladFS.ObdobieMesiac = ?" with the item's Kluc as the parameter. Example:
            ' item "3" filters on month 3. The blank item has key 0, so it yields ObdobieMesiac =
            ' 0.
            Me.CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "DokladFS", "ObdobieMesiac"), lToolbarComboItem.Kluc)

        End Sub

        Public Overrides Sub NaplnZoznam()

            MyBase.NaplnZoznam()

            Dim l As MesiacItem

            ' Blank entry with key 0, added before the months.
            l = New MesiacItem("", 0)
            Zoznam.Add(l.Kluc, l)

            ' Adds months 1 to 12, each keyed by its number and named by its digits.
            For lMesiac As Integer = 1 To 12

                l = New MesiacItem(CStr(lMesiac), lMesiac)
                Zoznam.Add(l.Kluc, l)

            Next

        End Sub

        ''' <summary>
        ''' ToString returns Nazov, so the blank item's text is an empty string.
        ''' </summary>
        Private Class MesiacItem
            Inherits ToolbarComboItem
            Private ReadOnly Nazov As String

            Public Sub New(ByVal lNazov As String, ByVal lKluc As Integer)
                Me.Nazov = lNazov
                Me.Kluc = lKluc
            End Sub

            Public Overrides Function ToString() As String
                Return Nazov
            End Function

        End Class

    End Class

#End Region

End Class
End Namespace
