' Builds a document grid panel with a toolbar checked combo for picking which document agendas to
' show, and turns the picks into DevExpress filter criteria on DokladFS. PoInit creates the
' VyberAgendaHelper, reloads it and shows BarVyber before the base initialization runs. The
' helper's NaplnZoznam adds list items only for agendas the current user can access, and builds
' defaultCriteria from those agendas. NastavCriteria then rebuilds CriteriaVyber from the checked
' keys. Option Compare Text makes the key comparisons case-insensitive.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPolFS
    Inherits uPanelGridPol

    ''' <summary>
    ''' Set only in PoInit, so it is Nothing until PoInit has run.
    ''' </summary>
    Public VyberAgendy As VyberAgendaHelper
    Public Overrides Sub PoInit()
        ' The helper is bound to BarEditItemVyberDoklad and to this panel, which it later uses to
        ' read the user's agenda access.
        VyberAgendy = New VyberAgendaHelper(Me, BarEditItemVyberDoklad)
        VyberAgendy.Reload()

        VyberAgendy.ReloadVelkostDropDownListu()
        BarVyber.Visible = True
        Me.ChildpanelOznacovanieVX = True
        MyBase.PoInit()
    End Sub
    Public Class VyberAgendaHelper : Inherits ToolbarCheckedComboHelper
        ''' <summary>
        ''' Rebuilds CriteriaVyber from VybraneKluce after the base logic has run, ORing one
        ''' condition per recognised key.
        ''' </summary>
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' Reset so that only the keys checked now contribute; if no key matches, CriteriaVyber
            ' stays Nothing.
            CriteriaVyber = Nothing
            For Each jeden In VybraneKluce
                ' Because of Option Compare Text, "fv" would match the same branch as "FV".
                Dim kluc As String = CType(jeden, String)
                ' FV and VE share Tpoh VE but split on the FA flag versus the DL flag. For
                ' example, checking FV and PE gives (Tpoh=VE and FA=true) OR (Tpoh=PE and
                ' DL=true).
                If kluc = "FV" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.FA=true", eTpoh.VE))
                End If
                If kluc = "VE" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.VE))
                End If
                If kluc = "FD" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.FA=true", eTpoh.PE))
                End If
                If kluc = "PE" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.PE))
                End If
                If kluc = "VI" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.VI))
                End If
                If kluc = "PI" Then
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.PI))
                End If
            Next

        End Sub
        ''' <summary>
        ''' Fills Zoznam with one or two items per agenda the user may open. Each item's Tag is the
        ''' key that NastavCriteria later reads.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim jedenriadok As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            Dim cfvystavené As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim cdosle As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim cinterné As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim cinterné1 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim pridat As Boolean = False

            Dim pridatpe As Boolean = False

            Dim pridatvi As Boolean = False

            Dim pridatpi As Boolean = False

            ' With no panel, all four flags stay False, so no items are added and defaultCriteria
            ' remains Nothing.
            If Me.uPanel IsNot Nothing Then
                pridat = uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolVE", ObneDor.Fw.Data.eOpravnenieAgendaCo.Nazov) <> eOpravnenieAgendaUzivatel.ZakazanyPristupAgendy
                pridatpe = uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolPE", ObneDor.Fw.Data.eOpravnenieAgendaCo.Nazov) <> eOpravnenieAgendaUzivatel.ZakazanyPristupAgendy
                pridatvi = uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolVI", ObneDor.Fw.Data.eOpravnenieAgendaCo.Nazov) <> eOpravnenieAgendaUzivatel.ZakazanyPristupAgendy
                pridatpi = uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolPI", ObneDor.Fw.Data.eOpravnenieAgendaCo.Nazov) <> eOpravnenieAgendaUzivatel.ZakazanyPristupAgendy
            End If
            ' Cleared first so that agendas from an earlier fill do not remain in the default
            ' filter.
            defaultCriteria = Nothing
            If pridat = True Then

                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Faktúry vystavené (VE)"
                jedenriadok.Tag = "FV"
                Zoznam.Add(jedenriadok)

                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Dodacie listy (VE)"
                jedenriadok.Tag = "VE"
                Zoznam.Add(jedenriadok)


                ' The default filter checks only Tpoh, so it covers both invoices and delivery
                ' notes of the agenda. A user with VE and PI access gets Tpoh=VE OR Tpoh=PI.
                cfvystavené = CriteriaOperator.Parse("DokladFS.Tpoh=?", eTpoh.VE)
                defaultCriteria = DoplnCriteria(defaultCriteria, cfvystavené)
            End If
            If pridatpe = True Then
                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Faktúry došlé (PE)"
                jedenriadok.Tag = "FD"
                Zoznam.Add(jedenriadok)

                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Príjemky od dodávateľov (PE)"
                jedenriadok.Tag = "PE"
                Zoznam.Add(jedenriadok)

                cdosle = CriteriaOperator.Parse("DokladFS.Tpoh=?", eTpoh.PE)

                defaultCriteria = DoplnCriteria(defaultCriteria, cdosle)
            End If

            If pridatvi = True Then
                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Interné výdajky (VI)"
                jedenriadok.Tag = "VI"
                Zoznam.Add(jedenriadok)

                cinterné = CriteriaOperator.Parse("DokladFS.Tpoh=?", eTpoh.VI)
                defaultCriteria = DoplnCriteria(defaultCriteria, cinterné)
            End If

            If pridatpi = True Then
                jedenriadok = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                jedenriadok.Value = "Interné príjemky (PI)"
                jedenriadok.Tag = "PI"
                Zoznam.Add(jedenriadok)

                cinterné1 = CriteriaOperator.Parse("DokladFS.Tpoh=?", eTpoh.PI)
                defaultCriteria = DoplnCriteria(defaultCriteria, cinterné1)
            End If
        End Sub
        ''' <summary>
        ''' Pripojí novú podmienku ku existujúcej podmienke
        ''' </summary>
        Private Function DoplnCriteria(povodneCriteria As CriteriaOperator, noveCriteria As CriteriaOperator) As CriteriaOperator
            ' Lets the first permitted agenda become the whole criteria instead of being ORed with
            ' Nothing.
            If povodneCriteria Is Nothing Then Return noveCriteria
            Return CriteriaOperator.Or(povodneCriteria, noveCriteria)
        End Function

        Protected Overrides Property PrazdnyText As String = "Všetky agendy"

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Kept as uPanelGrid so that NaplnZoznam can reach Uow and the current user for the
            ' permission checks.
            uPanel = lPanel
        End Sub

        Private Property uPanel As uPanelGrid

    End Class
End Class
End Namespace
