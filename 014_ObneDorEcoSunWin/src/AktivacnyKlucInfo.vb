''' <summary>
''' Window that offers several license actions, each handled by a button. Closing through Koniec
''' hands off to ZavolajNastavenieLicencie, which is shared so it can also be called without an
''' instance of this form. The online request button sends the current license string, stores the
''' returned request identifiers in the license data, and commits them through its session.
''' </summary>
Public Class AktivacnyKlucInfo
#Region "Creator"
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie vyzaduje Windows Form Designer.
        InitializeComponent()
        ' Pridat kód inicializácie po volaní InitializeComponent().
    End Sub
#End Region
#Region "Events"
    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
        ' Close runs first, so the parameters dialog appears only after this form has gone.
        ZavolajNastavenieLicencie(Me.AplikaciaWin)
    End Sub
    ''' <summary>
    ''' Sets PoslednePouzitePocasBehu from the Nove24 flag before opening frmParametre modally; the
    ''' main form's demo info is refreshed only after that dialog returns.
    ''' </summary>
    Public Shared Sub ZavolajNastavenieLicencie(lAplikaciaWin As Fw.Win.AplikaciaWin)
        If Fw.Base.Licencie.Nove24 Then
            ParametreBase.PoslednePouzitePocasBehu = 10
        Else
            ParametreBase.PoslednePouzitePocasBehu = 11
        End If
        Dim frmParametre = New frmParametre(lAplikaciaWin)
        frmParametre.ShowDialog()
        Fw.Win.AplikaciaWin.MainForm.DemoInfo(True, False)
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonWebKontrola.Click

        Fw.Win.AplikaciaWin.MainForm.WebKontrolaLicencie(True)
        Me.Close()
    End Sub

    Private Sub BSimpleButtonWebZiadost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonWebZiadost.Click

        ' Both casts require the EcoSun application and data types; any other type throws
        ' InvalidCastException.
        Dim l As WinLicencie = New WinLicencie(CType(Me.AplikaciaWin, AplikaciaWinEcoSun), CType(Me.AplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun).Licencie, CType(Me.AplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia)

        Try
            Dim lidzaziadosti = String.Empty
            Dim oid = String.Empty
            Dim lic = Data.DataLicencie.dajPrec(l.getLicString)
            ' oid and lidzaziadosti start empty and are read after this call.
            l.OnlineAktivacia(oid, lidzaziadosti, lic)
            CType(Me.AplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun).Licencie.IdZiadosti = lidzaziadosti
            ' OidZiadosti changes only when an oid came back; malformed text makes Guid.Parse
            ' throw, skipping the commit.
            If Not String.IsNullOrEmpty(oid) Then
                CType(Me.AplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun).Licencie.OidZiadosti = Guid.Parse(oid)
            End If
            CType(CType(Me.AplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun).Licencie.Session, Data.UnitOfWorkEcoSun).CommitChanges()
        Finally
            If l IsNot Nothing Then
                l.Dispose()
            End If

        End Try

    End Sub

#End Region




End Class
