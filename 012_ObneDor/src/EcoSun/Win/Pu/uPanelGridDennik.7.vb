' Nested helper classes of the journal grid panel that fill the toolbar's checked combo boxes and
' turn the ticked entries into grid filters. Each helper calls the base NaplnZoznam before adding
' its own CheckedListBoxItem entries to Zoznam, and stores each entry's key in Tag and its display
' text in Value. NastavCriteria lets the base class run first, then sets CriteriaVyber to an
' InOperator over the keys in VybraneKluce for one property: ObdobieMesiac, Agenda or Modul. The
' document-type helper lists only types that occur in the panel's unit of work.
Imports System.Linq
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class uPanelGridDennik
    Inherits uPanelGrid

#Region " Help classes pre prácu s toolbarmi "

    Partial Public Class VyberDruhDokladuHelper
        Inherits ToolbarCheckedComboHelper

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim item As CheckedListBoxItem
            ' Grouping tDennikDoklad rows by their DruhDokladu gives each type in use once, so
            ' types with no document are not offered; the list is sorted by Druh code and Tag
            ' holds the type Oid.
            For Each druhItem In (From druhy In New XPQuery(Of tDennikDoklad)(Panel.Uow)
                                  Where Not druhy.DruhDokladu Is Nothing
                                  Group druhy.DruhDokladu.Druh By DruhDokladu = druhy.DruhDokladu, Druh = druhy.DruhDokladu.Druh Into hsg = Group
                                  Select DruhDokladu.Oid, DruhDokladu.Druh
                                  Order By Druh).ToList()
                item = New CheckedListBoxItem
                ' A type with an empty code still gets a visible entry.
                item.Value = If(druhItem.Druh.IsEmpty, "(prázdny kód)", druhItem.Druh)
                item.Tag = druhItem.Oid
                Zoznam.Add(item)
            Next druhItem
        End Sub
    End Class

    Public Class VyberObdobieHelper
        Inherits ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' The empty-selection text matches the 0 to 12 period range of a calendar year.
            PrazdnyText = "0 - 12"
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            CriteriaVyber = New InOperator("ObdobieMesiac", VybraneKluce)
        End Sub

        Public Sub NastavRozsah(ByVal obdobieOd As Integer, ByVal obdobieDo As Integer)
            ' UplatnitCriteria is switched off while the boxes are ticked. Finally restores the
            ' caller's value even if an exception occurs.
            Dim povodneUplatnitCriteria As Boolean = UplatnitCriteria
            UplatnitCriteria = False
            Try
                For Each item As CheckedListBoxItem In RepositoryItemComboBoxVyber.Items
                    ' Tag holds the period number as an Object, and it is converted implicitly to
                    ' Integer here.
                    Dim ciselneObdobie As Integer = item.Tag()
                    ' Both bounds are inclusive. For example, NastavRozsah(1, 3) ticks periods 1,
                    ' 2 and 3 and unticks 0 and 4 through 12.
                    item.CheckState = If(ciselneObdobie >= obdobieOd AndAlso ciselneObdobie <= obdobieDo, CheckState.Checked, CheckState.Unchecked)
                Next
                ' The editor value is set from the ticked items, and the criteria are applied once
                ' for the whole range.
                Me.BarEditItemVyber.EditValue = RepositoryItemComboBoxVyber.GetCheckedItems()
                UplatniCriteriaPodlaEditValue()
            Finally
                UplatnitCriteria = povodneUplatnitCriteria
            End Try
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim item As CheckedListBoxItem
            With Me.Panel
                ' A calendar year always gets 13 entries, 0 to 12, with number as both text and
                ' key. Other years get 0 to PocetObdobi, labelled by PopisObdobia.
                If .Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    For i As Integer = 0 To 12
                        item = New CheckedListBoxItem
                        item.Value = i
                        item.Tag = i
                        Zoznam.Add(item)
                    Next
                Else
                    Dim obdobiMax As Integer = .Uow.AplikaciaData.ROT.AppRok.PocetObdobi
                    For i As Integer = 0 To obdobiMax
                        item = New CheckedListBoxItem
                        ' Period 0 is the opening-balance entry and gets a fixed label instead of
                        ' PopisObdobia.
                        item.Value = If(i = 0, "00 - Počiatočné stavy", .Uow.AplikaciaData.ROT.AppRok.PopisObdobia(i))
                        item.Tag = i
                        Zoznam.Add(item)
                    Next
                End If
            End With
        End Sub
    End Class

    Public Class VyberAgendaHelper
        Inherits ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = "Všetky agendy"
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            CriteriaVyber = New InOperator("Agenda", VybraneKluce)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            ' The first entry has key 0 and the fixed text "Neurčená". Each eDennikAgenda member
            ' follows, keyed by its integer value and shown with its enum description.
            Dim item As CheckedListBoxItem = New CheckedListBoxItem
            item.Value = "Neurčená"
            item.Tag = 0
            Zoznam.Add(item)
            For Each enumItem As Object In System.Enum.GetValues(GetType(eDennikAgenda))
                Dim enumValue As eDennikAgenda = enumItem
                Dim nazov As String = Retazce.GetEnumDescription(enumValue)
                item = New CheckedListBoxItem
                item.Value = nazov
                item.Tag = CInt(enumValue)
                Zoznam.Add(item)
            Next
        End Sub
    End Class

    Public Class VyberModulHelper
        Inherits ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = "Všetky moduly"
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            CriteriaVyber = New InOperator("Modul", VybraneKluce)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            ' Built the same way as the agenda list: a fixed entry "Neurčený" with key 0, then
            ' every eDennikModul member keyed by its integer value.
            Dim item As CheckedListBoxItem = New CheckedListBoxItem
            item.Value = "Neurčený"
            item.Tag = 0
            Zoznam.Add(item)
            For Each enumItem As Object In System.Enum.GetValues(GetType(eDennikModul))
                Dim enumValue As eDennikModul = enumItem
                Dim nazov As String = Retazce.GetEnumDescription(enumValue)
                item = New CheckedListBoxItem
                item.Value = nazov
                item.Tag = CInt(enumValue)
                Zoznam.Add(item)
            Next
        End Sub
    End Class

#End Region
End Class
End Namespace
