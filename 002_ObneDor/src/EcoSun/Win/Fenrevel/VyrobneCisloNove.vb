' Lets the user enter serial numbers for one stock card (tKarta) and saves each one straight away
' through the unit of work supplied by the caller. Both save buttons first run JeDuplicity, then
' an empty-code check, and then PridajVyrobneCislo. PridajVyrobneCislo creates a tVyrobneCislo row
' and a matching tVyrobneCisloSumar row and commits them. One button saves and closes with OK; the
' other saves, clears the field for the next code, and first asks DajPocetVolnychVC whether the
' card's stock still allows another code. Option Compare Text makes the = string comparisons in
' this file ignore case.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Formulár pre zadanie nového výrobného čísla
''' </summary>
Public Class VyrobneCisloNove

    Private Const DUPLICITA As String = "Výrobné číslo s týmto kódom už existuje."
    Private Const PREKROCENYPOCET As String = "Počet výrobných čísel sa rovná stavu na karte."
    Private Const PRAZDNYKOD As String = "Kód nesmie byť prázdny."

    ''' <summary>
    ''' Card that receives the new codes; its Oid, Katalog, Sklad and Stav feed the checks and the
    ''' new rows.
    ''' </summary>
    Private ReadOnly Karta As tKarta
    Private lVyrobneCisla As List(Of String)
    ''' <summary>
    ''' All lookups, new objects and commits go through this caller-supplied unit of work.
    ''' </summary>
    Private lUow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Leaves Karta and lUow unset, so the button handlers need the three-argument constructor.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal pUow As UnitOfWorkEcoSun, ByVal pKarta As tKarta)
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je potrebné pre Windows Form Designer.
        Me.InitializeComponent()

        ' Doplňte inicializáciu po volaní InitializeComponent().
        Me.Karta = pKarta
        Me.lUow = pUow
        Me.lVyrobneCisla = New List(Of String)

    End Sub

    ''' <summary>
    ''' Saves the entered code and closes the form with DialogResult OK, so the caller can tell a
    ''' save from a cancel.
    ''' </summary>
    Private Sub BSimpleButtonUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonUlozit.Click

        Dim lresult As Tuple(Of Boolean, String) = JeDuplicity(CStr(Me.BTextEditVyrobneCislo.EditValue))

        If lresult.Item1 = True Then
            Oznam("Záznam nie je možné uložiť.", lresult.Item2)
            Exit Sub
        End If

        If CStr(Me.BTextEditVyrobneCislo.EditValue) Is String.Empty Or CStr(Me.BTextEditVyrobneCislo.EditValue) Is Nothing Then
            Oznam("Záznam nie je možné uložiť.", PRAZDNYKOD)
            Exit Sub
        End If

        Me.PridajVyrobneCislo(CStr(Me.BTextEditVyrobneCislo.EditValue))
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Saves the code but keeps the form open, clearing the text box so the user can enter the next
    ''' code.
    ''' </summary>
    Private Sub BSimpleButtonNovy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonNovy.Click


        Dim lresult As Tuple(Of Boolean, String) = JeDuplicity(CStr(Me.BTextEditVyrobneCislo.EditValue))

        If lresult.Item1 = True Then
            Oznam("Záznam nie je možné uložiť.", lresult.Item2)
            Exit Sub
        End If

        If CStr(Me.BTextEditVyrobneCislo.EditValue) Is String.Empty Or CStr(Me.BTextEditVyrobneCislo.EditValue) Is Nothing Then
            Oznam("Záznam nie je možné uložiť.", PRAZDNYKOD)
            Exit Sub
        End If

        ' Stops when the card's free codes already number Stav minus one, e.g. Stav 5 with 4 free
        ' codes blocks this save.
        If DajPocetVolnychVC(Me.Karta) = Me.Karta.Stav - 1 Then
            Oznam("Nie je možné vytvoriť nový záznam.", PREKROCENYPOCET)
            Exit Sub
        End If

        Me.PridajVyrobneCislo(CStr(Me.BTextEditVyrobneCislo.EditValue))
        Me.BTextEditVyrobneCislo.EditValue = String.Empty

    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Returns (True, message) on the first match found and (False, empty) otherwise. Without
    ''' Obvofen, only the codes already on this card are checked.
    ''' </summary>
    Private Function JeDuplicity(ByVal lKod As String) As Tuple(Of Boolean, String)

        If Me.Karta.VyrobneCisla.Cast(Of tVyrobneCislo).Any(Function(x) x.Kod = lKod) Then
            Return New Tuple(Of Boolean, String)(True, String.Format("Na tejto karte už existuje výrobné číslo s rovnakým kódom"))
        End If

        ' Only with Obvofen is the code looked up on every card through the unit of work, and the
        ' message then names the matching card and warehouse.
        If AplikaciaData.SpolocneAppData.Obvofen Then
            Dim lVyrobneCislo As tVyrobneCislo = Me.lUow.FindObject(Of tVyrobneCislo)(CriteriaOperator.Parse("Kod = ?", lKod))

            If Not lVyrobneCislo Is Nothing Then
                Return New Tuple(Of Boolean, String)(True, String.Format("Výrobné číslo s týmto kódom už existuje. " & "Nájdená zhoda na karte: {0}, sklade: {1}", lVyrobneCislo.Karta.Katalog.CisloNazov, lVyrobneCislo.Karta.Sklad.Cislo))
            End If
        End If

        Return New Tuple(Of Boolean, String)(False, String.Empty)
    End Function

    ''' <summary>
    ''' Each call commits at once, so codes saved with the keep-open button stay stored even if the
    ''' form is later cancelled.
    ''' </summary>
    Private Sub PridajVyrobneCislo(ByVal lKod As String)
        Dim lKod1 As String = lKod
        Dim lVyrobneCislo As tVyrobneCislo = New tVyrobneCislo(Me.lUow)
        Dim lVyrobneCisloSumar As tVyrobneCisloSumar = New tVyrobneCisloSumar(Me.lUow)

        lVyrobneCislo.Kod = lKod1
        ' v obvofene sa toto neuplatnuje, vsetko je na 1
        If Not AplikaciaData.SpolocneAppData.Obvofen Then lVyrobneCislo.Prijem = 1
        ' Both new rows get the year of the running application as their source year.
        lVyrobneCislo.RokZdroja = Me.lUow.AplikaciaData.ROT.AppRok.Rok
        lVyrobneCislo.KartaOid = Me.Karta.Oid
        lVyrobneCislo.KatalogOid = Me.Karta.Katalog.Oid

        lVyrobneCisloSumar.VyrobneCislo = lKod1
        ' v obvofene sa toto neuplatnuje, vsetko je na 1
        If Not AplikaciaData.SpolocneAppData.Obvofen Then
            lVyrobneCisloSumar.Prijem = 1
            lVyrobneCisloSumar.Stav = 1
        End If
        lVyrobneCisloSumar.RokZdroja = Me.lUow.AplikaciaData.ROT.AppRok.Rok
        lVyrobneCisloSumar.KartaOid = Me.Karta.Oid
        lVyrobneCisloSumar.KatalogOid = Me.Karta.Katalog.Oid
        ' The summary row copies the warehouse number and the catalogue number and name, so it can
        ' be read without loading the card.
        lVyrobneCisloSumar.Sklad = Me.Karta.Sklad.Cislo
        lVyrobneCisloSumar.CisloKarty = Me.Karta.Katalog.Cislo
        lVyrobneCisloSumar.NazovKarty = Me.Karta.Katalog.Nazov

        Me.lUow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Loads every serial-number row of the card and groups the rows by Kod. A code counts as free
    ''' when its summed Prijem minus summed Vydaj is above zero, e.g. rows (Prijem 1, Vydaj 0) and
    ''' (Prijem 0, Vydaj 1) give 0, so that code is not counted.
    ''' </summary>
    Private Function DajPocetVolnychVC(ByVal lkarta As tKarta) As Integer
        Dim lresult As Integer
        Dim lquery = New XPQuery(Of tVyrobneCislo)(Me.lUow)
        Dim lvcZoznam As List(Of tVyrobneCislo) = (From vyrCislo As tVyrobneCislo In lquery Where vyrCislo.KartaOid = lkarta.Oid Select vyrCislo).ToList

        Dim lvcPZoznam As List(Of uPanelGridVyrobneCislaSumar.OdliseneVyrobneCislo) = (From vc In lvcZoznam
                                                                                       Group By Kod = vc.Kod Into g = Group
                                                                                       Select New uPanelGridVyrobneCislaSumar.OdliseneVyrobneCislo With {.Kod = Kod, .Volne = (g.Sum(Function(x) x.Prijem) - g.Sum(Function(x) x.Vydaj)) > 0}).ToList

        For Each lsum As uPanelGridVyrobneCislaSumar.OdliseneVyrobneCislo In lvcPZoznam
            If lsum.Volne = True Then
                lresult = lresult + 1
            End If
        Next

        Return lresult

    End Function

End Class
End Namespace
