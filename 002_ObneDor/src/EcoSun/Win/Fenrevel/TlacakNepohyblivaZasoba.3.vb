' Builds the report's main collection from a period picked in year and month editors and from
' three checked-combo filters. NaplnComboBoxy fills the combos with Oid values.
' PripravMainKolekciu reads the checked Oids back, turns them into warehouse numbers, group names
' and organization names, passes them to DajNepohybliveZasoby, and can show the result in a grid.
' Period bounds come from the year dictionary for a non-calendar year and from plain calendar
' months otherwise. Each combo filter reads only the items NaplnComboBoxy has put there.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun


    Public Overrides Function PripravMainKolekciu(TypTlace As Integer) As Boolean

        Dim fod As Date = DajDatumOd()
        Dim fdo As Date = DajDatumDo()

        Dim vybraneSklady As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkladov)
        ' Combo values are Oids held as strings, so each Oid is compared through ToString; the
        ' result is the Cislo of the chosen warehouses, not their Oids.
        Dim _lstsklad As List(Of String) = (From s In New XPQuery(Of tSklad)(Uow) Where vybraneSklady.Contains(s.Oid.ToString) Select s.Cislo).ToList
        Dim vybraneSkupiny As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkupKariet)
        Dim _lstkartask As List(Of String) = (From s In New XPQuery(Of tKartaSkupina)(Uow) Where vybraneSkupiny.Contains(s.Oid.ToString) Select s.Skupina).ToList
        Dim vybraniDodavatelia As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberDodavatela)
        Dim lstOrganizacii As IQueryable(Of tOrganizacia) = (From org In New XPQuery(Of tOrganizacia)(Uow) Where vybraniDodavatelia.Contains(org.Oid.ToString))
        ' Suppliers reach the query by Nazov only, not by Oid.
        Dim _lstorg As List(Of String) = (From org In lstOrganizacii Select org.Nazov).ToList

        ' CBool turns a Nothing EditValue into False, so an untouched checkbox means zero stock is
        ' not ignored.
        Dim ignorujNulovyDispStav As Boolean = CBool(BCheckEditIgnorujNulovyDispStav.EditValue)
        TypCollection = GetType(tTlacakNepohyblivaZasoba)
        MainCollection = DajNepohybliveZasoby(fod, fdo, _lstsklad, _lstkartask, _lstorg, zahrnutAjVE, zahrnutAjVI, zahrnutAjPE, zahrnutAjPI, ignorujNulovyDispStav)

        ' The collection is built whether or not it is shown; the checkbox only adds the grid
        ' display.
        If BCheckEditZobrazitGrid.Checked Then
            ZobrazUdajeTlacovkyVGride()
        End If
        Return True

    End Function

    Public Sub NaplnComboBoxy()
        Dim lstSkladov = (From s In New XPQuery(Of tSklad)(Uow) Where Not String.IsNullOrEmpty(s.Cislo) Order By s.Cislo)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxVyberSkladov, lstSkladov, "Cislo", "Oid", Nothing, Nothing)

        Dim lstSkupKariet = (From s In New XPQuery(Of tKartaSkupina)(Uow) Where Not String.IsNullOrEmpty(s.Skupina) Order By s.Skupina)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxVyberSkupKariet, lstSkupKariet, "Skupina", "Oid", Nothing, Nothing)

        ' Only organizations that are the main supplier of some catalog item with a non-empty name
        ' are listed, and Distinct keeps each one once even when it supplies many items.
        Dim lstDodavatelov = (From o In New XPQuery(Of tKatalog)(Uow) Where o.HlavnyDodavatel IsNot Nothing AndAlso Not String.IsNullOrEmpty(o.HlavnyDodavatel.Organizacia.Nazov) Order By o.HlavnyDodavatel.Organizacia.Nazov Select o.HlavnyDodavatel.Organizacia).Distinct
        SpolFun.BindCheckedComboBox(BCheckedComboBoxVyberDodavatela, lstDodavatelov, "NazovSidlo", "Oid", Nothing, Nothing)
    End Sub

    Private Sub NastavMesiace(pControl As bLookUpEdit)
        pControl.Properties.DataSource = Me.DajZoznamMesiacov
    End Sub

    Private Sub NastavRoky(pControl As bLookUpEdit)
        pControl.Properties.DataSource = Me.DajZoznamRokov
    End Sub


    ''' <summary>
    ''' Only fully checked items count, so indeterminate ones are skipped, as are items whose value
    ''' text is empty.
    ''' </summary>
    Private Function DajVybranePrvkyCheckedBoxu(checkedBox As bCheckedComboBoxEdit) As List(Of String)
        Dim l As New List(Of String)
        For Each Itm As CheckedListBoxItem In checkedBox.Properties.Items
            If Itm.CheckState = CheckState.Checked Then
                If Not String.IsNullOrEmpty(Itm.Value.ToString) Then
                    l.Add(Itm.Value.ToString)
                End If
            End If
        Next
        Return l
    End Function

    Private Function DajZoznamMesiacov() As Array
        Dim l As New List(Of Integer)
        For i As Integer = 1 To 12
            l.Add(i)
        Next
        Return l.ToArray
    End Function

    Private Function DajZoznamRokov() As Array
        ' Year names are sorted as text, not as numbers.
        Dim lstCol = (From rok In New XPQuery(Of tUctovnyRok)(Uow) Order By rok.Nazov Select rok.Nazov)
        Return lstCol.ToArray
    End Function

    Private Function DajDatumOd() As Date
        Dim dat As Date
        Dim nazovRoka As String = CStr(EditRokOd.EditValue)
        Dim mesiac As Integer = CInt(EditMesiacOd.EditValue)
        Dim rok As AppRok = Nothing
        ' A non-calendar year found in the dictionary supplies its own month start. Any other year
        ' falls to the calendar branch.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(nazovRoka, rok) AndAlso Not rok.JeKalendarny Then
            dat = rok.ZaciatokObdobia(mesiac)
        Else
            ' The calendar branch needs the year name to convert to an integer. Month 3 gives day
            ' 1 of March.
            dat = New Date(CInt(EditRokOd.EditValue), CInt(EditMesiacOd.EditValue), 1)
        End If
        Return dat
    End Function


    Private Function DajDatumDo() As Date
        Dim dat As Date
        Dim nazovRoka As String = CStr(EditRokDo.EditValue)
        Dim mesiac As Integer = CInt(EditMesiacDo.EditValue)
        Dim rok As AppRok = Nothing
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(nazovRoka, rok) AndAlso Not rok.JeKalendarny Then
            dat = rok.KoniecObdobia(mesiac)
        Else
            ' DaysInMonth gives the last day, so month 2 of a leap year ends on day 29. The time
            ' part stays at midnight.
            dat = New Date(CInt(EditRokDo.EditValue), CInt(EditMesiacDo.EditValue), Date.DaysInMonth(CInt(EditRokDo.EditValue), CInt(EditMesiacDo.EditValue)))
        End If
        Return dat
    End Function
End Class
End Namespace
