' Reads the filter controls of a print form for a list of movements and turns them into query
' inputs: the chosen date, delivery and line texts, warehouse selection and grid-row choice. The
' grid choice narrows a document query, and the warehouse helpers build on one another, with
' DajZvoleneSklady relying on DajZvoleneSkladyOid. Validator collects every broken date rule
' before warning, and UpravDataSource then adds the validated period to the report title. Changing
' the organization selection or the movement-type radio group reloads the dependent organization
' and establishment lists.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakZoznamPohybovFADL
    Inherits TlacakEcoSun

    Private Function DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(ByVal zaznamy As IQueryable(Of tDokladVE)) As IQueryable(Of tDokladVE)
        ' Narrows the query by the grid mode; any other mode returns the query unchanged.
        Select Case DajZvolenyVyberZGridu()

            Case Fw.Win.eAkeZaznamyGridu.len_zvolene_kurzorom
                ' Takes the Oid of each focused or selected row, each read as a tDoklad, so only
                ' those documents stay in the query.
                Dim ksidyRowsZGridu = From x As tDoklad In Me.DajFocusedOrSelectedRows Select x.Oid
                zaznamy = zaznamy.Where(Function(f) ksidyRowsZGridu.Contains(f.Oid))
            Case Fw.Win.eAkeZaznamyGridu.iba_oznacene
                zaznamy = zaznamy.Where(Function(f) f.OznacX = "X")
            Case Fw.Win.eAkeZaznamyGridu.iba_moje
                ' Keeps documents whose OznacVx is set and contains the current user's Id.
                Dim cislo = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                zaznamy = zaznamy.Where(Function(f) Not f.OznacVx Is Nothing AndAlso
                                    f.OznacVx.Contains(cislo))

            Case Else
                'vsetky doklady bez filtrovania
        End Select
        Return zaznamy
    End Function


    Private Function DajZvolenyDatum() As Date
        ' Drops the time part so later comparisons work on whole days.
        Return CDate(BDateEditDatum.EditValue).Date
    End Function

    Private Function DajZvolenyRozvoz() As String
        ' Returns an empty string instead of Nothing, so callers can use the text without a null
        ' check.
        If BTextEditRozvoz.EditValue Is Nothing Then Return String.Empty
        Return BTextEditRozvoz.EditValue.ToString()
    End Function

    Private Function DajZvolenuLinku() As String
        If BTextEditLinka.EditValue Is Nothing Then Return String.Empty
        Return BTextEditLinka.EditValue.ToString()

    End Function

    Private Function DajSuNejakeSkladyZvolene() As Boolean

        ' Any non-Nothing result from GetCheckedValues counts as a selection.
        Return Not BCheckedComboBoxSklady.GetCheckedValues(True, False, False) Is Nothing
    End Function

    Private Function DajZvoleneSkladyOid() As List(Of Guid)
        If DajSuNejakeSkladyZvolene() Then
            ' Returns the Oids of stored warehouses that match the checked values; when nothing is
            ' checked, the Else branch returns every warehouse Oid.
            DajZvoleneSkladyOid = (From s In New XPQuery(Of tSklad)(lUow).Where(Function(s) BCheckedComboBoxSklady.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(s.Oid)) Select s.Oid).ToList
        Else
            DajZvoleneSkladyOid = (From s In New XPQuery(Of tSklad)(lUow) Select s.Oid).ToList
        End If

    End Function

    Private Function DajZvoleneSklady() As (Vsetky As Boolean, Sklady As List(Of tSklad))
        Dim ksidSkladov = DajZvoleneSkladyOid()
        Dim q = From s In New XPQuery(Of tSklad)(lUow) Select s
        Dim zvoleneSklady = q.Where(Function(s) ksidSkladov.Contains(s.Oid)).ToList
        ' Vsetky is True when the selection covers all warehouses. For example, 5 of 5 selected
        ' gives True and 3 of 5 gives False; with nothing checked, all Oids come back, so it is
        ' also True.
        DajZvoleneSklady = (q.Count = zvoleneSklady.Count, zvoleneSklady)
    End Function


    Private Function DajZvolenyVyberZGridu() As eAkeZaznamyGridu
        Return BRadioGroupVyberZGridu.EditValue
    End Function


    ''' <summary>
    ''' Shows all broken rules together in one warning and blocks printing by returning False.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Dim porusenePravidla = VratPorusenePravidla()
        If porusenePravidla.Count > 0 Then
            Info.Vystraha(porusenePravidla.ToArray)
            Return False
        End If
        Return True
    End Function

    Private Function VratPorusenePravidla() As List(Of String)
        Dim porusenePravidla As New List(Of String)
        ' The dates are checked only for this report type; otherwise the list stays empty and
        ' validation passes.
        If JeTlacZoznamuPohybovFADL Then

            '*****************************Datumy************************************************

            If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then

                'overenia starsie
                If EditDatumOd.EditValue Is Nothing Then
                    porusenePravidla.Add("Vyberte dátum od")
                ElseIf CDate(EditDatumOd.EditValue).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then
                    porusenePravidla.Add($"Rok dátumu od musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
                End If

                If EditDatumDo.EditValue Is Nothing Then
                    porusenePravidla.Add("Vyberte dátum do")
                ElseIf CDate(EditDatumDo.EditValue).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then
                    porusenePravidla.Add($"Rok dátumu do musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
                End If

                'overenia nove ordinale
                If CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then
                    porusenePravidla.Add("Dátum od nesmie byť vyšší ako dátum do")
                End If

            Else
                'overenia starsie

                If EditDatumOd.EditValue Is Nothing Then
                    porusenePravidla.Add("Vyberte dátum od")
                ElseIf uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumOd.EditValue)) = False Then
                    porusenePravidla.Add($"Dátum od musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
                End If

                If EditDatumDo.EditValue Is Nothing Then
                    porusenePravidla.Add("Vyberte dátum do")
                ElseIf uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumDo.EditValue)) = False Then
                    porusenePravidla.Add($"Dátum do musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
                End If

                'overenia nove ordinale
                If EditDatumOd.EditValue IsNot Nothing AndAlso
                   EditDatumDo.EditValue IsNot Nothing AndAlso
                    CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then
                    porusenePravidla.Add("Dátum od nesmie byť vyšší ako dátum do")
                End If
            End If


        End If

        Return porusenePravidla
    End Function

    Public Overrides Sub UpravDataSource()
        If JeTlacZoznamuPohybovFADL Then
            ' Adds the period to the main heading as "od - do", using the current culture's short
            ' date format and no time part.
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny &= " za obdobie: " & CDate(EditDatumOd.EditValue).Date.ToShortDateString & " - " & CDate(EditDatumDo.EditValue).Date.ToShortDateString
        End If
    End Sub

    Private Sub BRadioGroupVyberFADL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupVyberFADL.SelectedIndexChanged
        If JeTlacZoznamuPohybovFADL Then
            ' A different movement type can yield a different set of organizations, so the list is
            ' rebuilt.
            NastavZoznamOrganizacii()
        End If
    End Sub

    Private Sub NastavZoznamOrganizacii()
        Dim zoznamOrganizacii As New List(Of tOrganizacia)
        ' Sorted by Nazov, with Distinct removing repeated entries before the items are built.
        zoznamOrganizacii.AddRange((From x In DajZoznamOrganizacii() Order By x.Nazov Select x).Distinct)
        ' An empty list gives a zero-length array, so the loop does not run.
        Dim itemsOrganizacii(zoznamOrganizacii.Count - 1) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        For index1 = 0 To zoznamOrganizacii.Count - 1
            ' The organization object is stored as the item value, and Nazov is the text shown.
            Dim newItem As New DevExpress.XtraEditors.Controls.CheckedListBoxItem(zoznamOrganizacii(index1), zoznamOrganizacii(index1).Nazov)
            itemsOrganizacii(index1) = newItem
        Next

        CheckedComboEditOrganizacie.Properties.DataSource = itemsOrganizacii
        ' The establishment list depends on the organizations, so it is refreshed after they are
        ' replaced.
        NastavZoznamPrevadzok()
    End Sub

    Private Sub CheckedComboEditOrganizacie_EditValueChanged(sender As Object, e As EventArgs) Handles CheckedComboEditOrganizacie.EditValueChanged
        If JeTlacZoznamuPohybovFADL Then
            ' The establishments are reloaded only once VlastnyEditObject exists.
            If Not VlastnyEditObject Is Nothing Then
                NastavZoznamPrevadzok()
            End If
        End If
    End Sub


End Class
End Namespace
