' Builds licence records for organizations from stored activations and activation requests when
' the generate button is clicked. Both passes take each record's licence text, reduce it to a key
' via DataLicencie.GetTextDP and find or create one tEswOrganizaciaLicencia per key, so the shared
' Uow is the only state between them. Activations run first, so a request whose key matches an
' activation reuses that licence and keeps its valid state.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Esw
Public Class uPanelGridLicencieOrganizacie

    ''' <summary>
    ''' Outside the designer, merges Bar1's items into the application's main bar.
    ''' </summary>
    Private Sub uPanelGridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        Me.PridajPolozkyNaHlavnyBar(Bar1, 4)

    End Sub
    ''' <summary>
    ''' Starts licence generation from the generate button, except at design time.
    ''' </summary>
    Private Sub BarButtonItemMapa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenLic.ItemClick
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        Me.GenerovatLicencie()
    End Sub

    ''' <summary>
    ''' Each item is committed separately, so cancelling keeps every licence created before the
    ''' cancel.
    ''' </summary>
    Private Sub GenerovatLicencie()
        Dim ziadosti As XPCollectionSun(Of tAktivaciaZiadost) = New XPCollectionSun(Of tAktivaciaZiadost)(Me.Uow)
        Dim vsetkyAktivacie As XPCollectionSun(Of tAktivacia) = New XPCollectionSun(Of tAktivacia)(Me.Uow)
        AplikaciaWin.AktualizujProgress("Generovanie licenčných záznamov", "", vsetkyAktivacie.Count.ToString(), -1, True, False)
        Dim pos As Integer = 0
        For Each aktivacia As tAktivacia In vsetkyAktivacie
            pos += 1
            AplikaciaWin.AktualizujProgress($"Aktivácia {pos}/{vsetkyAktivacie.Count}", "", "", pos, True, False)
            ' The shared cancel flag is reset before leaving, so the next progress run does not
            ' stop at once.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            Dim textDP As String = DataLicencie.GetTextDP(aktivacia.TextLic)
            ' Records whose licence text yields no key get no licence.
            If String.IsNullOrEmpty(textDP) Then
                Continue For
            End If
            ' The key is the lookup key, so activations sharing a key map to one licence.
            Dim licencia As tEswOrganizaciaLicencia = Me.Uow.FindObject(Of tEswOrganizaciaLicencia)(CriteriaOperator.Parse("TextLicDP=?", textDP))
            If licencia Is Nothing Then
                licencia = New tEswOrganizaciaLicencia(CType(Me.Uow, UnitOfWorkEcoSun))
                licencia.Organizacia = aktivacia.Partner
                licencia.TextLicDP = textDP
                licencia.Databaza = aktivacia.DbName
                licencia.Server = aktivacia.ServerName
                licencia.TypDb = aktivacia.TypDb
                licencia.StavLicencie = eStavLicencie.platna
                licencia.PlatnaAktivacia = aktivacia
            Else
                ' Keeps the newest activation as valid: activation A then a later B sets it to B;
                ' B then an earlier A leaves B. A licence without a valid activation is not given
                ' one here.
                If licencia.PlatnaAktivacia IsNot Nothing Then
                    If aktivacia.DatumZapisu > licencia.PlatnaAktivacia.DatumZapisu Then
                        licencia.PlatnaAktivacia = aktivacia
                    End If
                End If
            End If
            If aktivacia.Licencia IsNot licencia Then
                aktivacia.Licencia = licencia
            End If
            ' Committing here lets the next FindObject see a licence created in this iteration.
            Me.Uow.CommitChanges()

        Next

        'Pre žiadosti ešte vytvorírm licencie
        Dim dl As New DataLicencie(CType(Me.Uow, UnitOfWorkEcoSun))
        pos = 0
        For Each ziadost As tAktivaciaZiadost In ziadosti
            pos += 1
            AplikaciaWin.AktualizujProgress($"Žiadosť {pos}/{ziadosti.Count}", "", "", pos, True, False)
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            Dim textDP As String = DataLicencie.GetTextDP(ziadost.TextLic)
            If String.IsNullOrEmpty(textDP) Then
                Continue For
            End If
            ' Requests reuse any licence already created by the activation pass or an earlier
            ' request.
            Dim licencia As tEswOrganizaciaLicencia = Me.Uow.FindObject(Of tEswOrganizaciaLicencia)(CriteriaOperator.Parse("TextLicDP=?", textDP))
            If licencia Is Nothing Then
                licencia = New tEswOrganizaciaLicencia(CType(Me.Uow, UnitOfWorkEcoSun))
                licencia.TextLicDP = textDP
                ' A licence built only from a request gets its database, server and type by
                ' parsing its text with dl, marked as a request.
                dl.ReadTextParam(licencia.TextLicDP)
                licencia.StavLicencie = eStavLicencie.ziadost
                licencia.Databaza = dl.oNacitaneDataLic.DbName
                licencia.Server = dl.oNacitaneDataLic.ServerName
                licencia.TypDb = dl.oNacitaneDataLic.TypDb
                ' An organization the parser newly created is deleted rather than linked, so the
                ' licence stays without an organization.
                If dl.oNacitaneDataLic.Organizacia.NovyZaznam Then
                    dl.oNacitaneDataLic.Organizacia.Delete()
                Else
                    licencia.Organizacia = dl.oNacitaneDataLic.Organizacia
                End If
            End If
            If ziadost.Licencia IsNot licencia Then
                ziadost.Licencia = licencia
            End If
            Me.Uow.CommitChanges()
        Next
        ' dl is used only in the request pass and is disposed once it ends.
        dl.Dispose()
        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)

    End Sub
End Class
End Namespace
