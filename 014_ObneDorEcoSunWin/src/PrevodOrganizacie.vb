' Moves data linked to one organization over to another organization chosen in a lookup, or
' detaches it when no target is chosen. The constructor loads the source into a private unit of
' work, which also backs the lookup list. The transfer button runs two confirmations, then
' PrevedOrg. PrevedOrg reassigns each group whose check box is ticked. Only after that does the
' unit of work commit and the calling panel refresh. Until that commit, none of the changes are
' saved.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class PrevodOrganizacie

    ''' <summary>
    ''' Source organization, held as the copy loaded in this form's own unit of work.
    ''' </summary>
    Private zOrganizacie As tOrganizacia
    Private EditCollection As ObneDor.Fw.Data.XPCollectionSun
    Private uow As UnitOfWorkEcoSun
    Private panel As uPanelGridOrganizacia


    ''' <summary>
    ''' lOrganizacia may come from another session. Only its Oid is used, to load a copy into uow.
    ''' </summary>
    Public Sub New(ByVal lpanel As uPanelGridOrganizacia, ByVal lOrganizacia As tOrganizacia, lAplikaciaWin As AplikaciaWin)

        InitializeComponent()

        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        panel = lpanel

        ' Every edit made by this form goes into this unit of work. It is saved only by the
        ' CommitChanges call in the transfer handler.
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        zOrganizacie = uow.GetObjectByOid(lOrganizacia)
        BTextEditzOrganizacie.EditValue = zOrganizacie.Nazov

        ' Collection handed to BindXpoGridLookup along with a server-side source. Both use the
        ' same uow as the source organization.
        EditCollection = New XPCollectionSun(uow, GetType(tOrganizacia), False)

        ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                                    New Fw.Data.XPServerCollectionSourceSun(uow, GetType(tOrganizacia)), Nothing,
                                    New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName,
                                                  tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName},
                                    EditCollection, 0, "")

        ' Starts with no target chosen. Left empty, the transfer detaches the selected data
        ' instead of moving it.
        BGridLookUpEditOrganizacia.EditValue = Nothing


    End Sub

    Private Sub BSimpleButtonPreviest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPreviest.Click

        Dim naOrganizaciu As tOrganizacia
        naOrganizaciu = BGridLookUpEditOrganizacia.EditValue


        ' The source and the lookup items come from the same unit of work, so a reference check
        ' catches picking the source as its own target.
        If zOrganizacie Is naOrganizaciu Then
            Info.Zakaz(MLString.ml_string(2414, "Nie je možný prevod na seba samého"))
            Return
        End If

        ' Placeholder text is used only in the confirmation message when no target is selected.
        Dim texNaOrganizaciu As String = MLString.ml_string(2415, "žiadnu")
        If naOrganizaciu IsNot Nothing Then
            texNaOrganizaciu = naOrganizaciu.Nazov
        End If

        If Info.Yn(String.Format(MLString.ml_string(2416, "Naozaj chcete previesť údaje z {0} na {1}?"), zOrganizacie.Nazov, texNaOrganizaciu)) Then

            'tu sa bude volat preved organizaciu
            If Not Info.Yn(String.Format(MLString.ml_string(2417, "Všetky údaje z {0} budú odpojené od organizácií!"), zOrganizacie.Nazov), MLString.ml_string(2418, "Pokračovať?")) Then
                ' Declining the second prompt leaves the form open and unchanged. Declining the
                ' first prompt closes it instead.
                Exit Sub
            End If
            ' PrevedOrg changes objects only in memory. CommitChanges then saves everything in one
            ' step, and the panel is refreshed afterwards so it shows the saved state.
            PrevedOrg(naOrganizaciu)
            uow.CommitChanges()
            panel.RefreshGrid()

        End If

        Me.Close()


    End Sub

    ''' <summary>
    ''' naOrganizaciu may be Nothing. Then each ticked group is set to no organization, and the
    ''' single-value fields on the source stay untouched.
    ''' </summary>
    Private Sub PrevedOrg(ByVal naOrganizaciu As tOrganizacia)

        If BCheckEditPripady.Checked Then
            ' Each loop runs over an ArrayList copy, so the source collection can change while its
            ' items are reassigned.
            For Each lPripad As tPripad In New ArrayList(zOrganizacie.Pripady)
                lPripad.Organizacia = naOrganizaciu
            Next

            'presuvam vztahy
            Dim vztahy As XPCollectionSun(Of tSuvisiacaOrganizacia)
            ' Loads the relation rows where the source is on either side. Example: a row with
            ' Organizacia = source and ZastupOrganizacia = X becomes target and X.
            vztahy = New XPCollectionSun(Of tSuvisiacaOrganizacia)(zOrganizacie.Session, CriteriaOperator.Parse("Organizacia.Oid = ? or ZastupOrganizacia.Oid = ?", zOrganizacie.Oid, zOrganizacie.Oid))

            For Each lVzt As tSuvisiacaOrganizacia In vztahy
                If lVzt.Organizacia Is zOrganizacie Then
                    lVzt.Organizacia = naOrganizaciu
                End If
                If lVzt.ZastupOrganizacia Is zOrganizacie Then
                    lVzt.ZastupOrganizacia = naOrganizaciu
                End If
            Next


            For Each lUloha As tUloha In New ArrayList(zOrganizacie.Ulohy)
                lUloha.Organizacia = naOrganizaciu
            Next

            For Each lPraca As tPraca In New ArrayList(zOrganizacie.Prace)
                lPraca.Organizacia = naOrganizaciu
            Next

            For Each lZariadenie As tZariadenie In New ArrayList(zOrganizacie.Zariadenia)
                lZariadenie.Organizacia = naOrganizaciu
            Next

            For Each lPriloha As tPriloha In New ArrayList(zOrganizacie.Prilohy)
                lPriloha.Organizacia = naOrganizaciu
            Next


        End If

        If BCheckEditPrevadzky.Checked Then
            For Each lPrevadzka As tPrevadzka In New ArrayList(zOrganizacie.Prevadzky)
                lPrevadzka.Organizacia = naOrganizaciu
            Next
        End If


        If BCheckEditOsoby.Checked Then
            For Each lOsoba As tOsoba In New ArrayList(zOrganizacie.Osoby)
                lOsoba.Organizacia = naOrganizaciu
            Next

            If naOrganizaciu IsNot Nothing Then
                ' The target keeps its own main person if it has one. The source always loses its
                ' main person here.
                If naOrganizaciu.HlavnaOsoba Is Nothing Then
                    naOrganizaciu.HlavnaOsoba = zOrganizacie.HlavnaOsoba
                End If


                zOrganizacie.HlavnaOsoba = Nothing


            End If

        End If

        If BCheckEditCisla.Checked Then
            For Each lkom As tKomunikacneCislo In New ArrayList(zOrganizacie.KomunikacnyZoznam)
                lkom.Organizacia = naOrganizaciu
            Next

            If naOrganizaciu IsNot Nothing Then
                ' Telefon, Mobil, Mail and Fax follow one rule each: they fill only an empty slot
                ' on the target, and the source value is always cleared.
                If naOrganizaciu.Telefon Is Nothing Then
                    naOrganizaciu.Telefon = zOrganizacie.Telefon
                End If


                zOrganizacie.Telefon = Nothing

                If naOrganizaciu.Mobil Is Nothing Then
                    naOrganizaciu.Mobil = zOrganizacie.Mobil
                End If


                zOrganizacie.Mobil = Nothing

                If naOrganizaciu.Mail Is Nothing Then
                    naOrganizaciu.Mail = zOrganizacie.Mail
                End If


                zOrganizacie.Mail = Nothing

                If naOrganizaciu.Fax Is Nothing Then
                    naOrganizaciu.Fax = zOrganizacie.Fax
                End If


                zOrganizacie.Fax = Nothing
            End If

        End If

        If BCheckEditAdresy.Checked Then
            For Each lAdresa As tAdresa In New ArrayList(zOrganizacie.Adresy)
                lAdresa.Organizacia = naOrganizaciu
            Next

            If naOrganizaciu IsNot Nothing Then

                ' Unlike the contact fields, both addresses overwrite whatever the target already
                ' had.
                naOrganizaciu.PostovaAdresa = zOrganizacie.PostovaAdresa
                zOrganizacie.PostovaAdresa = Nothing

                naOrganizaciu.FakturacnaAdresa = zOrganizacie.FakturacnaAdresa
                zOrganizacie.FakturacnaAdresa = Nothing

            End If


        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
End Class
