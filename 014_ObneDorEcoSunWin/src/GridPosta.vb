' Shows a grid of tPosta records, filtered by a selection type that also sets the window title.
' The parameter constructor copies the selection type and form mode from GridFormParametre. At run
' time, load builds a unit of work and a server collection source for the parent panel, then
' attaches child panels to it. A third child panel is added only for certain users. Because load
' passes the selection type to the parent panel, it must be set before load.
Option Compare Text
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win


Public Class GridPosta 
    Dim _ktoreZobrazit As Data.eTypPostyVyber = Data.eTypPostyVyber.Celá

    Public Property ktoreZobrazit As Data.eTypPostyVyber
        Get
            Return _ktoreZobrazit
        End Get
        Set(value As Data.eTypPostyVyber)
            _ktoreZobrazit = value
            ' The title uses the converter's formatted name only when the UI language is English;
            ' otherwise it uses the enum member name.
            Text = String.Format(My.Resources.Pro_GridPosta_0Posta, If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", (New ObneDor.Fw.Data.EnumConverterFwData).Format(String.Empty, _ktoreZobrazit, Nothing), _ktoreZobrazit.ToString))
        End Set
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' TypZobrazenia is cast straight to the enum, and the setter refreshes the title.
        Me.ktoreZobrazit = CType(Me.GridFormParam.TypZobrazenia, Data.eTypPostyVyber)
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub frmGridPosta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In design mode nothing is built; the data source and panels are created only at run
        ' time.
        If Fw.Base.Systemove.IsDesignMode Then
        Else
            Dim lUow As Data.UnitOfWorkEcoSun
            Dim lDSM As Fw.Data.XPServerCollectionSourceSun

            lUow = New Data.UnitOfWorkEcoSun(AplikaciaData)
            lDSM = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tPosta))
            Me.PanelGridPosta.InitAsParent(lDSM, GetType(EditPosta), AplikaciaWin, False, False)
            PanelGridPosta.NastavTypPosty(ktoreZobrazit)

            ' Child panels receive the parent panel that InitAsParent has already set up, so they
            ' must come after it.
            Me.UPanelSpracovanie.InitAsChildPanel(Me.PanelGridPosta, "PostaAktivity", GetType(frmEditPostaAktivita), AplikaciaWin, False, False)
            Me.UPanelPrilohy.InitAsChildPanel(Me.PanelGridPosta, "Prilohy", Nothing, AplikaciaWin, False, False)

            ' Or evaluates both flags, and either one being true reveals the hidden layout item
            ' and initializes its panel.
            If CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Pravnik Or
             CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Bukna Then
                Me.LayoutControlUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.UPanelGridUlohy.InitAsChildPanel(Me.PanelGridPosta, "PostaUlohy", Nothing, AplikaciaWin, False, False)
            End If
        End If
    End Sub

End Class
