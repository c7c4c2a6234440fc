' Edits the inspection report ("revízna správa") for one inspection or for a grouped inspection in
' a rich-text editor with one tab per chapter plus a final tab that holds the assembled report.
' The constructors capture the inspection, its device or devices and their collections, and then
' InitProperties loads the chapter records through one of three preparation helpers.
' InitProperties fills the final tab and writes each chapter of record 0 to a temporary RTF file
' under LayNew.Cesta. Refresh, Save and Lock later read those files back, so InitProperties must
' run before any of them. The UrobKolekciuTextReviz overloads and the Vrat... functions build
' filtered template-text collections from the three filter check boxes.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Commands

Namespace EcoSun.Win.Vtz
''' <summary>
''' The tab layout is assumed throughout: tabs 0 to Count-2 are chapter tabs mapped to record
''' columns by VtzHelper.GetColumnNameOfRS, and the last tab holds the assembled report. With 5
''' tabs, chapters are indexes 0..3 and the final report is index 4.
''' </summary>
Public Class EditReviznaSprava
    Inherits bXtraForm

    ''' <summary>
    ''' Assigned from the focused row in the single-inspection constructor, or set to the first
    ''' inspection of the group in the grouped constructor, and reassigned from the chapter record
    ''' when the report is locked.
    ''' </summary>
    Public lAktualnaPrehliadka As tPrehliadka
    Public lHromadnaPrehliadka As tHromadnaPrehliadka
    ''' <summary>
    ''' Set by InitProperties: True once chapter records were obtained, False when the preparation
    ''' returned Nothing and the form closed itself.
    ''' </summary>
    Public existujeRS As Boolean = False
    ''' <summary>
    ''' Only the grouped constructor sets this, from its jeHromadnaPrehliadka argument, and it must
    ''' be set before InitProperties so the grouped preparation path is chosen.
    ''' </summary>
    Public jeHromadnaRS As Boolean = False
    ''' <summary>
    ''' True when the device's report category name equals "Kat.:Výťah" exactly (String.Equals is
    ''' case-sensitive). It selects the elevator preparation helper and a 10-point default font
    ''' instead of 11.
    ''' </summary>
    Public jeVytah As Boolean = False

    ''' <summary>
    ''' Declared without a type, so it is Object and accessed late-bound. InitProperties replaces it
    ''' with the prepared chapter records. A Nothing value is what marks that no report exists, and
    ''' element 0 is the record that Save and Lock write into.
    ''' </summary>
    Private RevSpravaCollection = New XPCollectionSun(Of tReviznaSpravaKapitoly)

