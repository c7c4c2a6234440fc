' Part of a form that changes and copies price lists: it picks the price lists to work on, decides
' price-handling options from the form's controls, and runs raw SQL through the form's unit of
' work. Several handlers keep the layout in step with the user's choices: a validity from/to range
' is shown only when its combo holds Platný_Od_Do, the original list's validity fields follow a
' checkbox, and the goods-group and card filters switch each other off. Option Compare Text makes
' the Select Case on control names ignore case.
Option Compare Text
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel.FormZmenaCienAKopia
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCienAKopia
    Inherits bXtraForm


    ''' <summary>
    ''' When ZmenaSadzbyDPH is off, only the price list's character counts: Veľkoobchodný gives
    ''' True. When it is on, ZachovatCeny decides: PodlaNastavenia falls back to the same character
    ''' test, SDPH gives False, and BezDPH or any unlisted value gives True.
    ''' </summary>
    Private Function Zdola(CharakterCennika As tCennik.eCharakterCennika, ZachovatCeny As eZachovatCeny) As Boolean
        If Not ZmenaSadzbyDPH Then
            Return CharakterCennika = tCennik.eCharakterCennika.Veľkoobchodný
        Else
            Select Case ZachovatCeny
                Case eZachovatCeny.PodlaNastavenia
                    Return CharakterCennika = tCennik.eCharakterCennika.Veľkoobchodný
                Case eZachovatCeny.BezDPH
                    Return True
                Case eZachovatCeny.SDPH
                    Return False
                Case Else
                    Return True
            End Select
        End If
    End Function

    ''' <summary>
    ''' The three reference columns are always copied from their Oid columns before the optional
    ''' clean-up, each update limited to rows whose Oid column differs from the literal GUID.
    ''' </summary>
    Private Sub SqlUpdate(VymazatNeplatne As Boolean)
        Dim clsInfo = ADE.DictionarySun.GetClassInfo(GetType(tCennikOrganizacia))
        Uow.ExecuteNonQuery($"update {clsInfo.TableName} set Organizacia=OrganizaciaOid WHERE OrganizaciaOid <> '00000000-0000-0000-0000-000000000000';")
        Uow.ExecuteNonQuery($"update {clsInfo.TableName} set Prevadzka=PrevadzkaOid WHERE PrevadzkaOid <> '00000000-0000-0000-0000-000000000000';")

        clsInfo = ADE.DictionarySun.GetClassInfo(GetType(tCennikPolozka))
        Uow.ExecuteNonQuery($"update {clsInfo.TableName} set Katalog=KatalogOid WHERE KatalogOid <> '00000000-0000-0000-0000-000000000000';")


        If VymazatNeplatne Then
            ' Matches price lists that are Neplatný, or Platný_Od_Do with today outside
            ' DatumOd..DatumDo; e.g. a Platný_Od_Do list whose DatumDo is yesterday matches. Today
            ' is inlined as a yyyy-MM-dd literal.
            Dim AktualnyCennik As String = String.Format("(Platnost = {0} OR (Platnost = {1} AND (DatumOd > '{2}' OR DatumDo < '{2}')))",
                CInt(tCennik.ePlatnost.Neplatný),
                CInt(tCennik.ePlatnost.Platný_Od_Do),
                Now.Date.ToString("yyyy-MM-dd")
            )
            Dim polozky As String = String.Format("UPDATE {0} SET GCRecord = {1} WHERE {2} IN (SELECT Oid FROM {3} WHERE {4});",
                ADE.DictionarySun.GetClassInfo(GetType(tCennikPolozka)).TableName, "1", "Cennik", ADE.DictionarySun.GetClassInfo(GetType(tCennik)).TableName, AktualnyCennik)
            Dim organizacie As String = String.Format("UPDATE {0} SET GCRecord = {1} WHERE {2} IN (SELECT Oid FROM {3} WHERE {4});",
                ADE.DictionarySun.GetClassInfo(GetType(tCennikOrganizacia)).TableName, "1", "Cennik", ADE.DictionarySun.GetClassInfo(GetType(tCennik)).TableName, AktualnyCennik)
            Dim cenniky As String = String.Format("UPDATE {0} SET GCRecord = {1} WHERE {2};", ADE.DictionarySun.GetClassInfo(GetType(tCennik)).TableName, "1", AktualnyCennik)

            ' Rows are soft-deleted by setting GCRecord to 1, organizations and items first, then
            ' the price lists themselves.
            Uow.ExecuteNonQuery(organizacie)
            Uow.ExecuteNonQuery(polozky)
            Uow.ExecuteNonQuery(cenniky)
        End If
    End Sub

    Private Sub BCheckEditKopia_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKopia.EditValueChanged
        NastavVisibility()
    End Sub

    ''' <summary>
    ''' Shared by the new and the original validity combo; the sender's Name selects which from/to
    ''' pair is toggled, and a name matching neither leaves the empty array.
    ''' </summary>
    Private Sub BImageComboBoxEditPlatnost_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditPlatnost.EditValueChanged, BImageComboBoxEditPlatnostPovodny.EditValueChanged
        Dim senderControl As bImageComboBoxEdit = sender
        Dim ZmenitPlatnost As bLayoutControlItem() = {}
        Dim ZmenitPlatnostNovyCennik = {BLayoutControlItemOd, BLayoutControlItemDo}
        Dim ZmenitPlatnostPovodny = {layPovodnyPlatnostOd, layPovodnyPlatnostDo}
        Select Case senderControl.Name
            Case NameOf(BImageComboBoxEditPlatnost)
                ZmenitPlatnost = ZmenitPlatnostNovyCennik
            Case NameOf(BImageComboBoxEditPlatnostPovodny)
                ZmenitPlatnost = ZmenitPlatnostPovodny
        End Select
        ' Both items of the chosen pair are shown only for Platný_Od_Do and hidden for any other
        ' value.
        If CInt(senderControl.EditValue) <> CInt(tCennik.ePlatnost.Platný_Od_Do) Then
            ZmenitPlatnost.SetVisibility(False, False)
        Else
            ZmenitPlatnost.SetVisibility(True, True)
        End If

    End Sub

    Private Sub BCheckEditZmenitPlatnostPovodneho_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZmenitPlatnostPovodneho.EditValueChanged
        NastavEnabledPlatnostPovodnehoCennika()
    End Sub

    ''' <summary>
    ''' Unchecking the box disables the original list's validity fields and resets them: the combo
    ''' becomes Nothing and both dates become today.
    ''' </summary>
    Private Sub NastavEnabledPlatnostPovodnehoCennika()
        Dim ena = CBool(BCheckEditZmenitPlatnostPovodneho.Checked)
        layPlatnostPovodny.Enabled = ena
        layPovodnyPlatnostOd.Enabled = ena
        layPovodnyPlatnostDo.Enabled = ena

        If Not ena Then
            BImageComboBoxEditPlatnostPovodny.EditValue = Nothing
            BDateEditPovodnyPlatnostOd.EditValue = Today
            BDateEditPlatnostPovodnyDo.EditValue = Today
        End If
    End Sub

    ''' <summary>
    ''' Callers must handle Nothing, returned when the X mode finds no marked price lists.
    ''' </summary>
    Public Function VratOznacene() As List(Of tCennik)
        Dim selectedRows As Integer

        selectedRows = uPanel.GridView.GetSelectedRows().ToArray.Length
        Dim ozn As List(Of tCennik)
        Dim vybranyTypVyberu As eTypVyberu = CInt(BLookUpEditTypVyberu.EditValue)
        ' In the X mode the grid selection is ignored and every tCennik with OznacX = "X" is
        ' loaded through uPanel.Uow.
        If vybranyTypVyberu = eTypVyberu.CennikUzOznaceny Then
            'vyberie vsetky cenniky ktore maju oznacenie X v Ozn
            ozn = (From x As tCennik In New XPQuery(Of tCennik)(uPanel.Uow) Where x.OznacX = "X" Select x).ToList
            If ozn.Count = 0 Then
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
            'vyberie iba oznacene riadky v gride
        Else
            ozn = New List(Of tCennik)

            ' With no multi-selection the focused row alone is used; otherwise each selected row
            ' is cast with TryCast, so a row that is not a tCennik enters the list as Nothing.
            If selectedRows = 0 Then
                ozn.Add(uPanel.GridView.GetRow(uPanel.GridView.FocusedRowHandle))
            Else
                ozn.AddRange(
                uPanel.GridView.GetSelectedRows().Select(Function(i) TryCast(uPanel.GridView.GetRow(i), tCennik))
            )
            End If

        End If
        Return ozn
    End Function

    ''' <summary>
    ''' Returns (False, 0) when the change type is Na_hodnotu or the level is
    ''' Nemeniť_cenovú_hladinu; otherwise (True, level number).
    ''' </summary>
    Private Function DajHladinuPreZakladCeny() As (Boolean, Integer)
        Dim vybranyTypZmeny As eZmenaCeny = CInt(BLookUpEditTypZmeny.EditValue)
        Dim hladina As eCenovaHladina_SCennikom = CInt(BImageComboBoxEditNaZakladeCeny.EditValue)
        If vybranyTypZmeny = eZmenaCeny.Na_hodnotu Then
            Return (False, 0)
        End If
        If hladina = eCenovaHladina_SCennikom.Nemeniť_cenovú_hladinu Then
            Return (False, 0)
        End If
        Return (True, CInt(hladina))
    End Function

    ''' <summary>
    ''' Checking any card disables BLayoutControlItem2, and clearing all cards enables it again; the
    ''' goods-group handler below does the same the other way, so only one filter is used at a time.
    ''' </summary>
    Private Sub BCheckedComboBoxEditVybraneKarty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditVybraneKarty.EditValueChanged
        If MaVybraneHodnoty(BCheckedComboBoxEditVybraneKarty) Then
            BLayoutControlItem2.Enabled = False
        Else
            BLayoutControlItem2.Enabled = True
        End If
    End Sub

    Private Sub BCheckedComboBoxEditTovarSkupiny_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditTovarSkupiny.EditValueChanged
        If MaVybraneHodnoty(BCheckedComboBoxEditTovarSkupiny) Then
            BLayoutControlItemVybraneKarty.Enabled = False
        Else
            BLayoutControlItemVybraneKarty.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' True only when GetCheckedValues returns a non-empty list; a Nothing result counts as no
    ''' selection.
    ''' </summary>
    Private Function MaVybraneHodnoty(combo As bCheckedComboBoxEdit) As Boolean
        Dim values As List(Of Object) = combo.GetCheckedValues(False, False, False)
        Return values IsNot Nothing AndAlso values.Count > 0
    End Function

    ''' <summary>
    ''' Row for a card picker, with CisloNazov joining number and name, e.g. Cislo "100" and Nazov
    ''' "Jablko" give "100 | Jablko".
    ''' </summary>
    Private Class CennikKartaVyber
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String

        Public ReadOnly Property CisloNazov As String
            Get
                Return $"{Me.Cislo} | {Me.Nazov}"
            End Get
        End Property

    End Class

End Class
End Namespace
