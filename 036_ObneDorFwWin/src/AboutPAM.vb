''' <summary>
''' Read-only form that shows import and calculation values held in the global framework settings.
''' The constructor passes the application window to the base form before building the controls. On
''' load, each of six text editors is bound to one named property of the settings object and then
''' disabled, so the values are shown but cannot be edited. The close button only closes the form.
''' </summary>
Public Class AboutPAM
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub AboutPAM_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        With General.AplikaciaData.NastaveniaFw.Global
            ' The final True turns on formatting, so the settings value is converted for display.
            ' The property name is a plain string, so a misspelled name is only caught at run
            ' time.
            BTextEditImportWinPAMMinulyRok.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "ImportWinPAMMinulyRok", True))
            BTextEditImportWinPAMMinulyRok.Enabled = False

            BTextEditImportWinPAMAktualnyRok.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "ImportWinPAMAktualnyRok", True))
            BTextEditImportWinPAMAktualnyRok.Enabled = False

            BTextEditImportWinPAMOdchylky.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "ImportWinPAMOdchylky", True))
            BTextEditImportWinPAMOdchylky.Enabled = False

            BTextEditImportWinPAMPriemeryNaNahradu.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "ImportWinPAMPriemeryNaNahradu", True))
            BTextEditImportWinPAMPriemeryNaNahradu.Enabled = False

            ' Here the control name and the bound property name differ: this editor shows
            ' ImportDochadzkaPAM.
            BTextEditImportDochadzka.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "ImportDochadzkaPAM", True))
            BTextEditImportDochadzka.Enabled = False


            BTextEditVelkyVypocetObdobie.DataBindings.Add(New Binding("EditValue", General.AplikaciaData.NastaveniaFw.Global, "VelkyVypocetPAM", True))
            BTextEditVelkyVypocetObdobie.Enabled = False

        End With
    End Sub
    
    Private Sub cmdZatvorit_Click(sender As System.Object, e As System.EventArgs) Handles cmdZatvorit.Click
        Me.Close()
    End Sub
End Class
