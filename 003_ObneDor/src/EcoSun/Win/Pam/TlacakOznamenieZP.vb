' Defines a class whose parameterized constructor passes its arguments to the base class, then
' selects individual printing and attaches an ExportToFDFPam exporter.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Tlaciac

Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Data



Namespace EcoSun.Win.Pam
Public Class TlacakOznamenieZP

    ''' <summary>
    ''' Runs after the base constructor and before InitializeComponent; CType throws if
    ''' oAplikaciaWin is not an AplikaciaWin.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData = CType(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        Me.InitializeComponent()
        TypTlacenia = ObneDor.EcoSun.Win.eTypTlaceniaTlacak.Individual
        lExportPDF = New ExportToFDFPam
    End Sub
    
End Class
End Namespace
