' Builds a per-month waste summary for the chosen months and type from catalog items, and exports
' it to Excel. The constructor taking the application object calls MainInit, which creates the
' unit of work that all queries and new summary rows share. Load then creates Zoznam and binds it
' to the grid and the two combos. The fill button runs NaplnZoznam, and the generate button
' exports and closes the form. Changing the month or type selection empties Zoznam and disables
' export until the next fill. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

#Region "Description"
#End Region 'Description

#Region "Imports"

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Win.ValidyConst
Imports System.Xml.Linq
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Win.Pu

Imports DevExpress.XtraReports.UI
Imports DevExpress.LookAndFeel




#End Region

Namespace SelneRix.Win.Fenrevel
Public Class FormOdpady

#Region "Variables"
    Dim UzBolLoad As Boolean
    Private AWE As AplikaciaWinSelneRix
    Private ADE As AplikaciaDataSelnerix
    Private Uow As UnitOfWorkSelneRix
    Dim Zoznam As XPCollectionSun(Of tSumarOdpadov)
    ''' <summary>
    ''' Holds the months from the last VratObdobia call; an empty array, not Nothing, means no month
    ''' is selected.
    ''' </summary>
    Public Obdobia() As String
    
#End Region 'Variables

#Region "Inicialising"
    ''' <summary>
    ''' Only runs designer initialisation, so AWE, ADE and Uow stay Nothing with this constructor.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWinSelneRix)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().
        MainInit(lAplikaciaWin)
    End Sub

    Private Sub MainInit(ByVal lAplikaciaWin As AplikaciaWinSelneRix)
        ' ReDim to -1 gives a zero-length array, so Length and Count checks work before any
        ' selection is read.
        ReDim Obdobia(-1)
        AWE = lAplikaciaWin
        ADE = AWE.AplikaciaDataSelneRix
        Uow = New UnitOfWorkSelneRix(ADE)

    End Sub

#End Region 'Inicialising