#Region "Common - metody Konstruktory, Initov, inicializacia na formulari"

    ''' <summary>
    ''' This constructor and the next have no inspection, so InitProperties falls back to creating a
    ''' new unit of work of the application's configured type.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Single-inspection entry point: the focused row is taken as the inspection, and its device
    ''' supplies the category check and the sessions for the edit collections.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal FocusedRow As XPObjectObneDor)
        MyBase.New(lAplikaciaWin)

        lAktualnaPrehliadka = FocusedRow
        lAktualneZariadenie = lAktualnaPrehliadka.Zariadenie
        ' The null-conditional chain stops at a missing group or category, so jeVytah simply stays
        ' False in those cases.
        If lAktualneZariadenie?.Skupina IsNot Nothing AndAlso lAktualneZariadenie?.Skupina?.KategReviznejSpravy IsNot Nothing AndAlso lAktualneZariadenie?.Skupina.KategReviznejSpravy.Nazov.Equals(("Kat.:Výťah")) Then jeVytah = True

        ' This call is required by the designer.
        InitializeComponent()
        ' Both edit collections are built on the sessions of the objects they hold, so the device
        ' and the inspection stay in the unit of work they came from.
        EditCollection = New XPCollectionSun(lAktualneZariadenie.Session, lAktualneZariadenie.GetType, False)
        EditCollection.Add(lAktualneZariadenie)
        EditCollectionPrehliadky = New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType, False)
        EditCollectionPrehliadky.Add(lAktualnaPrehliadka)

        ' Unlike the two collections above, this one is created with the flag True and has nothing
        ' added to it.
        EditCollectionTexty = New XPCollectionSun(lAktualnaPrehliadka.Session, GetType(tTextReviznejSpravy), True)

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub

    ''' <summary>
    ''' Grouped-inspection entry point: the row is the grouped inspection, and its first device and
    ''' first inspection become the "current" ones used for category checks, the session and the
    ''' state updates.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal FocusedRow As XPObjectObneDor, jeHromadnaPrehliadka As Boolean)
        MyBase.New(lAplikaciaWin)

        lHromadnaPrehliadka = FocusedRow

        Dim lZariadenieCollection = lHromadnaPrehliadka.SkupinaZariadeni

        ' When either the device list or the inspection list is empty, the constructor shows a
        ' warning and returns before InitializeComponent and InitProperties run.
        If lZariadenieCollection.Zariadenia?.Count = 0 Then
            Info.Vystraha("Neexistuje žiadne zariadenie priradené k hromadnej prehliadke !")
            Exit Sub
        Else

            ' Only the first device decides jeVytah, so a group is treated as elevators or not as
            ' a whole.
            lAktualneZariadenie = lZariadenieCollection.Zariadenia(0)
            If lAktualneZariadenie?.Skupina IsNot Nothing AndAlso lAktualneZariadenie?.Skupina?.KategReviznejSpravy IsNot Nothing AndAlso lAktualneZariadenie?.Skupina.KategReviznejSpravy.Nazov.Equals(("Kat.:Výťah")) Then jeVytah = True

            If lHromadnaPrehliadka.Prehliadky?.Count = 0 Then
                Info.Vystraha($"Neexistuje žiadna prehliadka typu '{lHromadnaPrehliadka?.DruhPrehliadky?.Nazov}' !")
                Exit Sub
            Else
                lAktualnaPrehliadka = lHromadnaPrehliadka.Prehliadky(0)

                ' This call is required by the designer.
                InitializeComponent()

                EditCollection = New XPCollectionSun(lAktualneZariadenie.Session, lAktualneZariadenie.GetType, False)
                ' Every device and every inspection of the group is added, not just the first, so
                ' the grouped preparation helper receives the whole set through
                ' EditCollectionPrehliadky.
                For Each lZariadenie In lZariadenieCollection.Zariadenia
                    EditCollection.Add(lZariadenie)
                Next

                EditCollectionPrehliadky = New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType, False)
                For Each lPrehliadka In lHromadnaPrehliadka.Prehliadky
                    EditCollectionPrehliadky.Add(lPrehliadka)
                Next

                EditCollectionTexty = New XPCollectionSun(lAktualnaPrehliadka.Session, GetType(tTextReviznejSpravy), True)
                ' neviem ci pouzivat
                jeHromadnaRS = jeHromadnaPrehliadka

                ' Add any initialization after the InitializeComponent() call.
                If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then InitProperties()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads or creates the report records and fills the final-tab editor. It is called once from
    ''' each constructor outside design mode.
    ''' </summary>
    Private Sub InitProperties()
        If lAktualnaPrehliadka IsNot Nothing Then
            ' Reusing the inspection's session means the report records and the inspection share
            ' one unit of work. That is why Save and Lock can commit state changes through
            ' RevSpravaCollection.Session.
            EditUnitOfWork = lAktualnaPrehliadka.Session
        Else
            EditUnitOfWork = Activator.CreateInstance(AplikaciaData.SpolocneAppData.TypUow, AplikaciaData)
        End If

        ' Precedence is grouped report first, then elevator, then the generic preparation. A
        ' grouped elevator inspection therefore still takes the grouped path.
        If jeHromadnaRS Then
            RevSpravaCollection = PripravHromadnuReviznuSpravu.PripravKapitoly(EditUnitOfWork, AplikaciaData, EditCollectionPrehliadky, lHromadnaPrehliadka)
        ElseIf jeVytah Then
            RevSpravaCollection = PripravReviznuSpravuVytah.am(AplikaciaData, lAktualnaPrehliadka, False, Nothing)
        Else
            RevSpravaCollection = PripravReviznuSpravu.PripravReviznuSpravu(AplikaciaData, lAktualnaPrehliadka, False, Nothing)
        End If

        If RevSpravaCollection Is Nothing Then
            existujeRS = False
            ' When no records are available the form closes immediately, and existujeRS tells the
            ' caller that nothing was shown.
            Me.Close()
        Else
            existujeRS = True

            Dim zatvoritBezUpdateRS As Boolean = False
            ' Deleted (Zmazaná) and locked (Uzavretá) reports are not rebuilt from chapters. For
            ' them the loop below skips appending to the final editor, and the stored Rtf or Docx
            ' content is loaded instead.
            If lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Zmazaná Or lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
                zatvoritBezUpdateRS = True
            End If

            ' A scratch editor is used as a per-chapter buffer: each chapter is loaded into it,
            ' optionally appended to the final editor, and saved to its temporary file.
            Dim lTextInstance As New bRichEditControl
            Dim lColumnName As String = String.Empty
            Dim rtfSubor() As Byte
            'data z kolekcie naplnam do richeditu
            Dim richEdit As bRichEditControl = Me.UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
            ' Setting this before any content is appended keeps measurements in document units for
            ' all text added below.
            richEdit.LayoutUnit = DocumentLayoutUnit.Document

            ' zmena formatu RS
            ' Nastavenie predvoleneho formatu na Times New Roman 10 / 11
            richEdit.Document.DefaultCharacterProperties.FontName = "Times New Roman"
            ' Style 0 is the document's base paragraph style. Setting it together with the default
            ' character properties makes appended chapters without explicit fonts come out in
            ' Times New Roman.
            richEdit.Document.ParagraphStyles(0).FontName = "Times New Roman"
            If jeVytah Then
                richEdit.Document.DefaultCharacterProperties.FontSize = 10
                richEdit.Document.ParagraphStyles(0).FontSize = 10
            Else
                richEdit.Document.DefaultCharacterProperties.FontSize = 11
                richEdit.Document.ParagraphStyles(0).FontSize = 11
            End If

            ' The outer loop runs over chapter records and the inner loop over chapter tabs. With
            ' 2 records and 4 chapter tabs, 8 chapter slots are processed in record order.
            For j As Integer = 0 To RevSpravaCollection.Count - 1
                For i As Integer = 0 To UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 2
                    lColumnName = VtzHelper.GetColumnNameOfRS(i)
                    ' The introduction chapter is taken only from the first record. For later
                    ' records the buffer is not reloaded for "Uvod", so that slot is neither
                    ' appended nor saved.
                    If lColumnName = "Uvod" Then
                        If j = 0 Then
                            ' The user's template format setting decides the source: DOCX reads
                            ' the byte column UvodDocx through OpenXmlBytes, otherwise the RTF
                            ' string in the Uvod column is used.
                            If AplikaciaData.Nastavenia.Uzivatel.VtzSablonyFormat = EnumVTZSablonyFormat.DOCX Then
                                rtfSubor = CType(RevSpravaCollection(j).GetMemberValue("UvodDocx"), Byte())
                                lTextInstance.Document.OpenXmlBytes = rtfSubor
                            Else
                                lTextInstance.Document.RtfText = CType(RevSpravaCollection(j).GetMemberValue(lColumnName), String)
                            End If
                        End If
                    Else
                        lTextInstance.Document.RtfText = CType(RevSpravaCollection(j).GetMemberValue(lColumnName), String)
                    End If
                    ' When the report is deleted or locked, chapters are only written to the
                    ' temporary files, and the final editor is filled from stored content further
                    ' down.
                    If Not zatvoritBezUpdateRS Then
                        lTextInstance.ParagraphFormatting()
                        If lColumnName = "Uvod" Then
                            If j = 0 Then
                                If AplikaciaData.Nastavenia.Uzivatel.VtzSablonyFormat = EnumVTZSablonyFormat.DOCX Then
                                    richEdit.Document.AppendDocumentContent(lTextInstance.Document.Range) 'rtf nie
                                Else
                                    richEdit.Document.AppendRtfText(lTextInstance.Document.RtfText)
                                End If
                            End If
                        Else
                            richEdit.Document.AppendRtfText(lTextInstance.Document.RtfText)
                        End If
                    End If
                    ' The old temporary file is removed first, so a slot that is not saved below
                    ' (a "Uvod" slot with j > 0) leaves no leftover file behind. Example name for
                    ' record 0, chapter Uvod: "0_Uvod_RevSprava.rtf".
                    If File.Exists(Path.Combine(LayNew.Cesta, j & "_" & lColumnName & "_RevSprava.rtf")) Then File.Delete(Path.Combine(LayNew.Cesta, j & "_" & lColumnName & "_RevSprava.rtf"))

                    If j = 0 Or lColumnName <> "Uvod" Then
                        ' Files are always saved as RTF, even when the introduction came from
                        ' DOCX. Refresh, Save and Lock read back only the files with the "0_"
                        ' prefix.
                        lTextInstance.Document.SaveDocument(Path.Combine(LayNew.Cesta, j & "_" & lColumnName & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                    End If
                Next
            Next

            If Not zatvoritBezUpdateRS Then
                ' nastavujem vobec VTZ Sablony
                If Not AplikaciaData.Nastavenia.Global.NovyVyberSablon Then
                    richEdit.ParagraphFormatting()
                    richEdit.CreateLinks()
                    richEdit.UpdateLinks()
                End If
            Else
                ' Here the stored report replaces the chapter assembly. Assigning OpenXmlBytes
                ' replaces the whole document content on each pass, whereas the RTF branch appends
                ' each record's Rtf column.
                For j As Integer = 0 To RevSpravaCollection.Count - 1
                    If AplikaciaData.Nastavenia.Uzivatel.VtzSablonyFormat = EnumVTZSablonyFormat.DOCX Then
                        richEdit.Document.OpenXmlBytes = CType(RevSpravaCollection(j).GetMemberValue("Docx"), Byte())
                    Else
                        richEdit.Document.AppendRtfText(RevSpravaCollection(j).GetMemberValue("Rtf"))
                    End If
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Thin pass-through to SpolFun.BindXpoLookup that always supplies 0 as the final argument.
    ''' </summary>
    Public Sub BindXpoLookup(ByVal lLookUpEdit As LookUpEdit, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce As String(), ByVal lEditCollection As XPCollectionSun)
        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, 0)
    End Sub

    ''' <summary>
    ''' Reads the device kind and, for electric devices, the electric device type. The conditional
    ''' blocks are empty, so the method currently changes no state.
    ''' </summary>
    Private Sub FieldsFromParent()
        Dim druhVtz As EnumDruhVTZ
        Dim typCiselnika As New EnumTypCiselnika

        If lAktualneZariadenie IsNot Nothing Then
            druhVtz = lAktualneZariadenie.DruhVtz
            If lAktualneZariadenie.Skupina IsNot Nothing Then
                'Znizila som aplikovat RS pri spoločnych zariadeniach.
            End If
            If druhVtz = EnumDruhVTZ.Elektrické Then
                typCiselnika = CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(typCiselnika) Then
                End If

            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Chooses which filtered template-text query to run from the three filter check boxes and
    ''' stores the result in collVzorText. A checked box filters on that attribute's value. An
    ''' unchecked box means the attribute is omitted from the filter, and the called overload then
    ''' requires that field to be null (category or inspection type) or 0 (electric type).
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, eTez As EnumTypCiselnika, skupina As tCisKategoriaReviznejSpravy, druhPrehliadky As tDruhPrehliadky, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        Dim vseobecny As Boolean = False

        ' The device type can narrow the query only for electric devices that have a type value.
        ' Otherwise the type box is ignored and the type-less branch below runs.
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) Then
                vseobecny = True
            End If
        End If

        If vseobecny AndAlso BCheckEditTypElektrickehoZariadenia.EditValue = True Then
            If BCheckEditSkupinaDruh.EditValue = True Then
                If BCheckEditDruhPrehliadky.EditValue = True Then
                    ' All three boxes checked with a typed electric device: every attribute must
                    ' match. Example: an electric device of type Rozvadzace with category K and
                    ' inspection type D gives DruhVtz = Elektrické AND KategReviznejSpravy = K AND
                    ' TypZariadeniaElektricke = 'Rozvadzace' AND DruhPrehliadky = D AND DruhTextu
                    ' = the selected tab's kind. The type is passed as the enum member name via
                    ' ToString.
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND TypZariadeniaElektricke = ? AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, skupina, eTez.ToString, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
                Else
                    ' The overloads are resolved purely by parameter types, so each combination of
                    ' kept attributes must keep a distinct signature. This call resolves to the
                    ' overload that takes the type and the category.
                    UrobKolekciuTextReviz(druhVtz, eTez, skupina, sortProp, druhTextu)
                End If
            Else
                If BCheckEditDruhPrehliadky.EditValue = True Then
                    UrobKolekciuTextReviz(druhVtz, eTez, druhPrehliadky, sortProp, druhTextu)
                Else
                    UrobKolekciuTextReviz(druhVtz, eTez, sortProp, druhTextu)
                End If

            End If

        Else
            ' Without a usable electric type, the type-less overloads are used, and all of them
            ' add TypZariadeniaElektricke = 0.
            If BCheckEditSkupinaDruh.EditValue = True Then
                If BCheckEditDruhPrehliadky.EditValue = True Then
                    UrobKolekciuTextReviz(druhVtz, skupina, druhPrehliadky, sortProp, druhTextu)
                Else
                    UrobKolekciuTextReviz(druhVtz, skupina, sortProp, druhTextu)
                End If
            Else
                If BCheckEditDruhPrehliadky.EditValue = True Then
                    UrobKolekciuTextReviz(druhVtz, druhPrehliadky, sortProp, druhTextu)
                Else
                    UrobKolekciuTextReviz(druhVtz, sortProp, druhTextu)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Category and inspection type both fixed, electric type forced to 0.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal druhPrehliadky As tDruhPrehliadky, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy = ? AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, skupina, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
    End Sub

    ''' <summary>
    ''' Keeps the category and requires DruhPrehliadky IS NULL. The type condition is added only for
    ''' Elektroprivody or Rozvadzace. Other electric types, and non-electric devices, get no type
    ''' condition at all (not even = 0).
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, eTez As EnumTypCiselnika, skupina As tCisKategoriaReviznejSpravy, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) Then
                If eTez = EnumTypCiselnika.Elektroprivody Or eTez = EnumTypCiselnika.Rozvadzace Then
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND TypZariadeniaElektricke = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, skupina, eTez.ToString, druhTextu), New SortProperty() {sortProp})
                Else
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, skupina, druhTextu), New SortProperty() {sortProp})
                End If
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, skupina, druhTextu), New SortProperty() {sortProp})
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, skupina, druhTextu), New SortProperty() {sortProp})
        End If
    End Sub

    ''' <summary>
    ''' Category fixed, no inspection type, electric type forced to 0.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, skupina, druhTextu), New SortProperty() {sortProp})
    End Sub

    ''' <summary>
    ''' Mirror of the category-only overload with the roles swapped: the inspection type is matched
    ''' and KategReviznejSpravy must be null. The type condition is again limited to Elektroprivody
    ''' and Rozvadzace.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, eTez As EnumTypCiselnika, druhPrehliadky As tDruhPrehliadky, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) Then
                If eTez = EnumTypCiselnika.Elektroprivody Or eTez = EnumTypCiselnika.Rozvadzace Then
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND TypZariadeniaElektricke = ? AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, eTez.ToString, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
                Else
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
                End If
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
        End If
    End Sub

    ''' <summary>
    ''' Inspection type fixed, no category, electric type forced to 0.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal druhPrehliadky As tDruhPrehliadky, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?", druhVtz, druhPrehliadky, druhTextu), New SortProperty() {sortProp})
    End Sub


    ''' <summary>
    ''' The broadest typed query: category and inspection type must both be null, and the type is
    ''' matched only for Elektroprivody or Rozvadzace.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, eTez As EnumTypCiselnika, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) Then
                If eTez = EnumTypCiselnika.Elektroprivody Or eTez = EnumTypCiselnika.Rozvadzace Then
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, eTez.ToString, druhTextu), New SortProperty() {sortProp})
                Else
                    collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, druhTextu), New SortProperty() {sortProp})
                End If
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, druhTextu), New SortProperty() {sortProp})
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, druhTextu), New SortProperty() {sortProp})
        End If
    End Sub

    ''' <summary>
    ''' The broadest query overall: only the device kind and text kind are matched, with type 0 and
    ''' both category and inspection type null.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal sortProp As SortProperty, druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?", druhVtz, druhTextu), New SortProperty() {sortProp})
    End Sub


    ''' <summary>
    ''' Declared with Dim at class level, so it is private and untyped. It is the shared output slot
    ''' written by every UrobKolekciuTextReviz overload and read by VratCollectionVzorText.
    ''' </summary>
    Dim collVzorText = New XPCollectionSun
    Private collDelete = New XPCollectionSun(Of tTextReviznejSpravy)
    ''' <summary>
    ''' Set once in InitProperties and used as the session for every template-text query.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkSun
    Private EditCollection As XPCollectionSun
    Private EditCollectionPrehliadky As XPCollectionSun
    Private EditCollectionTexty As XPCollectionSun
    Private EditObject As XPObjectObneDor
    Private lAktualneZariadenie As tZariadenie
    Private lAktualnyText As tTextReviznejSpravy

    ''' <summary>
    ''' Always sorts template texts by KapitolaCislo ascending and takes the text kind from the
    ''' selected tab index. A device kind without a value leaves collVzorText unchanged.
    ''' </summary>
    Public Sub BindujVzoroveTexty(ByVal druhVtz As EnumDruhVTZ, eTez As EnumTypCiselnika, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal druhPrehliadky As tDruhPrehliadky)
        Dim sortProp As New SortProperty("KapitolaCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
        If Not DataSpolFun.MaHodnotu(druhVtz) Then
            Exit Sub
        End If

        Dim selectedTab As Integer = UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex
        Dim druhTextu = VtzHelper.GetEnumRSText(selectedTab)
        UrobKolekciuTextReviz(druhVtz, eTez, skupina, druhPrehliadky, sortProp, druhTextu)

        If collVzorText Is Nothing Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the template query for the current device. Any device that is not electric, or is
    ''' electric without a type value, passes 0 as the type. The device's group and the current
    ''' inspection are dereferenced directly.
    ''' </summary>
    Public Sub RefreshVzorText()
        Dim eTez As New EnumTypCiselnika
        Dim druhVtz As EnumDruhVTZ
        If lAktualneZariadenie IsNot Nothing Then
            druhVtz = lAktualneZariadenie.DruhVtz
            If druhVtz = EnumDruhVTZ.Elektrické Then
                eTez = CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(eTez) Then
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, eTez, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                Else
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                End If
            Else
                BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Forces all three filter boxes on before querying, so UrobKolekciuTextReviz takes its most
    ''' specific branch: full match for a typed electric device, otherwise the overload with
    ''' category and inspection type.
    ''' </summary>
    Public Function VratCollectionVzorText() As XPCollectionSun
        Dim eTez As New EnumTypCiselnika
        Dim druhVtz As EnumDruhVTZ
        Dim collVzorText As XPCollectionSun = Nothing
        BCheckEditTypElektrickehoZariadenia.EditValue = True
        BCheckEditSkupinaDruh.EditValue = True
        BCheckEditDruhPrehliadky.EditValue = True


        If lAktualneZariadenie IsNot Nothing Then
            druhVtz = lAktualneZariadenie.DruhVtz
            If druhVtz = EnumDruhVTZ.Elektrické Then
                eTez = CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(eTez) Then
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, eTez, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                Else
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                End If
            Else
                BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
            End If
        End If
        ' The local variable shadows the field, so Me is needed to read the field. Without a
        ' current device the query is skipped and the function returns whatever the field already
        ' held.
        collVzorText = Me.collVzorText

        Return collVzorText
    End Function

    ''' <summary>
    ''' Clears the three filter boxes and builds its own collection of texts shared across
    ''' categories or inspection types: those with a null category or a null inspection type. It
    ''' returns Nothing when there is no device or the device kind has no value, and it does not
    ''' touch collVzorText.
    ''' </summary>
    Public Function VratCollectionSpolocneTexty() As XPCollectionSun
        Dim druhVtz As EnumDruhVTZ
        Dim collVzorText As XPCollectionSun = Nothing
        Dim sortProp As New SortProperty("KapitolaCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
        BCheckEditTypElektrickehoZariadenia.EditValue = False
        BCheckEditSkupinaDruh.EditValue = False
        BCheckEditDruhPrehliadky.EditValue = False

        If lAktualneZariadenie IsNot Nothing Then
            druhVtz = lAktualneZariadenie.DruhVtz
            If DataSpolFun.MaHodnotu(druhVtz) Then
                Dim selectedTab As Integer = UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex
                Dim DruhTextu = VtzHelper.GetEnumRSText(selectedTab)
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND DruhTextu = ? AND (KategReviznejSpravy IS NULL OR DruhPrehliadky IS NULL)", druhVtz, DruhTextu), New SortProperty() {sortProp})
            End If
        End If

        Return collVzorText
    End Function

    Private Sub BCheckEditTypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditTypElektrickehoZariadenia.EditValueChanged

    End Sub
    Private Sub BCheckEditSkupinaDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSkupinaDruh.EditValueChanged

    End Sub

    Private Sub BCheckEditDruhPrehliadky_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhPrehliadky.EditValueChanged

    End Sub

    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        ' Confirmation guards a destructive rebuild: the final tab is cleared and refilled from
        ' the chapter files, discarding manual edits made there.
        If MsgBox("Chcete aktualizovať obsah záložky 'Výsledná revízna správa' z ostatných záložiek ? POZOR : Zmeny v záložke 'Výsledná revízna správa' sa stratia.", MsgBoxStyle.YesNo, "Aktualizácia obsahu RS") = MsgBoxResult.Yes Then
            Dim richEdit As bRichEditControl = Me.UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
            ' BeginUpdate and EndUpdate bracket the delete and all appends, so the editor lays out
            ' once at the end.
            richEdit.Document.BeginUpdate()

            ' The final tab is selected before its content is replaced, the same order Save and
            ' Lock use before reading it.
            Me.UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex = Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 1
            richEdit.Document.SelectAll()
            richEdit.Document.Delete(richEdit.Document.Range)

            Dim lTextInstance As New bRichEditControl
            Dim lColumnName As String = String.Empty
            For i As Integer = 0 To Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 2
                lColumnName = VtzHelper.GetColumnNameOfRS(i)
                ' Only the record-0 chapter files are read, in tab order. A missing file is
                ' skipped, so that chapter simply drops out of the rebuilt report.
                If System.IO.File.Exists(Path.Combine(LayNew.Cesta, "0_" & lColumnName & "_RevSprava.rtf")) Then
                    lTextInstance.LoadDocument(Path.Combine(LayNew.Cesta, "0_" & lColumnName & "_RevSprava.rtf"))
                    richEdit.Document.AppendRtfText(lTextInstance.Document.RtfText)
                End If
            Next
            ' Links are created again after the rebuild. Unlike InitProperties, this does not
            ' depend on the NovyVyberSablon setting.
            richEdit.ParagraphFormatting()
            richEdit.CreateLinks()
            lTextInstance.Dispose()
            richEdit.Document.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the grid that opened this form and puts focus back on the previously focused row.
    ''' The handle is read before RefreshGrid because refreshing can move the focus.
    ''' </summary>
    Private Sub RefreshAndSetFocus()
        If GridFormParam.VolajuciPrvok Is Nothing Then Exit Sub
        Dim uPanelGrid1 As uPanelGrid

        ' Matching uses exact type identity, so a subclass of these grids falls through to the
        ' final branch and is cast to uPanelGrid.
        If GridFormParam.VolajuciPrvok.GetType Is GetType(GridPrehliadky) Then
            Dim lGridPrehliadky As GridPrehliadky = CType(GridFormParam.VolajuciPrvok, GridPrehliadky)
            uPanelGrid1 = lGridPrehliadky.GridPanel
            Dim rowIndex As Integer = uPanelGrid1.GridView.FocusedRowHandle
            uPanelGrid1.RefreshGrid()
            uPanelGrid1.GridView.ClearSelection()
            uPanelGrid1.GridView.FocusedRowHandle = rowIndex
            uPanelGrid1.GridView.SelectRow(rowIndex)
        ElseIf GridFormParam.VolajuciPrvok.GetType Is GetType(GridPrehliadkaVTZ) Then
            Dim lGridPrehliadkyVTZ As GridPrehliadkaVTZ = CType(GridFormParam.VolajuciPrvok, GridPrehliadkaVTZ)
            uPanelGrid1 = lGridPrehliadkyVTZ.GridPanel
            Dim rowIndex As Integer = uPanelGrid1.GridView.FocusedRowHandle
            uPanelGrid1.RefreshGrid()
            uPanelGrid1.GridView.ClearSelection()
            uPanelGrid1.GridView.FocusedRowHandle = rowIndex
            uPanelGrid1.GridView.SelectRow(rowIndex)
        ElseIf GridFormParam.VolajuciPrvok.GetType Is GetType(EditElektricke) Then
            ' For the electric device editor only the panel is looked up. No refresh or refocus
            ' happens on this path.
            uPanelGrid1 = CType(GridFormParam.VolajuciPrvok, EditElektricke).GridPanel
        Else
            uPanelGrid1 = CType(GridFormParam.VolajuciPrvok, uPanelGrid)

            ' Child panel 0 is checked first, then child panel 1. When neither matches, the grid
            ' is not refreshed.
            If uPanelGrid1.ChildPanels(0).GetType Is GetType(uPanelGridPrehliadky) Then
                Dim lGridPrehliadky As uPanelGridPrehliadky = CType(uPanelGrid1.ChildPanels(0), uPanelGridPrehliadky)
                Dim rowIndex As Integer = lGridPrehliadky.GridView.FocusedRowHandle
                uPanelGrid1.RefreshGrid()
                lGridPrehliadky.GridView.ClearSelection()
                lGridPrehliadky.GridView.FocusedRowHandle = rowIndex
                lGridPrehliadky.GridView.SelectRow(rowIndex)
            ElseIf uPanelGrid1.ChildPanels(1).GetType Is GetType(uPanelGridHromadnePrehliadky) Then
                Dim lGridHromadnePrehliadky As uPanelGridHromadnePrehliadky = CType(uPanelGrid1.ChildPanels(1), uPanelGridHromadnePrehliadky)
                Dim rowIndex As Integer = lGridHromadnePrehliadky.GridView.FocusedRowHandle
                uPanelGrid1.RefreshGrid()
                lGridHromadnePrehliadky.GridView.ClearSelection()
                lGridHromadnePrehliadky.GridView.FocusedRowHandle = rowIndex
                lGridHromadnePrehliadky.GridView.SelectRow(rowIndex)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Saves the report into the first chapter record: the final tab's RTF and plain text plus
    ''' every chapter column reloaded from its "0_" temporary file. It then marks the inspection,
    ''' and for a grouped report also the grouped inspection, as saved (Uložená).
    ''' </summary>
    Private Sub BarButtonItemSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSave.ItemClick

        'zober prazdny kapitolu RS...
        Dim richEditExterny As bRichEditControl = Me.UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl

        If Not IsNothing(RevSpravaCollection) Then
            Dim lRSKapitola As tReviznaSpravaKapitoly = RevSpravaCollection(0)
            'zober NoEditovaty richtext
            Dim richEdit As New bRichEditControl

            'ulozList By row
            Dim selectedTab As Integer = Me.UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex
            'idem na koniec 

            richEditExterny.Document.BeginUpdate()
            ' Switching to the final tab before reading keeps the read consistent with the editor
            ' content. The original tab is restored after the chapter loop.
            Me.UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex = Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 1
            ' The range from 0 to Range.End covers the whole document, so the full formatted
            ' report goes into Rtf and its plain text into Text.
            lRSKapitola.SetMemberValue("Rtf", richEditExterny.Document.GetRtfText(richEditExterny.Document.CreateRange(0, richEditExterny.Document.Range.End.ToInt)))
            lRSKapitola.SetMemberValue("Text", richEditExterny.Document.GetText(richEditExterny.Document.CreateRange(0, richEditExterny.Document.Range.End.ToInt)))
            For i As Integer = 0 To Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 2
                ' Each chapter is read from the temporary file written by InitProperties. Edits
                ' made in the chapter tabs therefore reach the record only through those files.
                richEdit.Document.LoadDocument(Path.Combine(LayNew.Cesta, "0_" & VtzHelper.GetColumnNameOfRS(i) & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                lRSKapitola.SetMemberValue(VtzHelper.GetColumnNameOfRS(i), richEdit.Document.GetRtfText(richEdit.Document.CreateRange(0, richEdit.Document.Range.End.ToInt)))
            Next
            Me.UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex = selectedTab
            richEdit.Dispose()
            lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uložená
            If jeHromadnaRS Then
                lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uložená
            End If
            ' Saving the collection and committing its session also persists the state changes
            ' above, because the inspection lives in the same unit of work.
            RevSpravaCollection.Session.Save(RevSpravaCollection)
            RevSpravaCollection.Session.CommitChanges()
            richEditExterny.Document.EndUpdate()
            RefreshAndSetFocus()
        End If

    End Sub

    ''' <summary>
    ''' Deletes all chapter records and marks the inspection(s) as Zmazaná. On the next open, that
    ''' state makes InitProperties load stored content instead of rebuilding from chapters.
    ''' </summary>
    Private Sub BarButtonItemDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDelete.ItemClick
        If MsgBox("Chcete vymazať obsah záložky 'Revízna správa' ? POZOR : Zmeny v záložke 'Výsledná revízna správa' sa stratia.", MsgBoxStyle.YesNo, "Vymazanie obsahu RS") = MsgBoxResult.Yes Then
            If Not RevSpravaCollection Is Nothing Then
                lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Zmazaná

                If jeHromadnaRS Then
                    lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Zmazaná
                End If
                CType(RevSpravaCollection.Session, UnitOfWorkSun).Delete(RevSpravaCollection)
                CType(RevSpravaCollection.Session, UnitOfWorkSun).CommitChanges()
                RefreshAndSetFocus()
            End If
            ' The form closes after a confirmed delete even when there were no records to delete.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing here discards only unsaved edits. Nothing is written or committed.
    ''' </summary>
    Private Sub BarButtonItemCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCancel.ItemClick
        If MsgBox("Chcete zatvoriť Revíznu správu bez uloženia ? POZOR : Zmeny od posledného uloženia sa stratia.", MsgBoxStyle.YesNo, "Zatvorenie RS bez uloženia") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Finalizes the report: it performs the same write as Save (plus a link update), commits, then
    ''' records a documentation entry, exports the stored RTF to PDF, attaches the PDF to the device
    ''' and sets the Uzavretá state that InitProperties treats as read-only.
    ''' </summary>
    Private Sub BarButtonItemLock_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLock.ItemClick
        If MsgBox("Chcete finalizovať a zamknúť Revíznu správu ? POZOR : V zamknutej revíznej správe nie je možné robiť žiadne zmeny.", MsgBoxStyle.YesNo, "Uzavretie obsahu RS") = MsgBoxResult.Yes Then
            ' Count > 0 is required here, unlike Save, because element 0 is dereferenced for every
            ' later step.
            If Not RevSpravaCollection Is Nothing AndAlso RevSpravaCollection.Count > 0 Then
                Dim lZaznam As tZariadenieDokumentacia
                Dim lPriloha As tPriloha

                Dim lRSKapitola As tReviznaSpravaKapitoly = RevSpravaCollection(0)
                Dim lTextInstance As New bRichEditControl
                Dim richEdit As bRichEditControl = Me.UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
                richEdit.Document.BeginUpdate()
                Me.UPanelTabReviznaSprava1.BXtraTabControl1.SelectedTabPageIndex = Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 1
                lRSKapitola.SetMemberValue("Rtf", richEdit.Document.GetRtfText(richEdit.Document.CreateRange(0, richEdit.Document.Range.End.ToInt)))
                lRSKapitola.SetMemberValue("Text", richEdit.Document.GetText(richEdit.Document.CreateRange(0, richEdit.Document.Range.End.ToInt)))
                For i As Integer = 0 To Me.UPanelTabReviznaSprava1.BXtraTabControl1.TabPages.Count - 2
                    lTextInstance.Document.LoadDocument(Path.Combine(LayNew.Cesta, "0_" & VtzHelper.GetColumnNameOfRS(i) & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                    lRSKapitola.SetMemberValue(VtzHelper.GetColumnNameOfRS(i), lTextInstance.Document.GetRtfText(lTextInstance.Document.CreateRange(0, lTextInstance.Document.Range.End.ToInt)))
                Next
                ' Links in the final editor are updated after the record is written, so the stored
                ' Rtf holds the content from before that update.
                richEdit.UpdateLinks()
                richEdit.Refresh()
                richEdit.Document.EndUpdate()

                RevSpravaCollection.Session.Save(RevSpravaCollection)
                RevSpravaCollection.Session.CommitChanges()

                ' The inspection is re-read from the committed record, so the attachment and the
                ' state change go to the record's own inspection.
                lRSKapitola = RevSpravaCollection(0)
                If lRSKapitola IsNot Nothing Then
                    lAktualnaPrehliadka = lRSKapitola.Prehliadka
                    lZaznam = New tZariadenieDokumentacia(lAktualnaPrehliadka.Session)
                    lZaznam.Cislo = lAktualnaPrehliadka.CisloRevSpravy
                    lZaznam.Nazov = "Správa o odbornej činnosti"
                    lZaznam.Datum = Now
                    lZaznam.Zariadenie = lAktualnaPrehliadka.Zariadenie
                    lZaznam.UvadzatNaRS = True

                    Dim bRichEditize As New bRichEditControl
                    bRichEditize.RtfText = lRSKapitola.Rtf

                    ' The PDF file name is derived from the report number with "/" and "." turned
                    ' into "_". For example, number "RS/5.2" gives "ReviznaSpravaRS_5_2.pdf". The
                    ' name has no directory, so it resolves against the current working directory.
                    Dim lNazovSuboru = "ReviznaSprava" & lAktualnaPrehliadka.CisloRevSpravy
                    lNazovSuboru = Replace(lNazovSuboru, "/", "_")
                    lNazovSuboru = Replace(lNazovSuboru, ".", "_")
                    lNazovSuboru = lNazovSuboru & ".pdf"
                    ' The export uses the Rtf column just committed, not the live editor.
                    bRichEditize.ExportToPdf(lNazovSuboru)

                    lPriloha = New tPriloha(lAktualnaPrehliadka.Session)
                    lAktualnaPrehliadka.Zariadenie.Prilohy.Add(lPriloha)

                    lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá
                    If jeHromadnaRS Then
                        lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá
                    End If

                    ' The attachment number is capped at 10 characters: a 14-character report
                    ' number keeps its first 10. When the report number is Nothing, the attachment
                    ' number is left unset.
                    Dim Cislo As String
                    Cislo = lAktualnaPrehliadka.CisloRevSpravy
                    If Cislo IsNot Nothing Then
                        If Cislo.Length > 10 Then
                            Cislo = Cislo.Substring(0, 10)
                        End If
                        lPriloha.Cislo = Cislo
                    End If

                    lPriloha.NazovSuboru = lNazovSuboru
                    ' The file content, hash and FileInfo metadata (extension, last write time,
                    ' directory, length) are all read from the PDF just exported, so they describe
                    ' that exact file.
                    lPriloha.Data = Subory.FileToByte(lNazovSuboru)

                    Dim fi As New FileInfo(lNazovSuboru)
                    lPriloha.Pripona = fi.Extension
                    lPriloha.DatumPridania = Now
                    lPriloha.DatumUlozenia = fi.LastWriteTime
                    lPriloha.PovodnaCesta = fi.DirectoryName
                    lPriloha.Velkost = fi.Length
                    lPriloha.HashCode = Subory.Hash(lNazovSuboru)
                    lPriloha.Popis = "Revízna správa vygenerovaná automatizovane cez aplikáciu ObneDor.VTZ"
                    ' The attachment is committed on its own after the chapter records were
                    ' committed above. The Uzavretá state set earlier is in the same session as
                    ' the attachment.
                    lPriloha.SaveAndCommit()

                    RefreshAndSetFocus()
                    Me.Close()
                End If
            End If
        End If
    End Sub
End Class
End Namespace
