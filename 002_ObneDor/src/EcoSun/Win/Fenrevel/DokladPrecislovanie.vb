' Lets the user renumber one saved document, with up to two numbers depending on the document's
' runtime type. The constructor reloads the document into a private unit of work and wraps it in a
' one-item collection for binding. The Load handler picks the property names, original values and
' allowed ranges, then binds the two spin editors or hides them. On OK, Validacia checks range,
' duplicates and payment conditions before the unit of work is validated and committed. Cislo1 and
' Cislo2 expose the committed numbers to the caller.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.Data
Imports ObneDor.EcoSun.Win.Pu
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports Elcomm

Namespace EcoSun.Win.Fenrevel
Public Class DokladPrecislovanie
    Inherits bXtraForm

#Region "Deklaracia"

    ''' <summary>
    ''' Panel that opened the dialog; it supplies the application object and icon, and its grid is
    ''' refreshed after a successful commit.
    ''' </summary>
    Private ParentPanel As uPanelGrid
    ''' <summary>
    ''' Private unit of work that holds every edit, so nothing reaches the database until
    ''' CommitChanges in the OK handler.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private EditDoklad As tDoklad
    Private EditCollection As XPCollectionSun
    ''' <summary>
    ''' Property paths bound to the two editors and used as the field name in the duplicate search;
    ''' an empty string means that number is not offered.
    ''' </summary>
    Private Pole1 As String
    Private Pole2 As String
    ''' <summary>
    ''' Values loaded from the document; a number equal to its original skips both the range and the
    ''' duplicate check.
    ''' </summary>
    Private PovodneCislo1 As Long
    Private PovodneCislo2 As Long
    ''' <summary>
    ''' Allowed interval per number, taken from the number series for the document's date; stays 0
    ''' when Load assigns nothing.
    ''' </summary>
    Private MinCislo1 As Long
    Private MinCislo2 As Long
    Private MaxCislo1 As Long
    Private MaxCislo2 As Long

    ''' <summary>
    ''' Numbers read from the editors just before a successful commit; set to 0 when the unit of
    ''' work fails its validation.
    ''' </summary>
    Public ReadOnly Property Cislo1 As Long

    Public ReadOnly Property Cislo2 As Long

    ''' <summary>
    ''' Looks up the XPO metadata member for a property path on the document's class and returns the
    ''' first of the two texts GetLanguage fills, trimmed; used as the caption of each editor.
    ''' </summary>
    Private Function VratText(Stlpec As String) As String
        Dim trieda As DevExpress.Xpo.Metadata.XPClassInfo = Uow.GetClassInfo(EditDoklad.GetType)
        Dim pom1, pom2 As String
        pom1 = String.Empty
        pom2 = String.Empty
        SpravaDefaultDatabazy.GetLanguage(trieda.GetMember(Stlpec), pom1, pom2, AplikaciaData)
        Return pom1.Trim
    End Function

#End Region

    ''' <summary>
    ''' Designer constructor; it sets none of the fields, so Load would fail on EditDoklad if the
    ''' form were shown this way.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
    End Sub

    Public Sub New(pParentPanel As uPanelGrid, pDoklad As tDoklad)
        MyBase.New(pParentPanel.oAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
        ParentPanel = pParentPanel
        Me.Icon = pParentPanel.FindForm.Icon
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' Reloads the document by Oid inside the new unit of work, so the editors change this copy
        ' and not the caller's object.
        EditDoklad = CType(Uow.FindObject(pDoklad.GetType, CriteriaOperator.Parse("Oid = ?", pDoklad.Oid)), tDoklad)
        ' The one-item collection is the data source the spin editors are bound to in Load.
        EditCollection = New XPCollectionSun(Uow, EditDoklad.GetType, False)
        EditCollection.Add(EditDoklad)
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' Points the document's PDF callback at this form, so any PDF generation the document
        ' triggers goes through GenerujUlozPDF with this dialog's parent panel.
        EditDoklad.FuncGenerujUlozPDF = AddressOf GenerujUlozPDF
    End Sub

    ''' <summary>
    ''' Passes the document to the shared automatic PDF generator with fixed options and the parent
    ''' panel; the result is always True.
    ''' </summary>
    Public Function GenerujUlozPDF(in_FV As XPObjectObneDor) As Boolean
        SpolFunES.AutomatGenerovaniePDF(in_FV, ParentPanel, False, False, "", False, CType(132, FakturaTlacakFV))
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when both visible numbers pass. Out-of-range values warn but are accepted
    ''' when the Efn setting is on. Duplicates always reject. In service mode the user may accept
    ''' despite warnings.
    ''' </summary>
    Private Function Validacia() As Boolean
        Dim Vysledok As Boolean = True
        Dim Vysledok2 As Boolean = True
        Dim Cislo1, Cislo2 As Long


        Dim EfnPovolene As Boolean = AplikaciaData.SpolocneAppData.Efn

        ' Hidden items belong to numbers Load did not bind, so their editors are not read.
        If LayoutControlItemCislo1.ContentVisible Then
            Cislo1 = Convert.ToInt64(BSpinEditCislo1.EditValue)
            ' Example: range 1 to 100, original 57. Entering 57 passes because it is unchanged.
            ' Entering 120 warns, and the result stays False unless Efn is enabled.
            If JeMimo(Cislo1, PovodneCislo1, MinCislo1, MaxCislo1) Then
                Info.Vystraha(String.Format("Zadané {0} {1} je mimo intervalu ({2}-{3})!", LayoutControlItemCislo1.Text, Cislo1, MinCislo1, MaxCislo1))
                BSpinEditCislo1.Select()
                Vysledok = False

                If EfnPovolene Then
                    Vysledok = True
                End If

            End If
            ' The duplicate check runs even after a range warning, so both messages can appear for
            ' one value.
            If JeDuplicita(Pole1, Cislo1, PovodneCislo1) Then
                Info.Vystraha(String.Format("Zadané {0} {1} je už zadané!", LayoutControlItemCislo1.Text, Cislo1))
                BSpinEditCislo1.Select()
                Vysledok = False
            End If
        End If

        If LayoutControlItemCislo2.ContentVisible Then
            Cislo2 = Convert.ToInt64(BSpinEditCislo2.EditValue)
            If JeMimo(Cislo2, PovodneCislo2, MinCislo2, MaxCislo2) Then
                Info.Vystraha(String.Format("Zadané {0} {1} je mimo intervalu ({2}-{3})!", LayoutControlItemCislo2.Text, Cislo2, MinCislo2, MaxCislo2))
                BSpinEditCislo2.Select()
                Vysledok2 = False
                If EfnPovolene Then
                    Vysledok2 = True
                End If


            End If
            If JeDuplicita(Pole2, Cislo2, PovodneCislo2) Then
                Info.Vystraha(String.Format("Zadané {0} {1} je už zadané!", LayoutControlItemCislo2.Text, Cislo2))
                BSpinEditCislo2.Select()
                Vysledok = False


            End If
        End If

        ' Answering yes returns True at once, so the payment check below is not reached.
        If Systemove.ServisnyMod Then
            If Not (Vysledok And Vysledok2) Then
                If Info.Yn("Je aktívny servisný mód, zapísať dáta aj napriek varovaniam?") Then Return True
            End If
        End If

        'podmienka na kontrolu predaje tovaru u suma zaplatených alebo gerenovania faktur cez shop ak je to zapnuté v nastaveniach

        Dim NastaveniaGlobal As tNastaveniaOasisGlobal = EditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis

        If EditDoklad IsNot Nothing AndAlso EditDoklad.Typ IsNot Nothing AndAlso EditDoklad.Typ.TypPohybu IsNot Nothing Then
            ' For these four movement codes, any settlement item carrying a non-empty ParagonOid
            ' blocks renumbering unless the global setting PrecislovatDokladyUhradeneCezShop
            ' allows it.
            If EditDoklad.Typ.TypPohybu.Kod = 200 Or EditDoklad.Typ.TypPohybu.Kod = 215 Or EditDoklad.Typ.TypPohybu.Kod = 217 Or EditDoklad.Typ.TypPohybu.Kod = 218 Then
                If EditDoklad.Saldo IsNot Nothing Then
                    For Each PolozkaSaldo As tSaldoPol In EditDoklad.Saldo.Polozky
                        If ExtensionsGuid.IsNotEmpty(PolozkaSaldo.ParagonOid) Then
                            If NastaveniaGlobal.PrecislovatDokladyUhradeneCezShop = False Then
                                Info.Vystraha("Nie je možné prečíslovať doklady typu 200, 215, 217 a 218 ak boli uhradené cez SHOP.")
                                Return False
                            End If
                        End If
                    Next
                End If
            End If


        End If

        Return (Vysledok And Vysledok2)
    End Function

    ''' <summary>
    ''' Example: original 57, range 1 to 100. Cislo 57 gives False, Cislo 0 gives True, Cislo 100
    ''' gives False because the bounds are inclusive.
    ''' </summary>
    Private Function JeMimo(Cislo As Long, Povodne As Long, Minimum As Long, Maximum As Long) As Boolean
        If Cislo = Povodne Then Return False
        Return (Cislo < Minimum Or Cislo > Maximum)
    End Function

    ''' <summary>
    ''' Builds the criteria "&lt;Pole&gt; = ?" with the new number and reports a duplicate when the
    ''' unit of work finds any object of the same class matching it. A path such as
    ''' "Protidoklad.Cislo" is searched through the reference.
    ''' </summary>
    Private Function JeDuplicita(Pole As String, Cislo As Long, Povodne As Long) As Boolean
        If Cislo = Povodne Then Return False
        Return (Uow.FindObject(EditDoklad.GetType, CriteriaOperator.Parse(String.Format("{0} = ?", Pole), Cislo)) IsNot Nothing)
    End Function

    ''' <summary>
    ''' Fills the slots for the first and second number from the document's exact runtime type. Then
    ''' it moves the second number into the first slot when the first is empty, binds the editors
    ''' and sets their captions.
    ''' </summary>
    Private Sub DokladPrecislovanie_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        Pole1 = String.Empty
        Pole2 = String.Empty

        Dim JeProtidoklad As Boolean

        ' Select Case compares Type objects for equality, so only these exact classes match, and
        ' any other type leaves both fields empty.
        Select Case EditDoklad.GetType
            Case GetType(tDokladVE)
                If CType(EditDoklad, tDokladVE).DL Then
                    PovodneCislo1 = CType(EditDoklad, tDokladVE).Cislo
                    Pole1 = "Cislo"
                    MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
                If CType(EditDoklad, tDokladVE).FA Then
                    ' When the payment linked through Je102alebo203vPokladni exists, the second
                    ' number is not offered at all.
                    If Not Je102alebo203vPokladni() Then
                        PovodneCislo2 = CType(EditDoklad, tDokladVE).CisloFa
                        Pole2 = "CisloFa"
                        ' Without a second number series the range is 0 to 0, so any changed value
                        ' triggers the range warning.
                        If CType(EditDoklad, tDoklad).Typ.CiselnyRad2 Is Nothing Then
                            MinCislo2 = 0
                            MaxCislo2 = 0
                        Else
                            ' The second number's range follows DatumDanPln, while the first
                            ' follows Datum.
                            MinCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumDanPln)
                            MaxCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumDanPln)
                        End If
                    End If
                End If
            Case GetType(tDokladPE)
                If CType(EditDoklad, tDokladPE).DL Then
                    PovodneCislo1 = CType(EditDoklad, tDokladPE).Cislo
                    Pole1 = "Cislo"
                    MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
                If CType(EditDoklad, tDokladPE).FA Then

                    If Not Je102alebo203vPokladni() Then
                        PovodneCislo2 = CType(EditDoklad, tDokladPE).CisloFa
                        Pole2 = "CisloFa"
                        If CType(EditDoklad, tDoklad).Typ.CiselnyRad2 Is Nothing Then
                            MinCislo2 = 0
                            MaxCislo2 = 0
                        Else
                            MinCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumDanPln)
                            MaxCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumDanPln)
                        End If
                    End If

                End If
            Case GetType(tDokladVI)
                PovodneCislo1 = CType(EditDoklad, tDokladVI).Cislo
                Pole1 = "Cislo"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                ' For movement code 253 the second number is the counter-document's own Cislo. Its
                ' range comes from the counter-document's series but uses this document's Datum.
                If CType(EditDoklad, tDoklad).Typ.TypPohybu.Kod = 253 Then
                    Dim Doklad = CType(EditDoklad, tDokladVI).Protidoklad
                    PovodneCislo2 = Doklad.Cislo
                    Pole2 = "Protidoklad.Cislo"
                    MinCislo2 = CType(Doklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo2 = CType(Doklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
            Case GetType(tDokladPI)
                PovodneCislo1 = CType(EditDoklad, tDokladPI).Cislo
                Pole1 = "Cislo"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                If CType(EditDoklad, tDoklad).Typ.TypPohybu.Kod = 153 Then
                    Dim Doklad = CType(EditDoklad, tDokladPI).Protidoklad
                    PovodneCislo2 = Doklad.Cislo
                    Pole2 = "Protidoklad.Cislo"
                    MinCislo2 = CType(Doklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo2 = CType(Doklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
            Case GetType(tDokladInventura)
                PovodneCislo1 = CType(EditDoklad, tDokladInventura).Cislo
                Pole1 = "Cislo"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
            Case GetType(tDokladODPFV)
                If CType(EditDoklad, tDokladODPFV).OBJ Then
                    PovodneCislo1 = CType(EditDoklad, tDokladODPFV).CisloOBJ
                    Pole1 = "CisloOBJ"
                    MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
                If CType(EditDoklad, tDokladODPFV).PF Then
                    PovodneCislo2 = CType(EditDoklad, tDokladODPFV).CisloPF
                    Pole2 = "CisloPF"
                    ' This branch uses CiselnyRad2 without the Nothing check done for the VE and
                    ' PE types, and it dates the range by DatumV.
                    MinCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumV)
                    MaxCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumV)
                End If
            Case GetType(tDokladOVPFD)
                If CType(EditDoklad, tDokladOVPFD).OBJ Then
                    PovodneCislo1 = CType(EditDoklad, tDokladOVPFD).CisloOBJ
                    Pole1 = "CisloOBJ"
                    MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                    MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
                End If
                If CType(EditDoklad, tDokladOVPFD).PF Then
                    PovodneCislo2 = CType(EditDoklad, tDokladOVPFD).CisloPF
                    Pole2 = "CisloPF"
                    MinCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumV)
                    MaxCislo2 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumV)
                End If
            Case GetType(tDokladCP)
                PovodneCislo1 = CType(EditDoklad, tDokladCP).Cislo
                Pole1 = "Cislo"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
            Case GetType(tDokladCD)
                PovodneCislo1 = CType(EditDoklad, tDokladCD).Cislo
                Pole1 = "Cislo"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MinCisloPreDoklad(EditDoklad.Datum)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad.MaxCisloPreDoklad(EditDoklad.Datum)
            Case GetType(tDokladPDFV)
                ' These types expose only CisloFa, so it goes into the first slot with the second
                ' series and DatumDanPln.
                PovodneCislo1 = CType(EditDoklad, tDokladPDFV).CisloFa
                Pole1 = "CisloFa"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumDanPln)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumDanPln)
            Case GetType(tDokladPDFD)
                PovodneCislo1 = CType(EditDoklad, tDokladPDFD).CisloFa
                Pole1 = "CisloFa"
                MinCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MinCisloPreDoklad(EditDoklad.DatumDanPln)
                MaxCislo1 = CType(EditDoklad, tDoklad).Typ.CiselnyRad2.MaxCisloPreDoklad(EditDoklad.DatumDanPln)
        End Select

        JeProtidoklad = False

        ' Example: a VE document that has FA but not DL leaves Pole1 empty. CisloFa and its range
        ' move into slot 1, slot 2 is cleared (Nothing is 0 for Long), and JeProtidoklad keeps the
        ' "Číslo DL" caption from being applied.
        If ExtensionsString.IsEmpty(Pole1) Then
            PovodneCislo1 = PovodneCislo2
            Pole1 = Pole2
            MinCislo1 = MinCislo2
            MaxCislo1 = MaxCislo2
            PovodneCislo2 = Nothing
            Pole2 = String.Empty
            MinCislo2 = Nothing
            MaxCislo2 = Nothing
            JeProtidoklad = True
        End If

        ' BeginUpdate and EndUpdate batch the caption and visibility changes into one layout pass.
        BLayoutControlMain.BeginUpdate()

        If Not ExtensionsString.IsEmpty(Pole1) Then

            ' Binding through EditCollection writes the edited value straight into the property
            ' path on EditDoklad in the private unit of work.
            SpolFun.BindXpoTextEdit(BSpinEditCislo1, Pole1, EditCollection, EditDoklad, False)

            LayoutControlItemCislo1.Text = VratText(Pole1)

            ' VE and PE documents that keep DL in slot 1 get a fixed caption instead of the
            ' metadata text.
            If (TypeOf (EditDoklad) Is tDokladVE Or TypeOf (EditDoklad) Is tDokladPE) And JeProtidoklad = False Then LayoutControlItemCislo1.Text = "Číslo DL"
        Else
            LayoutControlItemCislo1.ContentVisible = False
        End If

        If Not ExtensionsString.IsEmpty(Pole2) Then
            SpolFun.BindXpoTextEdit(BSpinEditCislo2, Pole2, EditCollection, EditDoklad, False)
            ' A path through the reference has no member text on the document's class, so a fixed
            ' caption is used.
            If Pole2 = "Protidoklad.Cislo" Then
                LayoutControlItemCislo2.Text = "Číslo protidokladu"
            Else
                LayoutControlItemCislo2.Text = VratText(Pole2)
            End If
        Else
            LayoutControlItemCislo2.ContentVisible = False
        End If

        BLayoutControlMain.EndUpdate()

    End Sub

    ''' <summary>
    ''' True for a VE document with movement code 203 whose Uhrada203 is set, or for a PE document
    ''' with code 102 whose Uhrada102 is set; Load then leaves out the second number.
    ''' </summary>
    Private Function Je102alebo203vPokladni() As Boolean
        If TypeOf (EditDoklad) Is tDokladVE Then
            If CType(EditDoklad, tDoklad).Typ.TypPohybu.Kod = 203 Then
                If CType(EditDoklad, tDokladVE).Uhrada203 IsNot Nothing Then
                    Return True
                End If
            End If
        End If

        If TypeOf (EditDoklad) Is tDokladPE Then
            If CType(EditDoklad, tDoklad).Typ.TypPohybu.Kod = 102 Then
                If CType(EditDoklad, tDokladPE).Uhrada102 IsNot Nothing Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' If Validacia fails, the form stays open so the user can correct the values.
        If Validacia() Then
            If Uow.Validacia() Then
                ' Both editors are read even when one is hidden; the caller gets the values as
                ' they were just before the commit.
                _Cislo1 = CType(BSpinEditCislo1.EditValue, Long)
                _Cislo2 = CType(BSpinEditCislo2.EditValue, Long)
                Uow.CommitChanges()
                '38154 Update PDF faktury v procese prečíslovania
                If TypeOf (EditDoklad) Is tDokladVE Then
                    ' After commit, a VE document whose configured PDF folder is not empty has its
                    ' earlier invoice PDF removed. Example: CisloFaPred 1457 deletes "FA1457.pdf"
                    ' in that folder when it exists.
                    If Not String.IsNullOrEmpty(CType(EditDoklad, tDokladVE).AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.CestaPreGenerovaniePDF) Then
                        Dim subor As New System.IO.FileInfo(System.IO.Path.Combine(CType(EditDoklad, tDokladVE).AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.CestaPreGenerovaniePDF, String.Format("{0}{1}.pdf", "FA", CType(EditDoklad, tDokladVE).CisloFaPred)))
                        If subor.Exists Then
                            subor.Delete()
                        End If
                    End If
                End If
                ' Refreshing the parent grid shows the new numbers, and DialogResult OK tells the
                ' caller to read Cislo1 and Cislo2.
                ParentPanel.RefreshGrid()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' When the unit of work rejects the data, the broken rules are shown, the changes
                ' are rolled back, and the dialog closes without DialogResult OK.
                _Cislo1 = 0
                _Cislo2 = 0
                SpolFun.ZobrazitPorusenePravidla(Uow)
                Uow.RollbackTransaction()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without committing, so edits in the private unit of work are not saved.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Delegates saved-layout upgrades to the base form's reset handling.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