#Region "Functions"

    ''' <summary>
    '''  METÓDA NA  napĺňania zoznamu
    ''' </summary>
    Private Sub NaplnZoznam()
        ' Refreshes Obdobia from the combo; with no month selected it warns and disables export
        ' instead of filling.
        If PreverObdobiaVratObdobia() Then
            Dim lsumarOdpadov As tSumarOdpadov
            Dim lObdobie As String
            Dim lKatalog As tKatalog
            Dim ZoznamSumar As New Dictionary(Of String, tSumarOdpadov)
            ' Drops rows from a previous fill so each run rebuilds the list from scratch.
            Zoznam.RemoveAll()
            Dim jeTypEtiketa As tSumarOdpadov.etypOdpad = BImageComboBoxEditTyp.EditValue
            If Obdobia.Count <> 0 Then
                Dim lMesiac As String
                For Each lObdobie In Obdobia
                    lsumarOdpadov = New tSumarOdpadov(Uow)


                    lsumarOdpadov.Obdobie = lObdobie.Trim
                    lsumarOdpadov.typ = jeTypEtiketa.ToString
                    lsumarOdpadov.TypEnum = jeTypEtiketa

                    ' The key is the trimmed month plus the type name, e.g. "03VE", and the month
                    ' is later recovered from its first two characters; a month listed twice would
                    ' make Dictionary.Add throw.
                    ZoznamSumar.Add(lObdobie.Trim & lsumarOdpadov.TypEnum.ToString, lsumarOdpadov)
                    Zoznam.Add(lsumarOdpadov)
                Next
                Dim lPPMnozstvo As Decimal = 0.0
                Dim lPPMnozstvoVd As Decimal = 0.0
                Dim lPPMnozstvoZd As Decimal = 0.0


                Dim lMnoDokFS = New XPQuery(Of tPolFS)(Uow)
                ' Only Oids of catalog items with at least one positive waste coefficient are
                ' loaded; each object is then fetched by key from the same unit of work.
                Dim lKartyNaSpracovanie = (From kar In New XPQuery(Of tKatalog)(Uow)
                                   Where (kar.DrevenyOdpad > 0 Or kar.ElektroOdpad > 0 Or kar.KovovyOdpad > 0 Or
                                         kar.PapierovyOdpad > 0 Or kar.PlastovyOdpad > 0 Or kar.SklenenyOdpad > 0)
                                   Select kar.Oid).ToList
                If lKartyNaSpracovanie IsNot Nothing Then
                    For Each lKatOid In lKartyNaSpracovanie


                        lKatalog = Uow.GetObjectByKey(Of tKatalog)(lKatOid)
                        If lKatalog IsNot Nothing Then

                            For Each lZoz In ZoznamSumar
                                ' For the key "03VE" this yields "03", which picks the catalog
                                ' member and filters documents by month 3.
                                lMesiac = lZoz.Key.ToString.Substring(0, 2)
                                lsumarOdpadov = lZoz.Value
                                If lsumarOdpadov.TypEnum = tSumarOdpadov.etypOdpad.VE Then


                                    ' Reads the catalog member named from the type and month, e.g.
                                    ' "VE03".
                                    lPPMnozstvoVd = CType(lKatalog.GetMemberValue("VE" & lMesiac), Decimal)


                                    ' Sums Vydaj over document lines for this catalog item whose
                                    ' document has movement VE, a type code starting with 215 or
                                    ' 216, DL set and ObdobieMesiac equal to the month as an
                                    ' integer.
                                    lPPMnozstvo = (From hk In Uow.Query(Of tPolFS)()
                                           Where hk.DokladFS.Tpoh = eTpoh.VE _
                                                 And hk.Katalog.Oid = lKatalog.Oid _
                                                 And (hk.DokladFS.Typ.Kod.Substring(0, 3) = "215" Or hk.DokladFS.Typ.Kod.Substring(0, 3) = "216") _
                                                 And hk.DokladFS.DL _
                                                 And hk.DokladFS.ObdobieMesiac = CType(lMesiac, Integer)).Sum(Function(x) x.Vydaj)

                                Else
                                    ' Any type other than VE uses the PE member and, below, sums
                                    ' Prijem over PE documents whose type code starts with 115.
                                    lPPMnozstvoVd = CType(lKatalog.GetMemberValue("PE" & lMesiac), Decimal)


                                        lPPMnozstvo = (From hk In Uow.Query(Of tPolFS)()
                                                         Where hk.DokladFS.Tpoh = eTpoh.PE _
                                                               And hk.Katalog.Oid = lKatalog.Oid _
                                                               And hk.DokladFS.Typ.Kod.Substring(0, 3) = "115" _
                                                               And hk.DokladFS.DL _
                                                               And hk.DokladFS.ObdobieMesiac = CType(lMesiac, Integer)).Sum(Function(x) x.Prijem)

                                End If
                                    ' Difference between the catalog amount and the document sum,
                                    ' e.g. 100 - 80 = 20.
                                    lPPMnozstvoZd = lPPMnozstvoVd - lPPMnozstvo

                                    ' Catalog amount times coefficient, e.g. 100 with DrevenyOdpad
                                    ' 0.5 adds 50; += accumulates across all catalog items for the
                                    ' same month.
                                    lsumarOdpadov.DrevenyOdpad += lPPMnozstvoVd * lKatalog.DrevenyOdpad
                                    lsumarOdpadov.ElektroOdpad += lPPMnozstvoVd * lKatalog.ElektroOdpad
                                    lsumarOdpadov.KovovyOdpad += lPPMnozstvoZd * lKatalog.KovovyOdpad
                                    lsumarOdpadov.PapierovyOdpad += lPPMnozstvoVd * lKatalog.PapierovyOdpad
                                    lsumarOdpadov.PlastovyOdpad += lPPMnozstvoVd * lKatalog.PlastovyOdpad
                                    lsumarOdpadov.SklenenyOdpad += lPPMnozstvoVd * lKatalog.SklenenyOdpad

                                    ' Document sum times coefficient, e.g. 80 * 0.5 adds 40 to
                                    ' DrevenyOdpadZ.
                                    lsumarOdpadov.DrevenyOdpadZ += lPPMnozstvo * lKatalog.DrevenyOdpad
                                    lsumarOdpadov.ElektroOdpadZ += lPPMnozstvo * lKatalog.ElektroOdpad
                                    lsumarOdpadov.KovovyOdpadZ += lPPMnozstvo * lKatalog.KovovyOdpad
                                    lsumarOdpadov.PapierovyOdpadZ += lPPMnozstvo * lKatalog.PapierovyOdpad
                                    lsumarOdpadov.PlastovyOdpadZ += lPPMnozstvo * lKatalog.PlastovyOdpad
                                    lsumarOdpadov.SklenenyOdpadZ += lPPMnozstvo * lKatalog.SklenenyOdpad

                                    ' Difference times coefficient, e.g. 20 * 0.5 adds 10 to
                                    ' DrevenyOdpadT.
                                    lsumarOdpadov.DrevenyOdpadT += lPPMnozstvoZd * lKatalog.DrevenyOdpad
                                    lsumarOdpadov.ElektroOdpadT += lPPMnozstvoZd * lKatalog.ElektroOdpad
                                    lsumarOdpadov.KovovyOdpadT += lPPMnozstvoZd * lKatalog.KovovyOdpad
                                    lsumarOdpadov.PapierovyOdpadT += lPPMnozstvoZd * lKatalog.PapierovyOdpad
                                    lsumarOdpadov.PlastovyOdpadT += lPPMnozstvoZd * lKatalog.PlastovyOdpad
                                    lsumarOdpadov.SklenenyOdpadT += lPPMnozstvoZd * lKatalog.SklenenyOdpad
                                Next
                        End If
                    Next
                End If

            End If
            ' Export becomes available after any fill with selected months, even when no catalog
            ' item matched.
            BSimpleButtonGenerovat.Enabled = True
        Else
            BSimpleButtonGenerovat.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Callers rely on its side effect of refreshing Obdobia, not only on the returned flag.
    ''' </summary>
    Private Function PreverObdobiaVratObdobia() As Boolean
        VratObdobia()
        If Obdobia.Length > 0 Then
            Return True
        Else
            Info.Vystraha("Vyberte si obdobie")
            Return False
        End If
    End Function

    Private Sub PriradDataSourceZoznam()


        ' Sets up the grid as read-only before binding it.
        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.ZakazEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        UPanelGridZoznam.SchovajToolbar(False)

        ' Binds the grid to Zoznam, so rows added or removed by NaplnZoznam and VycistiZoznam show
        ' there; Zoznam must already exist, which InicializaciaData ensures.
        UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)

        BComboBoxEditObdobie.Properties.Items.AddRange(GetListOfObdobie())
        ' The ";" separator must match the Split in VratObdobia and the Replace in ExpToExcel.
        BComboBoxEditObdobie.Properties.SeparatorChar = ";"

        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTyp,
                                                         GetType(tSumarOdpadov.etypOdpad), "", Nothing, False)


        ' Falls back to VE when binding leaves no type selected, so NaplnZoznam always has a value
        ' to convert.
        If BImageComboBoxEditTyp.EditValue Is Nothing Then BImageComboBoxEditTyp.EditValue = tSumarOdpadov.etypOdpad.VE



    End Sub

    Function GetListOfObdobie() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Dim ListOfObdobie() As DevExpress.XtraEditors.Controls.CheckedListBoxItem = {}
        For i = 1 To 12
            ' Produces the items "01" to "12"; "D2" already pads to two digits.
            ListOfObdobie.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(i.ToString("D2").PadLeft(2, "0")))
        Next
        Return ListOfObdobie
    End Function

    Private Sub VratObdobia()
        ReDim Obdobia(-1)
        ' The combo text is split on ";", e.g. "01;03" gives two months, which NaplnZoznam trims
        ' before use.
        Dim obdobieString As String = If(BComboBoxEditObdobie.EditValue Is Nothing, "", (DirectCast(BComboBoxEditObdobie.EditValue, Object)).ToString)

        If Not String.IsNullOrEmpty(obdobieString) Then
            Obdobia = obdobieString.Split(";"c)
        End If

    End Sub

