' Partial edit form for a tPripad record, working on the base detail form's EditObject through
' EditObjectProjekt. The constructors build the designer controls, run the shared license check,
' add a send-message button and set up properties, skipping all of these in design mode. The
' record's Typ then picks the bar background color.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Xapi.Connect
Imports ObneDor.EcoSun.Data.tPripad
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Partial Public Class EditProjekt
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Read-only copy of EditObject, captured once at construction, so it does not follow later
    ''' changes to EditObject.
    ''' </summary>
    Public ReadOnly EditObjectProjekt As tPripad = EditObject
    Dim posliMailNovaSablona As Boolean = False
    Dim ulohyMail As New List(Of tUloha)
    Dim bolLoad As Boolean = False
    Private StaryTyp As Integer = -1

    Public Sub New()

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InitLicense()


    End Sub
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        ' Field initializers, including EditObjectProjekt, run right after this base call, so they
        ' see EditObject as the base constructor left it.
        MyBase.New(EDP)

        ' Toto volanie je požadované dizajnérom.

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitializeComponent()
            InitLicense()
            PridajSendMessageButton()
            InitProperties()
            ' Only a modeless window gets a taskbar entry.
            If Not Me.Modal Then
                MyBase.ShowInTaskbar = True
            End If
        End If

        ' A Typ not listed here leaves the base bar color unchanged.
        Select Case (EditObjectProjekt.Typ)
            Case Data.eTypPripadu.Obchod : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadObchod
            Case Data.eTypPripadu.Projekt : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadProjekt
            Case Data.eTypPripadu.Servis : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadServis
            Case Data.eTypPripadu.Schvaľovanie : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadSchvalovanie
            Case Data.eTypPripadu.Zákazka : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadZakazka
            Case Data.eTypPripadu.Reklamácia : MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadReklamacia
        End Select


    End Sub
    Private Sub InitLicense()
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(Data.tPripad), String.Empty, Me, "AppCrmDemo", 10, Nothing) Then Exit Sub
    End Sub

End Class
