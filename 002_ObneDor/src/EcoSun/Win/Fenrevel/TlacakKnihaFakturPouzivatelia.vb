' Builds the data for an invoice-book print that lists documents by the user who created them,
' within a date range. NastavZoznamOrganizacii reuses the organization check list to offer each
' distinct creator login, and DajZoznamTypovDokladov supplies the document types for the type
' filter. PripravMainKolekciu reads the checked users, checked types, date editors and credit-note
' switch, and keeps each matching document in MainCollection. The sort choice in
' EditSposobZoradenia selects the report name, and UpravDataSource sets the heading from the same
' date editors. With Option Compare Text, the string comparisons in the Select Case of
' DajNazovReportu ignore case.
Option Compare Text

Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports System.Text
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
'    Názov tlačového výstupu: Kniha faktúr - Zoznam všetkych faktur podľa zakladateľa – podľa používateľov.

'    Výstup je zoradený podľa:
'    - používateľa,
'    - čísla faktúry (vzostupne).

'    Zadáva sa interval dátumov Od - Do.

    Partial Public Class TlacakKnihaFakturPouzivatelia

        Inherits TlacakKnihaFaktur

        ''' <summary>
        ''' Wraps a creator login so it can be the value of a check-list item; PripravMainKolekciu
        ''' casts the checked values back to this type to read Login. The item caption is set
        ''' separately, so toString does not affect what the user sees.
        ''' </summary>
        Private Class PouzivatelPreTlac

            Public Property Login As String

            Public Overloads Overrides Function toString() As String
                ' Returns the login as Base64 of its UTF-8 bytes after a fixed prefix. Logins
                ' created in this file are never Nothing, because null logins are replaced by an
                ' empty string first.
                Return "Login:" & Convert.ToBase64String(Encoding.UTF8.GetBytes(Login))
            End Function

        End Class

        ''' <summary>
        ''' The Description texts serve as both the stored value and the shown text of the sort
        ''' editor. DajNazovReportu matches against the same descriptions, so changing a description
        ''' keeps the two in step.
        ''' </summary>
        Private Enum eSposobZotriedenia

            <Description("Podľa používateľov")>
            podlaPouzivatela

            <Description("Podľa čísla faktúry")>
            podlaCislaFaktury

        End Enum

        Friend Const IdTlace As Integer = 1511

        Public Sub New()
            MyBase.New()

            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

        Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
            MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

            Me.InitializeComponent()

        End Sub

        ''' <summary>
        ''' Maps the chosen sort description to a report name. Any value that matches neither
        ''' description, such as an empty editor, yields Nothing.
        ''' </summary>
        Protected Overrides Function DajNazovReportu() As String

            Select Case CStr(Me.EditSposobZoradenia.EditValue)

                Case Retazce.GetEnumDescription(eSposobZotriedenia.podlaPouzivatela)
                    Return "RPT_FENREVEL_KnihaFakturPouzivatelia_PodlaPouzivatela_AZ"

                Case Retazce.GetEnumDescription(eSposobZotriedenia.podlaCislaFaktury)
                    Return "RPT_FENREVEL_KnihaFakturPouzivatelia_PodlaCislaFaktury_AZ"

                Case Else
                    Return Nothing

            End Select

        End Function

        ''' <summary>
        ''' Fills the sort editor with one row per enum value. The default is set only when the
        ''' editor is empty, so repeated calls keep the user's choice. Using the same column as
        ''' value and display member makes EditValue the description string that DajNazovReportu
        ''' compares.
        ''' </summary>
        Protected Overrides Sub NastavZoznamZotriedenia()
            Dim lZoznamZotriedenia As DataTable = New DataTable

            lZoznamZotriedenia.Columns.Add("SposobZotriedenia", GetType(String))

            For Each lSposobZotriedenia As eSposobZotriedenia In System.Enum.GetValues(GetType(eSposobZotriedenia))
                lZoznamZotriedenia.Rows.Add(Retazce.GetEnumDescription(lSposobZotriedenia))
            Next

            If Me.EditSposobZoradenia.EditValue Is Nothing Then
                Me.EditSposobZoradenia.EditValue = Retazce.GetEnumDescription(eSposobZotriedenia.podlaPouzivatela)
            End If

            Me.EditSposobZoradenia.VypniTriBodkyTlacitka = True
            Me.EditSposobZoradenia.Properties.DataSource = lZoznamZotriedenia
            Me.EditSposobZoradenia.Properties.ValueMember = "SposobZotriedenia"
            Me.EditSposobZoradenia.Properties.DisplayMember = "SposobZotriedenia"
        End Sub

        Protected Overrides Sub NastavZoznamOrganizacii()

            ' Reads the creator login of every document, not only invoices, so users appear even
            ' if they created no invoice in the chosen range.
            Dim lZoznamVsetkychDokladov As New XPQuery(Of tDokladVE)(lUow)

            Dim lZoznamLoginovPrihlasenychPouzivatelov As List(Of String) =
                    (From doklad As tDokladVE In lZoznamVsetkychDokladov
                     Select doklad.LogVytvorilLogin).Distinct.ToList

            Dim lZoznamPouzivatelovZadeventych As New List(Of CheckedListBoxItem)

            ' Null and empty logins collapse into a single empty entry, which Distinct then keeps
            ' once, in sorted order.
            For Each lPouzivatel As String In (From hodnota As String In lZoznamLoginovPrihlasenychPouzivatelov
                                                     Select hodnota = If(hodnota, String.Empty) Distinct Order By hodnota)

                Dim lPouzivatelPreTlac As New PouzivatelPreTlac With {.Login = lPouzivatel}

                ' An empty login gets a readable caption, but its value stays the empty string.
                ' This matches the way PripravMainKolekciu treats documents whose creator login is
                ' null.
                lZoznamPouzivatelovZadeventych.Add(New CheckedListBoxItem(lPouzivatelPreTlac, If(String.IsNullOrEmpty(lPouzivatel), "Nezadaný používateľ", lPouzivatel)))
            Next

            Me.CheckedComboEditOrganizacie.Properties.DataSource = lZoznamPouzivatelovZadeventych.ToArray()
        End Sub

        Protected Overrides Sub NastavZoznamPrevadzok()
            'Nikdy neprebehne -> Vid. override nad NastavZoznamOrganizacii
        End Sub

        Protected Overrides Function DajZoznamTypovDokladov() As List(Of tDokladTyp)
            Dim zoznamVsetkychDokladov As New XPQuery(Of tDokladVE)(lUow)

            'Kniha faktúr obsahuje všetky doklady okrem: eba(201), dodacích listov (202), príjemiek(203) a výdajok(204)
            Dim vsetkyFaktury = From doklad As tDokladVE In zoznamVsetkychDokladov
                                Where doklad.Typ.TypPohybu.Kod <> 201 AndAlso
                                                                     doklad.Typ.TypPohybu.Kod <> 202 AndAlso
                                                                     doklad.Typ.TypPohybu.Kod <> 203 AndAlso
                                                                     doklad.Typ.TypPohybu.Kod <> 204

            ' Grouping by Typ makes each document type appear once in the filter list.
            Dim zoznamTypovDokladovPreFiltraciu As List(Of tDokladTyp) = (From doklad In vsetkyFaktury
                                                                          Order By doklad.Typ.Nazov
                                                                          Group By doklad.Typ Into skupina = Group
                                                                          Select Typ).ToList

            Return zoznamTypovDokladovPreFiltraciu

        End Function

        Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

            Dim pouzivatele As List(Of String) = (From pouzivatel As PouzivatelPreTlac In
                                                        Me.CheckedComboEditOrganizacie.Properties.Items.GetCheckedValues()
                                                  Select pouzivatel.Login).ToList

            ' An empty type selection, like an empty user selection, applies no filter, as the
            ' Count checks below show.
            Dim lVybraneTypyDokladov As List(Of Object) = Me.BCheckedComboBoxEditTypDokladu.Properties.Items.GetCheckedValues

            Dim datumOd As DateTime = CDate(Me.EditDatumOd.EditValue).Date
            Dim datumDo As DateTime = CDate(Me.EditDatumDo.EditValue).Date

            Dim collSum As XPCollectionSunDisplay
            collSum = New XPCollectionSunDisplay(lUow, GetType(tDokladVE), False)

            For Each sumDok As tDokladVE In Me.DajFaktury(Of tDokladVE)()
                ' A null creator login is compared as the empty string, so checking the
                ' unnamed-user item selects those documents.
                If pouzivatele.Count > 0 AndAlso ((pouzivatele.Contains(If(sumDok.LogVytvorilLogin, String.Empty)))) = False Then
                    Continue For
                End If

                If lVybraneTypyDokladov.Count > 0 AndAlso lVybraneTypyDokladov.Contains(sumDok.Typ) = False Then
                    Continue For
                End If

                ' The posting date is the date part of the first entry of the document's balance.
                ' A missing balance or entry gives no value, and the document is then dropped.
                Dim lDatumZaradenia As Date? = sumDok.Saldo?.PrvyPredpis?.Datum.Date

                ' Both ends are inclusive because all three dates are truncated to midnight. For
                ' example, with a range from 1.3 to 31.3, a date of 31.3 is kept, while 1.4 and a
                ' missing date are both skipped. The short-circuit on HasValue keeps .Value from
                ' being read when there is no date.
                If Not (lDatumZaradenia.HasValue AndAlso lDatumZaradenia.Value >= datumOd) OrElse lDatumZaradenia.Value > datumDo Then
                    Continue For
                End If

                ' When the credit-note box is checked, only credit notes pass. When it is
                ' unchecked, all documents pass.
                If Me.BCheckEditDobropisy.Checked AndAlso Not sumDok.Dobropis Then
                    Continue For
                End If

                collSum.Add(sumDok)
            Next

            ' The type and the collection are set together, so both describe tDokladVE. The
            ' function returns True even when no document matched.
            Me.TypCollection = GetType(tDokladVE)
            MainCollection = collSum

            Return True
        End Function

        Public Overrides Sub UpravDataSource()
            ' The heading dates come from the same editors as the filter and are formatted as
            ' short dates in the current culture.
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Súpis dokladov po zakladateľoch od dátumu " & CDate(Me.EditDatumOd.EditValue).ToShortDateString() & " po " & CDate(Me.EditDatumDo.EditValue).ToShortDateString()
            oMemoryParametreRpt.otPrametreRPT.Popis = "Vystavených"
        End Sub


    End Class

End Namespace