#End Region 'Functions

#Region "Events"
    Private Sub InicializaciaData()
        Zoznam = New XPCollectionSun(Of tSumarOdpadov)(Uow, False)
        PriradDataSourceZoznam()

    End Sub


    Private Sub FormGenerovanieObjednavokZasoby_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer no unit of work exists, so data setup is skipped.
        If Systemove.IsDesignMode Then Return
        InicializaciaData()
        UzBolLoad = True
        Return
    End Sub

    Private Sub BSimpleButtonGenerovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonGenerovat.Click
        ' Export runs only if months are still selected, but the form closes in every case.
        If PreverObdobiaVratObdobia() Then ExpToExcel()

        Me.Close()
    End Sub
    Private Sub ExpToExcel()
        ' Nothing is exported while the list is empty, e.g. after a selection change cleared it.
        If Zoznam.Count > 0 Then
            Dim jeZobrazene As Boolean = True
            Dim jeTypEtiketa As tSumarOdpadov.etypOdpad = BImageComboBoxEditTyp.EditValue
            ' The name holds the type, the application year and the months with commas, e.g.
            ' "Hlasenie VE o odpadoch roku 2024 za obdobia  01,03".
            Dim lNazovSuboru As String = String.Format("Hlasenie {0} o odpadoch roku {1} za obdobia  {2}", jeTypEtiketa.ToString, AplikaciaData.ROT.AppRok.Rok, DirectCast(BComboBoxEditObdobie.EditValue, Object).ToString.Replace(";", ","))
            jeZobrazene = jeZobrazene AndAlso SpolFun.ExportToXLS(UPanelGridZoznam, lNazovSuboru, Nothing, False)
            If jeZobrazene Then
                If Info.Yn("Export prebehol úspešne. Prajete si otvoriť umiestnenie exportu?") Then
                    ' Opens the exported file, built as the user's report folder plus the name
                    ' plus ".xlsx".
                    System.Diagnostics.Process.Start(Retazce.AddBs(AplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy()) & lNazovSuboru & ".xlsx")
                End If
            Else
                Info.Vystraha("Export neprebehol úspešne")
            End If
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        NaplnZoznam()
    End Sub

    ''' <summary>
    ''' Shared by both combos: any change to month or type discards the computed rows so stale
    ''' totals cannot be exported.
    ''' </summary>
    Private Sub BComboBoxEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditObdobie.EditValueChanged, BImageComboBoxEditTyp.EditValueChanged
        VycistiZoznam()
    End Sub

    Private Sub VycistiZoznam()
        ' Guards against change events raised before InicializaciaData has created Zoznam.
        If Zoznam IsNot Nothing Then
            Zoznam.RemoveAll()
            BSimpleButtonGenerovat.Enabled = False
        End If
    End Sub


#End Region 'Events

End Class
End Namespace
