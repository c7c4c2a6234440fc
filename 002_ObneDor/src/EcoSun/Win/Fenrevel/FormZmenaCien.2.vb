' Builds the price-change form and handles its two buttons. Either constructor runs designer setup
' before InitValues. Recalculation picks a routine from the chosen base price level or, failing
' that, from the panel's object type, and then closes the form.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
    Inherits bXtraForm

    Private defaultTypVyberu As eTypVyberu = eTypVyberu.cenaJednej

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
        ' This constructor has no panel, so InitValues receives Nothing.
        InitValues(Nothing)
    End Sub


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lUPanelGrid As ObneDor.Fw.Win.uPanelGrid)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitValues(lUPanelGrid)
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrepocitaj_Click(sender As System.Object, e As System.EventArgs) Handles btnPrepocitaj.Click

        ' A purchase price list base takes precedence, so the object type is not checked.
        If BImageComboBoxEditNaZakladeCeny.EditValue = eCenovaHladina_SCennikom.NakupnyCennik Then
            Prepocitaj_PolozkyNC()
        Else
            Select Case uPanel.ObjectType
                Case GetType(tKarta), GetType(tKartaSkladova), GetType(tKartaNeskladova), GetType(tKartaKomis), GetType(tKartaObal)
                    Prepocitaj_tKartaSkladova()
                Case GetType(tKatalog)
                    Prepocitaj_tKatalog()
                ' Other object types recalculate nothing, yet the form still closes below.
                Case Else
            End Select
        End If

        Me.Close()

    End Sub
End Class
End Namespace
