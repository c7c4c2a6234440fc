' A form that collects tKarta ids from the parent grid or from a database query and then assigns
' newly generated EAN codes to each card's catalog entry. Changing the selection combo or the
' radio group calls AktualizujZoznam. It rebuilds Zoznam and sets the generate button's caption
' and enabled state. Clicking generate runs Generovat over Zoznam, committing through the form's
' own unit of work, and then closes the form.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieEAN
    Inherits ObneDor.Fw.Win.bXtraForm

    Private ReadOnly GridView As GridView

    Private ReadOnly Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Oids of the cards to process. It is rebuilt on every refresh and stays Nothing until the
    ''' first refresh after Load.
    ''' </summary>
    Private Zoznam As List(Of Guid)
    ''' <summary>
    ''' InitValues sets the combo's EditValue inside the constructor before GridView and Uow are
    ''' assigned. That fires EditValueChanged, so AktualizujZoznam must do nothing until the Load
    ''' handler sets this flag.
    ''' </summary>
    Private BolLoad As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pGridView As GridView)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitValues()
        Me.Icon = pParentForm.Icon
        GridView = pGridView
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
    End Sub

    Private Sub InitValues()
        ' Binds the enum values to the combo and then removes two of them, so the user can choose
        ' only among the remaining modes.
        BindImageComboBoxEditEnum(BImageComboBoxEditVyber, GetType(eTypVyberu), String.Empty, Nothing, False)
        BImageComboBoxEditVyber.EditValue = eTypVyberu.vsetko
        BImageComboBoxEditVyber.OdstranItem(eTypVyberu.podvyber)
        BImageComboBoxEditVyber.OdstranItem(eTypVyberu.oznacenenemazanie)
    End Sub

    Private Sub AktualizujZoznam()
        If Not BolLoad Then Exit Sub
        Zoznam = New List(Of Guid)

        Dim lTypVyberu As eTypVyberu = BImageComboBoxEditVyber.EditValue
        ' Radio value 0 means only cards whose catalog has no EAN yet; any other value takes every
        ' card.
        Dim lIbaBezEAN As Boolean = (CType(BRadioGroupKarty.EditValue, Integer) = 0)

        Select Case lTypVyberu

            Case eTypVyberu.secteny
                ' With no selected rows, only the focused row is used. If it yields no card,
                ' PridajKarta skips it and the list stays empty.
                If Not GridView.GetSelectedRows.Any Then
                    PridajKarta(CType(GridView.GetRow(GridView.FocusedRowHandle), tKarta), lIbaBezEAN)
                Else
                    For Each hr As Integer In GridView.GetSelectedRows
                        PridajKarta(CType(GridView.GetRow(hr), tKarta), lIbaBezEAN)
                    Next
                End If

            Case eTypVyberu.vsetko
                ' Walks data rows 0 to DataRowCount - 1 of the view, independent of the selection.
                For hr As Integer = 0 To GridView.DataRowCount - 1
                    PridajKarta(CType(GridView.GetRow(hr), tKarta), lIbaBezEAN)
                Next

            ' Ignores the grid and queries every tKarta with OznacX equal to "X", optionally
            ' filtered to catalogs with a null or empty EAN.
            Case eTypVyberu.databaza
                If lIbaBezEAN Then
                    Zoznam.AddRange((From kar In New XPQuery(Of tKarta)(Uow)
                                     Where kar.OznacX = "X" And String.IsNullOrEmpty(kar.Katalog.EAN)
                                     Select kar.Oid))
                Else
                    Zoznam.AddRange((From kar In New XPQuery(Of tKarta)(Uow)
                                     Where kar.OznacX = "X"
                                     Select kar.Oid))
                End If

        End Select

        BSimpleButtonGenerovat.Text = String.Format("Generovať ({0})", Zoznam.Count)
        BSimpleButtonGenerovat.Enabled = Zoznam.Count > 0

    End Sub

    Private Sub PridajKarta(pKarta As tKarta, pIbaBezEAN As Boolean)
        ' Cards without a catalog entry are skipped, since the EAN is stored on the catalog.
        If pKarta Is Nothing OrElse pKarta.Katalog Is Nothing Then Exit Sub
        If pIbaBezEAN Then
            If pKarta.Katalog.EAN.IsEmpty Then Zoznam.Add(pKarta.Oid)
        Else
            Zoznam.Add(pKarta.Oid)
        End If
    End Sub

    Private Sub Generovat()
        Dim lKarta As tKarta
        Dim lPocitadlo As Integer

        AplikaciaWin.SplashInit(Zoznam.Count, "Hromadné generovanie EAN", String.Empty, String.Empty, True, False)
        ' EAN bez kontrolnej cislice 
        Dim lEanZakl As String = If(DataSpolFun.MaHodnotu(BTextEditMaska.EditValue), BTextEditMaska.EditValue.ToString.Trim, String.Empty)
        ' A non-numeric or zero prefix becomes empty. For example, "abc" becomes "0" and then "",
        ' while "859" is kept.
        lEanZakl = If(IsNumeric(lEanZakl), lEanZakl, "0")
        lEanZakl = If(Convert.ToInt64(lEanZakl) <> 0, lEanZakl, String.Empty)
        ' Za ucelom ulozenia posledneho ean, aby nebolo nutne opetovne kotrolovat jedinecnost
        Dim lPosledny As String = ""

        For Each lId As Guid In Zoznam
            lPocitadlo += 1
            lKarta = Uow.FindObjectByOid(Of tKarta)(lId, False)
            If lKarta Is Nothing OrElse lKarta.Katalog Is Nothing Then Continue For

            ' lPosledny is set only after a card is actually processed, so skipped cards never
            ' reset the sequence.
            If String.IsNullOrEmpty(lPosledny) Then
                ' Prvy
                lKarta.Katalog.EAN = DoplnEanOver(Uow, lEanZakl, Nothing, _
                                          Tuple.Create(GetType(tKatalog), NameOf(tKatalog.EAN)), _
                                          Tuple.Create(GetType(tEANKarty), NameOf(tEANKarty.Ean)), _
                                          Tuple.Create(GetType(tMjPV), NameOf(tMjPV.Ean)))
                lPosledny = lKarta.Katalog.EAN
            Else
                ' Dalsie 
                lKarta.Katalog.EAN = DoplnEanOver(Uow, lEanZakl, Nothing, lPosledny, _
                                          Tuple.Create(GetType(tKatalog), NameOf(tKatalog.EAN)), _
                                          Tuple.Create(GetType(tEANKarty), NameOf(tEANKarty.Ean)), _
                                          Tuple.Create(GetType(tMjPV), NameOf(tMjPV.Ean)))
                lPosledny = lKarta.Katalog.EAN
            End If

            AplikaciaWin.SplashUpdate($"{lKarta.Katalog.Nazov} -> EAN: {lKarta.Katalog.EAN}", String.Empty, lPocitadlo, False)

            ' Each card is committed on its own, so cards handled before a later failure are
            ' already saved.
            Uow.CommitChanges()

            ' Aj na pakety
            If CBool(CheckGenerovatEanyBaleni.EditValue) Then
                For Each lMj In lKarta.Katalog.VsetkyMJ
                    If lMj.Typ = eTypMJ.balenie Then
                        ' Package units use the overload without lPosledny, and their EANs do not
                        ' update lPosledny.
                        lMj.Ean = DoplnEanOver(Uow, lEanZakl, Nothing, _
                                          Tuple.Create(GetType(tKatalog), NameOf(tKatalog.EAN)), _
                                          Tuple.Create(GetType(tEANKarty), NameOf(tEANKarty.Ean)), _
                                          Tuple.Create(GetType(tMjPV), NameOf(tMjPV.Ean)))
                        Uow.CommitChanges()
                    End If
                Next
            End If

        Next

        ' The splash opened with Zoznam.Count steps is closed once all cards have been handled.
        AplikaciaWin.SplashClose(False)
    End Sub

    Private Sub GenerovanieEAN_Load(sender As Object, e As EventArgs) Handles Me.Load
        BolLoad = True
        AktualizujZoznam()
    End Sub

    Private Sub BImageComboBoxEditVyber_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditVyber.EditValueChanged
        AktualizujZoznam()
    End Sub

    Private Sub BRadioGroupKarty_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupKarty.EditValueChanged
        AktualizujZoznam()
    End Sub

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        ' The button is disabled when the list is empty, but this check still guards the click.
        If Zoznam.Count = 0 Then
            Vystraha("Podmienkam nevyhovujú žiadne záznamy!")
        Else
            Generovat()
            ' The form closes right after generation, so the list is not refreshed to show the new
            ' EANs.
            Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub
End Class
End Namespace
