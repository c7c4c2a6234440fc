' Branch picker dialog: on load it fills a searchable lookup with every branch record read through
' its own unit of work and, if a branch was passed to the constructor, preselects it by code.
' Confirming copies the selected code into PobockaKod for the caller to read after the form
' closes, while cancelling leaves it empty.
Namespace EcoSun.Win.Pam
Public Class VyberPobockyVszp

    Dim EditUOW As Data.UnitOfWorkEcoSun = Nothing
    Public Pobocka As Data.tPobockaVszp = Nothing
    Public PobockaKod As String = String.Empty

#Region "Konstruktory - pripadne preťaženia"
    Sub New(in_aplikaciaWin As AplikaciaWinEcoSun)
        MyBase.New(in_aplikaciaWin)

        EditUOW = New Data.UnitOfWorkEcoSun(in_aplikaciaWin.AplikaciaDataEcoSun)
        InitializeComponent()

    End Sub

    Sub New(in_aplikaciaWin As AplikaciaWinEcoSun, in_Pobocka As Data.tPobockaVszp)
        MyBase.New(in_aplikaciaWin)

        EditUOW = New Data.UnitOfWorkEcoSun(in_aplikaciaWin.AplikaciaDataEcoSun)

        Pobocka = in_Pobocka

        InitializeComponent()

    End Sub
#End Region


#Region "Uprava udajov formulara"

    Private Sub VyberPobockyVszp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Fw.Win.SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoPobocka, "PobockaNazov", New Fw.Data.XPCollectionSun(EditUOW, GetType(Data.tPobockaVszp)), Nothing, New String() {"PobockaKod", "PobockaNazov"}, Nothing, 1, "")

        If Pobocka IsNot Nothing Then
            ' EditValue must hold the code, not the name, because the line below and the confirm
            ' handler both treat it as PobockaKod.
            BSearchLookUpEditXnoPobocka.Properties.ValueMember = "PobockaKod"
            BSearchLookUpEditXnoPobocka.Properties.DisplayMember = "PobockaNazov"
            BSearchLookUpEditXnoPobocka.EditValue = Pobocka.PobockaKod
        End If
    End Sub

#End Region

    Private Sub BSimpleButtonVyber_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyber.Click
        ' With nothing selected, PobockaKod keeps its prior value, an empty string unless set by
        ' the caller.
        If Fw.Data.DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPobocka.EditValue) = True Then
            PobockaKod = BSearchLookUpEditXnoPobocka.EditValue.ToString
        End If

        EditUOW = Nothing
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        ' PobockaKod is left untouched, so the caller can detect cancellation by the empty code.
        EditUOW = Nothing
        Me.Close()
    End Sub


End Class
End Namespace
