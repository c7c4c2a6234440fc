Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class parPeriferiaZebraMP7001
    Inherits _parEcoSun
#Region " Konstruktory "

    ''' <summary> Konštruktor používa sa pri zmene záznamu. </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

#End Region

#Region " Metódy "

    ''' <summary> Kontrola správneho vyplnenia formulára. </summary>
    ''' <returns> Vráti či sú údaje platné. </returns>
    ''' <remarks> Pri kontrole Použite funkciu Platnost z triedy Info. </remarks>
    Public Overrides Function Validator() As Boolean
        ' Always valid, since the panel holds only the test button and no input fields.
        Return True
    End Function

    Private Sub parPeriferiaZebraMP7001_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BSimpleButtonPrikazTest_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonPrikazTest.Click
        ' Both steps share this text, and it is passed to Info.Zakaz as the detail of whichever
        ' step failed.
        Dim lchybaKomunikacie As String = String.Empty


        ' Založím objekt.
        Dim lPocitacVahyZebraMP7001 As New VahyZebraMP7001(CType(NastaveniaPocitac, XpoEcoSun).AplikaciaDataEcoSun, Me.FindForm())

        ' The device must initialise before the test runs. On failure the error is shown and the
        ' test is skipped.
        If Not lPocitacVahyZebraMP7001.Inicializacia(lchybaKomunikacie) Then
            Info.Zakaz(My.Resources.NastaveniaparPeriferiaMettlerToledobPlusKomunikaciaSVahouNieJeMozna, lchybaKomunikacie)
            Return
        End If

        If lPocitacVahyZebraMP7001.Test(lchybaKomunikacie) = False Then
            Info.Zakaz(My.Resources.NastaveniaparPeriferiaDigiDSP800TestKomunikacieZlyhal, lchybaKomunikacie)
        Else
            ' Released before the success message is shown.
            lPocitacVahyZebraMP7001.Dispose()
            Info.Oznam(My.Resources.NastaveniaparPeriferiaDigiDSP800TestKomunikacieBolUspesny)
        End If

    End Sub

#End Region

End Class
