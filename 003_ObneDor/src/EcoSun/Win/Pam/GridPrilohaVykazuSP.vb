' Shows the report attachments for one tSocPoistovna in the current month and year. A constructor
' flag chooses between the regular and the irregular attachment type. The three-argument
' constructor stores the insurer and the flag. On load, a new unit of work builds the filtered
' collection and hands it to the grid panel, with EditVykazSP as its editor.
Namespace EcoSun.Win.Pam
Public Class GridPrilohaVykazuSP
    ''' <summary>
    ''' Defaults to True, so the regular attachment type is used unless the three-argument
    ''' constructor passes False.
    ''' </summary>
    Private lPravidelnyVykaz As Boolean = True
    Private lSocPoistovna As Data.tSocPoistovna = Nothing
    Private uow As Data.UnitOfWorkEcosunPam

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal in_SocPoistovna As Data.tSocPoistovna, ByVal in_PravidelnyVykaz As Boolean)
        MyBase.New(lAplikaciaWin)


        lPravidelnyVykaz = in_PravidelnyVykaz
        lSocPoistovna = in_SocPoistovna
        InitializeComponent()
    End Sub

    Private Sub GridPorucha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.uow = New Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        ' With the one-argument constructor the insurer stays Nothing, so the grid is left
        ' unbound.
        If lSocPoistovna IsNot Nothing Then
            Dim lCollectionSource As Fw.Data.XPServerCollectionSourceSun
            If lPravidelnyVykaz Then
                ' Matches on the report's SocPoistovna Oid, on Mesiac equal to Obdobie and on Rok
                ' equal to the application year as Integer. With an Obdobie of 3, only that
                ' insurer's month-3 rows of that year match.
                lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tVykazSocialnaPoistovnaPriloha), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Vykaz", "SocPoistovna", "Mesiac", "Rok"), lSocPoistovna.Oid, Me.uow.AplikaciaData.ROT.Obdobie, CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok)), False)

            Else
                ' Applies the same filter to the irregular attachment type.
                lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tVykazSocPoistPrilNepravidelny), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Vykaz", "SocPoistovna", "Mesiac", "Rok"), lSocPoistovna.Oid, Me.uow.AplikaciaData.ROT.Obdobie, CInt(Me.uow.AplikaciaData.ROT.AppRok.Rok)), False)
            End If
            Me.UPanelGridPrilohaVykazuSP1.InitAsParent(lCollectionSource, GetType(EditVykazSP), Me.AplikaciaWin, False, False)
        End If

    End Sub

End Class
End Namespace
