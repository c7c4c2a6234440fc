' Prints protective-equipment assignment reports on top of the inherited print dialog, picking one
' of three report layouts by the tree node's parent index 9101, 9102 or 9103. PoShowGroup fills
' the person or equipment-name checked combo from this form's unit of work and pre-checks the
' entry that matches the grid row the dialog came from. Tlac then calls PripravMainKolekciu, which
' turns the checked names into an XPO criteria and loads the main collection before the report is
' chosen. For node 9102, UpravDataSource also names the report, sets the printer and starts a
' signature watcher when a printer is given.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class TlacakOopp
    Inherits TlacakEcoSun


    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this is already set when the
    ''' constructor body reads the report directory from it; PripravMainKolekciu casts it to
    ''' AplikaciaDataEcosun to reach the own organization.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun,
                   lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        Me.TypTlacenia = eTypTlaceniaTlacak.FDF
        Me.tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.ReportFiles, EnumDefDir.Predvoleny)
        ' The combo queries, the main collection and GetQuery all read through this one unit of
        ' work, so it must exist before PoShowGroup or PripravMainKolekciu run.
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        ' ak je treba zmen tlace v dedenom bloku
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub

    ''' <summary>
    ''' A report is prepared only when both the base print step and PripravMainKolekciu succeed, and
    ''' only for parent indexes 9101 to 9103; the function returns True in every case.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' ak je treba zmen tlace v dedenom bloku
        Dim lJeOk As Boolean = MyBase.Tlac(odkial, cotlacim)

        ' ak je treba modifikuj tlac v dedenom bloku

        If lJeOk Then
            If PripravMainKolekciu(odkial) Then
                Select Case Me.oTlacakTree.ParentIndex
                    Case 9101
                        'Evidencna karta
                        Me.PripravReport("RPT_EvidencnaKartaPridelenychOOPP", Me.oTlacakTree.NodeNazov)
                    Case 9102
                        'Pridelovaci protokol
                        Me.PripravReport("RPT_PridelovaciProtokolOOPP", Me.oTlacakTree.NodeNazov)
                    Case 9103
                        'Potvrdenie o vrateni
                        Me.PripravReport("RPT_PotvrdenieOVrateniOOPP", Me.oTlacakTree.NodeNazov)
                End Select

            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the main collection from the person names checked in PoShowGroup's combo; the base
    ''' result is kept for 9101 and 9103.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lJeOk As Boolean = MyBase.PripravMainKolekciu(odkial)
        Select Case Me.oTlacakTree.ParentIndex

            ' Records are limited to persons of the own organization and to the checked names;
            ' checking A and B gives the text Osoba.PriezviskoMenoTitul in ('A', 'B').
            Case 9101, 9103
                Dim osoba As tOrganizacia
                osoba = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                Dim vybraneOsoba As String = Me.DajRetazecPrvkov(DajVybranePrvkyKontrolera(BCheckedComboBoxEditOsoba))
                Dim criteria0 As CriteriaOperator
                Dim criteria1 As CriteriaOperator
                criteria0 = CriteriaOperator.Parse("Osoba.Organizacia.Oid = ?", osoba.Oid)
                criteria1 = CriteriaOperator.Parse("Osoba.PriezviskoMenoTitul in (" & vybraneOsoba & ")")
                Me.TypCollection = GetType(tOoppPracovnyProstriedok)

                Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, CriteriaOperator.And(criteria0, criteria1))
            ' No collection is set in this branch; the result is forced to True whatever the base
            ' call returned.
            Case 9102
                '#pridelovaci
                Dim vybranePracovneProstriedky As String = Me.DajRetazecPrvkov(DajVybranePrvkyKontrolera(Me.BCheckedComboBoxPracProstriedok))
                lJeOk = True
        End Select
        Return lJeOk
    End Function

    Public Function GetQuery(Of T)() As DevExpress.Xpo.XPQuery(Of T)
        Return DataSpolFun.GetQuery(Of T)(Me.Uow)
    End Function

    ''' <summary>
    ''' Returns the value text of the chosen items, dropping items whose value text is empty.
    ''' </summary>
    Private Function DajVybranePrvkyKontrolera(kontroler As bCheckedComboBoxEdit) As List(Of String)
        Dim jano As String = String.Empty
        Dim lVybranePrvky As New List(Of String)
        For Each prvok In kontroler.Properties.Items

            ' An item counts when its check state is nonzero, or when no item is checked at all,
            ' so an empty selection selects every item.
            If prvok.CheckState Or kontroler.Properties.GetItems.GetCheckedValues.Count = 0 Then
                jano = prvok.Value.ToString
                If Not String.IsNullOrEmpty(jano) Then
                    lVybranePrvky.Add(jano)
                End If
            End If

        Next
        Return lVybranePrvky
    End Function

    ''' <summary>
    ''' Wraps each name in apostrophes and doubles inner ones so it can sit in a criteria string: A
    ''' and B'C give 'A', 'B''C'; an empty list gives an empty string.
    ''' </summary>
    Private Function DajRetazecPrvkov(zoznamPrvkov As List(Of String)) As String
        Dim zoz As String = ", "
        Return String.Join(zoz, zoznamPrvkov.ToList.ConvertAll(Of String)(Function(x) "'" & x.Replace("'", "''") & "'").ToArray)

    End Function


    ''' <summary>
    ''' Shows only the selector for the current node, fills it and pre-checks the entry of the row
    ''' the dialog was opened from.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        Select Case Me.oTlacakTree.ParentIndex

            Case 9101, 9103
                Me.BLayoutControlIPracProstriedok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.BLayoutControlItemOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Dim query As XPQuery(Of tOoppPracovnyProstriedok)
                query = New XPQuery(Of tOoppPracovnyProstriedok)(Me.Uow)
                ' Takes each distinct non-empty person name of the equipment records; grouping by
                ' person and name and then Distinct leaves one entry per name.
                Dim results = From osoba In query
                              Where osoba.Osoba IsNot Nothing AndAlso Not String.IsNullOrEmpty(osoba.Osoba.PriezviskoMenoTitul)
                              Group By osoba.Osoba, osoba.Osoba.PriezviskoMenoTitul Into rpg = Group
                              Select Osoba.PriezviskoMenoTitul
                              Distinct
                ' Sorting happens in memory after the query is fetched, so names appear
                ' alphabetically in the combo.
                For Each polozka In results.ToList.OrderBy(Function(x) x)
                    If Not String.IsNullOrEmpty(polozka) Then
                        Me.BCheckedComboBoxEditOsoba.Properties.Items.Add(polozka)
                    End If

                Next

                If oTlacakParametreEcoSun.Panel IsNot Nothing Then

                    Dim projekt As tOoppPracovnyProstriedok

                    ' With no selected rows the focused row is used, otherwise the first selected
                    ' row.
                    If oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows.Count = 0 Then
                        projekt = oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
                    Else
                        projekt = DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows()(0)), tOoppPracovnyProstriedok)
                    End If
                    If Not Me.BCheckedComboBoxEditOsoba.Properties.Items.Count = 0 Then
                        ' The row's person name must be one of the listed names; if it is not, the
                        ' user is warned and nothing is checked.
                        Dim index As Integer = Me.BCheckedComboBoxEditOsoba.Properties.GetItems.IndexOf(projekt.Osoba.PriezviskoMenoTitul)
                        If index < 0 Then
                            Info.Vystraha("Nevyhovujúci záznam")
                        Else
                            Dim ppx As CheckedListBoxItem = Me.BCheckedComboBoxEditOsoba.Properties.GetItems()(index)
                            ppx.CheckState = System.Windows.Forms.CheckState.Checked
                        End If
                    End If
                    ' Opened from the person edit form, the person is fixed to that form's record,
                    ' so the combo is locked.
                    If Me.oTlacakParametreEcoSun.Panel.ParentForm?.GetType() Is GetType(EditOsobaN) Then
                        Me.BCheckedComboBoxEditOsoba.Enabled = False
                    End If
                End If

            Case 9102
                Me.BLayoutControlIPracProstriedok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.BLayoutControlItemOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Dim queryy As XPQuery(Of tOoppPracovnyProstriedok)
                queryy = New XPQuery(Of tOoppPracovnyProstriedok)(Me.Uow)
                Dim resultsy = From pracovnyProstriedok In queryy
                               Where pracovnyProstriedok.OoppKarta IsNot Nothing AndAlso Not String.IsNullOrEmpty(pracovnyProstriedok.OoppKarta.Nazov)
                               Group By pracovnyProstriedok.OoppKarta, pracovnyProstriedok.OoppKarta.Nazov Into rpg = Group
                               Select OoppKarta.Nazov
                               Distinct
                For Each polozka In resultsy.ToList.OrderBy(Function(x) x)
                    If Not String.IsNullOrEmpty(polozka) Then
                        Me.BCheckedComboBoxPracProstriedok.Properties.Items.Add(polozka)
                    End If

                Next
                ' An empty item keeps the combo from having no items; DajVybranePrvkyKontrolera
                ' drops its empty value.
                If Me.BCheckedComboBoxPracProstriedok.Properties.Items.Count = 0 Then
                    Me.BCheckedComboBoxPracProstriedok.Properties.Items.Add(String.Empty)
                End If
                If oTlacakParametreEcoSun.Panel IsNot Nothing Then

                    Dim projekt As tOoppPracovnyProstriedok

                    If oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows.Count = 0 Then
                        projekt = oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
                    Else
                        projekt = DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows()(0)), tOoppPracovnyProstriedok)
                    End If
                    Dim index As Integer = Me.BCheckedComboBoxPracProstriedok.Properties.GetItems.IndexOf(projekt.OoppKarta.Nazov)

                    ' Unlike the person branch, a name that is not listed is skipped without a
                    ' warning.
                    If index >= 0 Then
                        Dim pp As CheckedListBoxItem = Me.BCheckedComboBoxPracProstriedok.Properties.GetItems()(index)
                        pp.CheckState = System.Windows.Forms.CheckState.Checked
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Tests Index rather than ParentIndex, so this runs only for the node whose own index is 9102.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        If Me.oTlacakTree.Index = 9102 Then
            ' Signature
            Dim pTsty = Me.parentTlacakParam.oParamPreTlacak
            If pTsty?.Tlaciaren.IsNotEmpty Then
                ' The first data source item is reloaded so the person name and assignment date
                ' used below are current.
                Dim pPracovnyProstredok = DirectCast(rpt.DataSource(0), tOoppPracovnyProstriedok)
                pPracovnyProstredok.DeepReload()
                ' Gives names such as Protokol OOPP followed by the person's full name and the
                ' assignment date in short date format; the next line forces it into the display
                ' name.
                Me.oMemoryParametreRpt.NameTree = "Protokol OOPP " & pPracovnyProstredok.Osoba.CeleMenoBezFunkcie & " " & pPracovnyProstredok.DatumPridelenia.ToString("d")
                Me.oMemoryParametreRpt.VnutitNameTreeDoDisplayName = True
                rpt.rpt.VybranaTlaciaren = Me.parentTlacakParam.oParamPreTlacak.Tlaciaren
                ' The watcher receives the same name given to the report, together with the record
                ' and the source panel.
                Dim w As New SignWatcher(oMemoryParametreRpt.NameTree, pPracovnyProstredok, Me.oTlacakParametreEcoSun.Panel)
                w.StartWatch()
            End If
        End If

    End Sub

End Class
