' Drives a DevExpress import form for the JU variant, plus two grid panels that hand file export
' and import to SpolFunES. InitImportClass builds an ImportVfpJU from the selected application
' data and the current EditObject. It then makes that importer's JUParametre the form's
' EditObjectBase, so later reads of EditObject return the importer's parameters. Load adjusts the
' VFP directory setting and reads current import data from EditObject.Cesta, and Closing disposes
' the importer. Prepocty creates an importer, logs the recalculation text it gets back and
' disposes it again.
Imports DevExpress.Data
Imports DevExpress.Data.ExpressionEditor
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

    Partial Public Class ImportWinJU
        Inherits ImportWinVfp

        ''' <summary>
        ''' Both generator buttons go through GenClassPuFromDBF, and only the two string arguments
        ''' differ.
        ''' </summary>
        Private Sub BSimpleButton25_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton25.Click
            Call GenClassPuFromDBF("JU", "JUW")
        End Sub

        Private Sub BSimpleButton26_Click(sender As Object, e As EventArgs) Handles BSimpleButton26.Click
            Call GenClassPuFromDBF("Obnedor", "Obnedor")
        End Sub


        Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
            Me.Close()
        End Sub


        ''' <summary>
        ''' The FileInfo argument is not read; each call returns a new ImportVfpJU built from the
        ''' current application data and EditObject.
        ''' </summary>
        Protected Overrides Function GetImportVfp(fi As System.IO.FileInfo) As ImportVfpEcosun
            Dim vfpJU As ImportVfpJU = New ImportVfpJU(Me.VybraneAplikaciaData, Me.EditObject)
            Return vfpJU
        End Function

        Protected Overrides Sub InitImportClass()
            MyBase.InitImportClass()
            vfp = New ImportVfpJU(Me.VybraneAplikaciaData, Me.EditObject)
            ' The EditObject read by the constructor call above is the previous or a lazily
            ' created parameter object; after this line EditObjectBase is the importer's
            ' JUParametre instead.
            Me.EditObjectBase = DirectCast(vfp, ImportVfpJU).JUParametre
        End Sub

        ''' <summary>
        ''' Disposes the importer with False, while Prepocty passes its success flag; if the
        ''' progress tab is showing, the tab group is switched back to the import tab.
        ''' </summary>
        Private Sub ImportWinOASIS_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
            AplikaciaWin.MainForm.ShowProgressForm = False
            DisposeImportVfpEcosun(False)

            If TabbedControlGroup1.SelectedTabPage.Equals(Me.LayoutControlGroupPriebeh) Then
                TabbedControlGroup1.SelectedTabPage = LayoutControlGroupImport
            End If
        End Sub

        Private Sub ImportWinOASISW_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub

            Dim lHladajObec As Boolean = True

            SpolFun.NastavRoky(_dataTable, BGridLookUpEditRok, AplikaciaWin.ROTDict.HlavneRoky, AplikaciaWin.ROT.AppRok.Rok)

            ' The setting is overwritten only when it already holds a value and the current data
            ' environment has a non-empty VFPPath; an empty setting stays empty.
            If Not String.IsNullOrEmpty(oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar) Then
                If Not String.IsNullOrEmpty(AplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                    oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar = AplikaciaData.AktualneDatoveProstredie.VFPPath
                End If
            End If

            BSimpleButtonLogSubor.Enabled = False
            ' Reading EditObject here creates a fresh parameter object when EditObjectBase is
            ' still Nothing.
            ZistiAktualneImpData(EditObject.Cesta)


        End Sub

        Public Sub GenClassPuFromDBF(CestaProj As String, CestaKoho As String)
            Call GenClassFromDBF(CestaProj, CestaKoho, lAdresare, EditObject, CType(AplikaciaData, AplikaciaDataEcosun))
        End Sub

        ''' <summary>
        ''' Typed view over EditObjectBase, created on first read; DirectCast throws
        ''' InvalidCastException if EditObjectBase holds some other type.
        ''' </summary>
        Public Shadows ReadOnly Property EditObject() As ImportVfpJU.ImportVfpEcosunJUParametre
            Get
                If (Me.EditObjectBase Is Nothing) Then EditObjectBase = New ImportVfpJU.ImportVfpEcosunJUParametre
                Return DirectCast(Me.EditObjectBase, ImportVfpJU.ImportVfpEcosunJUParametre)
            End Get
        End Property

        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            Call LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub BSimpleButtonVycistiPU_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVycistiPU.Click
            Dim zachovatOk As eZachovat = 0

            If BCheckEditZachovatNastavenia.Checked Then
                zachovatOk = eZachovat.ZachovatNastavenia
            End If

            ' Plain assignment, not a combination: with both boxes checked the result is
            ' ZachovatCiselniky alone, and with neither checked it stays 0.
            If BCheckEditZachovatCiselniky.Checked Then
                zachovatOk = eZachovat.ZachovatCiselniky
            End If

            VycistiAgendy(zachovatOk)
        End Sub

        Private Sub BCheckEditZachovatCiselniky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZachovatCiselniky.CheckedChanged
            ' Checking this box forces ZachovatNastavenia checked and locks it; unchecking only
            ' unlocks it and leaves its checked state as it was.
            If BCheckEditZachovatCiselniky.Checked Then
                BCheckEditZachovatNastavenia.Enabled = False
                BCheckEditZachovatNastavenia.Checked = True
            Else
                BCheckEditZachovatNastavenia.Enabled = True
            End If

        End Sub

        Private Sub Prepocty(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
            Dim ok As Boolean
            Me.btnImport = lbtnImport

            ' Recalculation runs only when the importer was created; its StringBuilder output is
            ' written to the importer's log before disposal with ok, which is True on this path.
            ok = CreateImportVfpEcosun("")
            If ok Then
                Dim pStr As Text.StringBuilder = SpolFunPU.PrepoctyPoImporteJU(CType(AplikaciaData, AplikaciaDataEcosun))
                vfp.zapisLogovyRiadok(pStr.ToString)
                DisposeImportVfpEcosun(ok)
            End If
        End Sub

    End Class

    Public Class uPanelGridJuPredkontacie
        Inherits uPanelGrid

        Public Overrides Property ExportImport As Boolean = True

        Public Overrides Sub PoInit()
            ' Set before the base PoInit so base initialization already sees export and import
            ' enabled.
            Me.ExportImport = True
            MyBase.PoInit()
        End Sub

        Public Overrides Sub ExportDoSuboru()
            ' The row type passed tells SpolFunES which records this panel's file export and
            ' import cover.
            Call SpolFunES.ExportDoSuboru(GetType(tPredkontaciaJU), Me)

        End Sub

        Public Overrides Sub ImportZoSuboru()
            Call SpolFunES.ImportZoSuboru(GetType(tPredkontaciaJU), Me)
        End Sub

    End Class
    ''' <summary>
    ''' Same pattern with tPohybCleneniePenaznyDennik; with no PoInit override, ExportImport comes
    ''' only from the property initializer.
    ''' </summary>
    Public Class uPanelGridJuPohyby
        Inherits uPanelGrid

        Public Overrides Property ExportImport As Boolean = True

        Public Overrides Sub ExportDoSuboru()
            Call SpolFunES.ExportDoSuboru(GetType(tPohybCleneniePenaznyDennik), Me)
        End Sub
        Public Overrides Sub ImportZoSuboru()
            Call SpolFunES.ImportZoSuboru(GetType(tPohybCleneniePenaznyDennik), Me)
        End Sub
    End Class

End Namespace
