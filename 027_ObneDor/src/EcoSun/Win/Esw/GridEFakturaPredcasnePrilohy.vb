#Region " Imports "
Imports System
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
#End Region

Namespace EcoSun.Win.Esw
Public Class GridEFakturaPredcasnePrilohy
    Inherits bXtraFormEcoSun

    Private ReadOnly registraciaOid As Guid
    Private ReadOnly lenPrezeranie As Boolean
    Private uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' pLenPrezeranie opens the form for viewing only; a locked registration is also made read-only
    ''' in Load.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, pRegistraciaOid As Guid, pLenPrezeranie As Boolean)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Sem pridajte akýkoľvek inicializačný kód po InitializeComponent().

        ' DATA
        registraciaOid = pRegistraciaOid
        lenPrezeranie = pLenPrezeranie

        ' FORM
        FormEditMod = If(lenPrezeranie, EditMod.OtvorRezimPrezerania, EditMod.OtvorRezimUpravy)
    End Sub

    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode OrElse uow IsNot Nothing Then
            Return
        End If

        ' Na rozdiel od súborových príloh faktúry sa tieto ukladajú automaticky do registrácie už pri vytváraní tejto registrácie,
        ' takže sú naozaj k dispozícií už v čase otvorenia formulára registrácie.

        ' UoW
        uow = New UnitOfWorkEcoSun(AplikaciaData)


        ' The registration is read in this form's own unit of work and may have been deleted since
        ' the caller took its key.
        Dim registracia As tEswEFakturaPredcasnaRegistracia = uow.GetObjectByKey(Of tEswEFakturaPredcasnaRegistracia)(registraciaOid)

        ' Registrácia už neexistuje
        If registracia Is Nothing Then
            ObneDor.Fw.Win.Info.Oznam("Záznam registrácie už neexistuje.")
            ' The Return keeps the code below from using a registration that is not there.
            Me.Close()
            Return
        End If

        ' Prílohy
        registracia.Prilohy.DisplayablePropertiesSun = "NazovSuboru;Popis;DatumPridania"
        UPanelGrid.ParentObject = registracia
        UPanelGrid.InitAsParent(registracia.Prilohy, GetType(EditPopisPrilohy), Me.AplikaciaWin, False, False, Nothing)

        ' Uzamknutie editácie
        If (lenPrezeranie OrElse registracia.ZakazanySave) Then
            ' A locked registration stays read-only even when the form was opened for editing.
            UPanelGrid.ZapniLenPrezeranie()
        End If

        ' This must follow the lock above, because it reads the view mode that the lock sets.
        UPanelGrid.GridControl.AllowDrop = Not UPanelGrid.jePrezeraciMod

        ' Skrytie lištových tlačídiel (inline triedy nezobrazia tieto pod-položky automaticky).
        Dim skry = {"BarButtonItemMail", "BarButtonItemAkoSkrytuKopiu", "BarButtonItem1A", "BarSubItemSablony",
        "BarButtonItemSablonyVlozitZlucit", "BarButtonItemSablonyVykonat",
        "BarButtonItemSablonyPriloha", "BarButtonItemKopiaExist"}
        For Each skr In skry
            Dim it As BarItem = UPanelGrid.BarManager.Items(skr)
            ' Names not found in the bar manager are skipped.
            If it IsNot Nothing Then
                it.Visibility = BarItemVisibility.Never
            End If
        Next
    End Sub

    Private Sub Grid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If uow IsNot Nothing Then
            uow.Dispose()
        End If
    End Sub

End Class
End Namespace
