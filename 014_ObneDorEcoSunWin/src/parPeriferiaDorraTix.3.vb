' Handles the automation checkbox on the DorraTix peripheral settings panel. The export checkbox
' is enabled only while automation is checked. When automation is switched on and the panel is
' loaded, it queries the other computers' settings through the parent form's settings unit of
' work, then warns with their IDs if any already run automatic import.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class parPeriferiaDorraTix
    Inherits ObneDor.EcoSun.Win._parEcoSun

    Public Delegate Sub DelZmenaAdresar(pCesta As String)

#Region "Premenne"
#End Region

#Region "Control"
#End Region

    Private Sub BCheckEditAutomatika_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditAutomatika.EditValueChanged
        ' Unchecking automation disables the export option but leaves its value as it is.
        Me.BCheckEditAutomatikaExport.Enabled = Me.BCheckEditAutomatika.Checked
        If Me.BCheckEditAutomatika.Checked Then
            ' While Loaded is false, checking automation runs no query and shows no message.
            If Loaded Then
                Dim vAutomatikaJeZapnutaUDalsichNastaveni As String = String.Empty
                ' This computer's own record is excluded by Oid. Only records with both DorraTix and
                ' its automation enabled count.
                Dim vZoznamPC As List(Of String) = (From nas As tNastaveniaEcoSunPocitac In New XPQuery(Of tNastaveniaEcoSunPocitac)(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow)
                                                    Where nas.AndroidDorraTixZapnuty And nas.AndroidDorraTixAutomatika And nas.Oid <> Me.NastaveniaPocitac.Oid
                                                    Select nas.PocitacID).ToList
                If vZoznamPC.Count > 0 Then
                    ' For IDs "PC1" and "PC2" this gives "PC1, PC2". Trim strips stray edge spaces
                    ' or commas, such as those left by an empty ID.
                    vAutomatikaJeZapnutaUDalsichNastaveni = String.Join(", ", vZoznamPC).Trim(" "c, ","c)
                    ' The warning is only advisory. Automation stays checked, and nothing changes
                    ' on the other computers.
                    Info.Vystraha(My.Resources.NastaveniaparPeriferiaDorraTixAutomatickyImportDokladovUzJeZapnutyVNastaveniachInychPocitacov,
                                  My.Resources.NastaveniaparPeriferiaDorraTixVCelomDatovomProstrediSaDoporucujeMatZapnutyLenJedenAutomatickyImport,
                                  String.Empty,
                                  String.Format(My.Resources.NastaveniaparPeriferiaDorraTixIDPocitacov0, vAutomatikaJeZapnutaUDalsichNastaveni))
                End If

            End If

        End If
    End Sub

End Class
