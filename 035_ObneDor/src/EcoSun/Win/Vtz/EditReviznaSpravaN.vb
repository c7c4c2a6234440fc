' Drives a window for preparing, editing, saving, deleting and locking an inspection report,
' either for one inspection or for a bulk inspection. A constructor picks the current device and
' inspection. InitProperties then builds the report chapters through one of three preparation
' routines and fills the rich-text editor. The toolbar handlers write the editor content back into
' the first chapter and commit through that collection's session. The introduction part passes
' between InitProperties and the Save, Lock and Refresh handlers as an RTF file in LayNew.Cesta
' whose name starts with "0_", and the UrobKolekciuTextReviz overloads fill collVzorText with
' template texts chosen by three filter checkboxes.
Imports System.IO
Imports DevExpress.Office.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Routines
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Vtz
Public Class EditReviznaSpravaN
    Inherits bXtraForm

    ''' <summary>
    ''' Inspection whose report is edited; in bulk mode it is the first inspection of the bulk
    ''' record. Its session becomes EditUnitOfWork, and its report state decides whether chapters
    ''' are loaded from the editable column or from stored Rtf or Docx content.
    ''' </summary>
    Public lAktualnaPrehliadka As tPrehliadka
    ''' <summary>
    ''' Set only by the bulk constructor. Save, Delete and Lock also update its report state when
    ''' jeHromadnaRS is True.
    ''' </summary>
    Public lHromadnaPrehliadka As EcoSun.Data.tHromadnaPrehliadka

    ''' <summary>
    ''' True after InitProperties got a chapter collection. False when the preparation routine
    ''' returned Nothing and the form was closed.
    ''' </summary>
    Public existujeRS As Boolean = False
    Public jeHromadnaRS As Boolean = False
    ''' <summary>
    ''' True when the device's report category has the name compared in the constructors. It selects
    ''' the elevator preparation routine and a 10-point font instead of 11.
    ''' </summary>
    Public jeVytah As Boolean = False

    ''' <summary>
    ''' Declared without a type, so it is late bound. InitProperties replaces the initial empty
    ''' collection with the result of the chosen preparation routine, which may be Nothing. Code
    ''' that indexes it first casts it to XPCollectionSun(Of tReviznaSpravaKapitoly).
    ''' </summary>
    Private RevSpravaCollection = New XPCollectionSun(Of tReviznaSpravaKapitoly)

    ''' <summary>
    ''' Template texts found by the last UrobKolekciuTextReviz call. Each overload replaces it with
    ''' a new query collection.
    ''' </summary>
    Dim collVzorText = New XPCollectionSun()
    Dim collDelete = New XPCollectionSun(Of tTextReviznejSpravy)

    ''' <summary>
    ''' Session of the current inspection when there is one, otherwise a new unit of work created
    ''' from the application's configured type. All template-text queries run on it.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkSun
    ''' <summary>
    ''' Devices covered by the report: either the one device or every device of the bulk record's
    ''' device group.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    ''' <summary>
    ''' Inspections covered by the report: either the one inspection or every inspection of the bulk
    ''' record. The bulk preparation routine receives this collection.
    ''' </summary>
    Private EditCollectionPrehliadky As XPCollectionSun
    Private EditCollectionTexty As XPCollectionSun
    Private EditObject As XPObjectObneDor


    ''' <summary>
    ''' Device whose kind, electrical type and report category drive the template queries. In bulk
    ''' mode it is the first device of the group.
    ''' </summary>
    Dim lAktualneZariadenie As tZariadenie
    Dim lAktualnyText As tTextReviznejSpravy


    ''' <summary>
    ''' Create a new instance for a XtraForm descendant by Designer perhaps
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' InitProperties touches the form's controls, so it must run after InitializeComponent. In
        ' design mode no data is loaded.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Create a new instance for a XtraForm descendant
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Create a new instance for a XtraForm descendant
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal FocusedRow As XPObjectObneDor)
        MyBase.New(lAplikaciaWin)

        ' FocusedRow is converted to tPrehliadka here. The device and the elevator flag are taken
        ' from it before the form's components are created.
        lAktualnaPrehliadka = FocusedRow
        lAktualneZariadenie = lAktualnaPrehliadka.Zariadenie
        If lAktualneZariadenie.Skupina IsNot Nothing AndAlso lAktualneZariadenie.Skupina.KategReviznejSpravy IsNot Nothing Then
            ' The nested checks keep Nazov from being read when the device has no group or the
            ' group has no report category.
            If lAktualneZariadenie.Skupina.KategReviznejSpravy.Nazov.Equals("Kat.:Výťah") Then jeVytah = True
        End If

        InitializeComponent()

        ' Each of these collections holds just the one device or inspection, in that object's own
        ' session.
        EditCollection = New XPCollectionSun(lAktualneZariadenie.Session, lAktualneZariadenie.GetType, False)
        EditCollection.Add(lAktualneZariadenie)


        EditCollectionPrehliadky = New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType, False)
        EditCollectionPrehliadky.Add(lAktualnaPrehliadka)

        EditCollectionTexty = New XPCollectionSun(lAktualnaPrehliadka.Session, GetType(tTextReviznejSpravy), True)

        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Create a new instance for a XtraForm descendant
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal FocusedRow As XPObjectObneDor, ByVal jeHromadnaPrehliadka As Boolean)
        MyBase.New(lAplikaciaWin)

        ' FocusedRow is converted to the bulk inspection record. Its device group and its
        ' inspections supply everything else.
        lHromadnaPrehliadka = FocusedRow
        Dim lAktualneSkupinaZariadeni = lHromadnaPrehliadka.SkupinaZariadeni

        ' With no devices, or later with no inspections, the constructor warns and returns before
        ' InitializeComponent. In that case neither the form's components nor InitProperties are
        ' set up.
        If lAktualneSkupinaZariadeni.Zariadenia.Count = 0 Then
            Info.Vystraha("Neexistuje žiadne zariadenie priradené k hromadnej prehliadke !")
            Return
        End If

        ' The first device of the group stands for all of them when the elevator flag and the
        ' template texts are decided.
        lAktualneZariadenie = lAktualneSkupinaZariadeni.Zariadenia(0)
        If lAktualneZariadenie.Skupina IsNot Nothing AndAlso lAktualneZariadenie.Skupina.KategReviznejSpravy IsNot Nothing Then
            If lAktualneZariadenie.Skupina.KategReviznejSpravy.Nazov.Equals("Kat.:Výťah") Then jeVytah = True
        End If

        If lHromadnaPrehliadka.Prehliadky.Count = 0 Then
            Info.Vystraha("Neexistuje žiadna prehliadka typu '" & lHromadnaPrehliadka?.DruhPrehliadky?.Nazov & "' !")
            Return
        End If

        ' The first inspection becomes the current one. Its session, report state and kind of
        ' inspection are used for the whole bulk report.
        lAktualnaPrehliadka = lHromadnaPrehliadka.Prehliadky(0)

        InitializeComponent()

        EditCollection = New XPCollectionSun(lAktualneZariadenie.Session, lAktualneZariadenie.GetType, False)

        ' Unlike the single-inspection constructor, this adds every device of the group and every
        ' inspection of the bulk record.
        For Each lZariadenie As tZariadenie In lAktualneSkupinaZariadeni.Zariadenia
            EditCollection.Add(lZariadenie)
        Next

        EditCollectionPrehliadky = New XPCollectionSun(lAktualnaPrehliadka.Session, lAktualnaPrehliadka.GetType, False)

        For Each lPrehliadka As tPrehliadka In lHromadnaPrehliadka.Prehliadky
            EditCollectionPrehliadky.Add(lPrehliadka)
        Next

        EditCollectionTexty = New XPCollectionSun(lAktualnaPrehliadka.Session, GetType(tTextReviznejSpravy), True)

        ' Set before InitProperties, which reads it to choose the bulk preparation routine.
        jeHromadnaRS = jeHromadnaPrehliadka

        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Builds the report chapters and fills the editor, in this order: choose the session, choose
    ''' one of three preparation routines, and stop and close when no chapters come back. It then
    ''' appends either each chapter's editable column or, for a saved or closed report, each
    ''' chapter's stored Rtf or Docx content.
    ''' </summary>
    Private Sub InitProperties()
        Me.BarButtonItemRefresh.Visibility = BarItemVisibility.Never

        If lAktualnaPrehliadka IsNot Nothing Then
            EditUnitOfWork = lAktualnaPrehliadka.Session
        Else
            ' Reached when no inspection is set, as in the designer-style constructors. A unit of
            ' work of the type set in the shared app data is then created with AplikaciaData as
            ' its argument.
            EditUnitOfWork = Activator.CreateInstance(AplikaciaData.SpolocneAppData.TypUow, AplikaciaData)
        End If

        If jeHromadnaRS Then
            ' The bulk routine receives the whole inspection collection and the bulk record. The
            ' single routines receive the current inspection, False and Nothing.
            RevSpravaCollection = PripravHromadnuReviznuSpravu.PripravKapitoly(EditUnitOfWork, AplikaciaData, EditCollectionPrehliadky, lHromadnaPrehliadka)
        Else
            If jeVytah Then
                RevSpravaCollection = PripravReviznuSpravuVytah.am(AplikaciaData, lAktualnaPrehliadka, False, Nothing)
            Else
                RevSpravaCollection = PripravReviznuSpravu.PripravReviznuSpravu(AplikaciaData, lAktualnaPrehliadka, False, Nothing)
            End If
        End If


        ' Nothing from the routine means there is no report, so the form closes. The Return below
        ' keeps the rest of the method from using the missing collection.
        If RevSpravaCollection Is Nothing Then
            existujeRS = False
            Me.Close()

        Else
            existujeRS = True
        End If


        If RevSpravaCollection Is Nothing Then Return

        'Sprava uz je v archive, nie je editacia

        Dim lRSSchvalena As Boolean = False

        ' A saved (Uložená) or closed (Uzavretá) report counts as approved, so its chapters come
        ' from stored content instead of the editable column.
        If lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uložená Or lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            lRSSchvalena = True

        End If

        ' Helper editor that is never shown. Its document is what gets written to the RTF files in
        ' the loop below.
        Dim lRSRichEditFinal As New Fw.Win.bRichEditControl
        Dim lColumnName As String = String.Empty

        ' The font is set on both the default character properties and the first paragraph style,
        ' so appended text and new paragraphs use the same face and size.
        With Me.UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
            .LayoutUnit = DocumentLayoutUnit.Pixel
            .Document.DefaultCharacterProperties.FontName = "Times New Roman"
            .Document.ParagraphStyles.Item(0).FontName = "Times New Roman"
            If jeVytah Then
                .Document.DefaultCharacterProperties.FontSize = 10
                .Document.ParagraphStyles.Item(0).FontSize = 10
            Else
                .Document.DefaultCharacterProperties.FontSize = 11
                .Document.ParagraphStyles.Item(0).FontSize = 11
            End If


            ' One pass per chapter. Example: with three chapters and an unapproved report, the
            ' editable column of chapters 0, 1 and 2 is appended in that order.
            For c As Integer = 0 To RevSpravaCollection.Count - 1
                ' GetColumnNameOfRS(0) gives the same name on every pass. Each chapter's value is
                ' read late bound through GetMemberValue.
                lColumnName = VtzHelper.GetColumnNameOfRS(0)
                If Not (lRSSchvalena) Then
                    lRSRichEditFinal.ParagraphFormatting()
                    .Document.AppendRtfText(CType(RevSpravaCollection, XPCollectionSun(Of tReviznaSpravaKapitoly))(c).GetMemberValue(lColumnName))
                End If

                ' The earlier file for this chapter index is removed first. For indexes that the
                ' condition below skips, no old file is left behind.
                If File.Exists(System.IO.Path.Combine(LayNew.Cesta, c & "_" & EnumDruhTextu.Hlavicka_Uvod & "_RevSprava.rtf")) Then
                    File.Delete(System.IO.Path.Combine(LayNew.Cesta, c & "_" & EnumDruhTextu.Hlavicka_Uvod & "_RevSprava.rtf"))
                End If
                ' Because lColumnName is the same for the whole loop, a column named "Uvod" means
                ' only file 0 is written. Save, Lock and Refresh read file 0 back under a name
                ' built from GetColumnNameOfRS(EnumDruhTextu.Hlavicka_Uvod), so both name forms must
                ' give the same file.
                If c = 0 Or lColumnName <> "Uvod" Then lRSRichEditFinal.Document.SaveDocument(Path.Combine(LayNew.Cesta, c & "_" & EnumDruhTextu.Hlavicka_Uvod & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            Next


            ' For an editable report, the visible editor is formatted and its links are created
            ' and updated, unless the global setting NovyVyberSablon is on.
            If Not (lRSSchvalena) Then
                If Not (CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVyberSablon) Then
                    .ParagraphFormatting()
                    .CreateLinks()
                    .UpdateLinks()
                End If

            Else
                ' Approved report: each chapter's stored content is loaded in RTF or OpenXML form,
                ' depending on the user setting VtzSablonyFormat.
                For c As Integer = 0 To RevSpravaCollection.Count - 1

                    If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSablonyFormat = 0 Then
                        .Document.AppendRtfText(CType(RevSpravaCollection, XPCollectionSun(Of tReviznaSpravaKapitoly))(c).GetMemberValue("Rtf"))
                    Else
                        ' Assigning OpenXmlBytes loads the bytes as the whole document rather than
                        ' appending them, unlike AppendRtfText above.
                        .Document.OpenXmlBytes = CType(RevSpravaCollection, XPCollectionSun(Of tReviznaSpravaKapitoly))(c).GetMemberValue("Docx")
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Thin wrapper over SpolFun.BindXpoLookup that passes 0 as its last argument.
    ''' </summary>
    Public Sub BindXpoLookup(ByVal lLookUpEdit As LookUpEdit, ByVal lDisplayMember As String,
                                ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce() As String, ByVal lEditCollection As XPCollectionSun)

        Fw.Win.SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, 0)
    End Sub

    Private Sub FieldsFromParent()
        Dim lEnumDruhVtz As EnumDruhVTZ
        Dim lEnumTypCiselnika As EnumTypCiselnika
        lEnumTypCiselnika = New EnumTypCiselnika

        If lAktualneZariadenie IsNot Nothing Then
            lEnumDruhVtz = CType(lAktualneZariadenie.DruhVtz, EnumDruhVTZ)

            If lAktualneZariadenie.Skupina IsNot Nothing Then
            End If
            If lEnumDruhVtz = EnumDruhVTZ.Elektrické Then
                lEnumTypCiselnika = (CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke)
                If DataSpolFun.MaHodnotu(lEnumTypCiselnika) Then
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chooses which template-text query to run from three checkboxes: electrical type, group
    ''' category and kind of inspection. This six-argument form covers every combination and hands
    ''' off to the narrower overloads. The electrical-type box only counts when the device is
    ''' electrical and eTez has a value.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal eTez As EnumTypCiselnika, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal druhPrehliadky As tDruhPrehliadky,
                                         ByVal sortProp As SortProperty, Optional druhTextu As EnumDruhTextu = EnumDruhTextu.Hlavicka_Uvod)
        ' Example: an electrical device with a set type and all three boxes ticked runs the full
        ' query below. With only the inspection-kind box cleared, the call goes to the overload
        ' that filters by type, category and an empty DruhPrehliadky.
        Dim vParametricke = False
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) Then vParametricke = True
        End If

        If vParametricke = True AndAlso Me.BCheckEditTypElektrickehoZariadenia.EditValue = True Then
            If Me.BCheckEditSkupinaDruh.EditValue = True Then
                If Me.BCheckEditDruhPrehliadky.EditValue = True Then
                    If String.IsNullOrEmpty(druhTextu) Then
                        ' Without the DruhTextu condition, texts of every kind of text match. eTez
                        ' is compared by its enum name through ToString.
                        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND TypZariadeniaElektricke = ? AND DruhPrehliadky = ?",
                                                     druhVtz, skupina, eTez.ToString, druhPrehliadky), sortProp)
                    Else
                        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND TypZariadeniaElektricke = ? AND DruhPrehliadky = ? AND DruhTextu = ?",
                                           druhVtz, skupina, eTez.ToString, druhPrehliadky, druhTextu), sortProp)
                    End If
                Else
                    ' Category box on and inspection box off: the call falls to the overload that
                    ' matches the category with no kind of inspection.
                    UrobKolekciuTextReviz(druhVtz, eTez, skupina, sortProp, druhTextu)
                End If
            Else
                If Me.BCheckEditDruhPrehliadky.EditValue = True Then
                    ' Type still counts but category does not: the overload filters by kind of
                    ' inspection with an empty category.
                    UrobKolekciuTextReviz(druhVtz, eTez, druhPrehliadky, sortProp, druhTextu)
                Else
                    ' Only the type counts: the overload requires both category and kind of
                    ' inspection to be empty.
                    UrobKolekciuTextReviz(druhVtz, eTez, sortProp, druhTextu)
                End If
            End If
        Else
            ' Type box off or no electrical type: each overload called from here requires
            ' TypZariadeniaElektricke = 0, so only texts without an electrical type match.
            If Me.BCheckEditSkupinaDruh.EditValue = True Then
                If Me.BCheckEditDruhPrehliadky.EditValue = True Then
                    UrobKolekciuTextReviz(druhVtz, skupina, druhPrehliadky, sortProp, druhTextu)
                Else
                    UrobKolekciuTextReviz(druhVtz, skupina, sortProp, druhTextu)
                End If
            Else
                If Me.BCheckEditDruhPrehliadky.EditValue = True Then
                    UrobKolekciuTextReviz(druhVtz, druhPrehliadky, sortProp, druhTextu)
                Else
                    UrobKolekciuTextReviz(druhVtz, sortProp, druhTextu)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Category and kind of inspection, no electrical type: TypZariadeniaElektricke must be 0 and
    ''' DruhTextu must match.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal druhPrehliadky As tDruhPrehliadky,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy = ? AND DruhPrehliadky = ? AND DruhTextu = ?",
                                                           druhVtz, skupina, druhPrehliadky, druhTextu), sortProp)
    End Sub

    ''' <summary>
    ''' Category without kind of inspection. For electrical devices whose type is Vyhynute or
    ''' Nedefinovane, the type is added as a filter. In every other case the type column is ignored,
    ''' so texts of any electrical type match.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal eTez As EnumTypCiselnika, ByVal skupina As tCisKategoriaReviznejSpravy,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) AndAlso (eTez = EnumTypCiselnika.Vyhynute Or eTez = EnumTypCiselnika.Nedefinovane) Then
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND TypZariadeniaElektricke = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                       druhVtz, skupina, eTez.ToString, druhTextu), sortProp)
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                       druhVtz, skupina, druhTextu), sortProp)
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                           druhVtz, skupina, druhTextu), sortProp)


        End If
    End Sub

    ''' <summary>
    ''' Category only, for texts that have no electrical type and no kind of inspection.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal skupina As tCisKategoriaReviznejSpravy,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy = ? AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                           druhVtz, skupina, druhTextu), sortProp)
    End Sub

    ''' <summary>
    ''' Kind of inspection without category. Type filtering follows the same Vyhynute or
    ''' Nedefinovane rule as the category overload above.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal eTez As EnumTypCiselnika, ByVal druhPrehliadky As tDruhPrehliadky,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) AndAlso (eTez = EnumTypCiselnika.Vyhynute Or eTez = EnumTypCiselnika.Nedefinovane) Then
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND TypZariadeniaElektricke = ? AND DruhPrehliadky = ? AND DruhTextu = ?",
                                                       druhVtz, eTez.ToString, druhPrehliadky, druhTextu), sortProp)
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?",
                                                       druhVtz, druhPrehliadky, druhTextu), sortProp)
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?",
                                                           druhVtz, druhPrehliadky, druhTextu), sortProp)
        End If
    End Sub

    ''' <summary>
    ''' Kind of inspection only, requiring an empty category and electrical type 0.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal druhPrehliadky As tDruhPrehliadky,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy IS NULL AND DruhPrehliadky = ? AND DruhTextu = ?",
                                                           druhVtz, druhPrehliadky, druhTextu), sortProp)
    End Sub

    ''' <summary>
    ''' Neither category nor kind of inspection: both must be empty on the text. The type is added
    ''' only for electrical devices of type Vyhynute or Nedefinovane.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal eTez As EnumTypCiselnika,
                                         ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        If druhVtz = EnumDruhVTZ.Elektrické Then
            If DataSpolFun.MaHodnotu(eTez) AndAlso (eTez = EnumTypCiselnika.Vyhynute Or eTez = EnumTypCiselnika.Nedefinovane) Then
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                       druhVtz, eTez.ToString, druhTextu), sortProp)
            Else
                collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                       druhVtz, druhTextu), sortProp)
            End If
        Else
            collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                           druhVtz, druhTextu), sortProp)
        End If
    End Sub

    ''' <summary>
    ''' Least specific query: only the kind of device and the kind of text, with no type, category
    ''' or kind of inspection on the text.
    ''' </summary>
    Public Sub UrobKolekciuTextReviz(ByVal druhVtz As EnumDruhVTZ, ByVal sortProp As SortProperty, ByVal druhTextu As EnumDruhTextu)
        collVzorText = New XPCollectionSun(EditUnitOfWork, GetType(tTextReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = 0 AND KategReviznejSpravy IS NULL AND DruhPrehliadky IS NULL AND DruhTextu = ?",
                                                           druhVtz, druhTextu), sortProp)
    End Sub

    ''' <summary>
    ''' Loads introduction templates sorted by ascending KapitolaCislo. When druhVtz has no value
    ''' nothing is queried, and collVzorText stays as it was.
    ''' </summary>
    Public Sub BindujVzoroveTexty(ByVal druhVtz As EnumDruhVTZ, ByVal eTez As EnumTypCiselnika, ByVal skupina As tCisKategoriaReviznejSpravy, ByVal druhPrehliadky As tDruhPrehliadky)
        Dim sortProp = New SortProperty("KapitolaCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)


        If Not (DataSpolFun.MaHodnotu(druhVtz)) Then Return

        UrobKolekciuTextReviz(druhVtz, eTez, skupina, druhPrehliadky, sortProp, EnumDruhTextu.Hlavicka_Uvod)

        If collVzorText Is Nothing Then Return
    End Sub

    ''' <summary>
    ''' Derives the electrical type from the current device and reloads the templates.
    ''' Non-electrical devices, and electrical ones without a type, pass 0 as the type.
    ''' </summary>
    Public Sub RefreshVzorText()
        Dim lEnumDruhVtz As EnumDruhVTZ
        Dim lEnumTypCiselnika As EnumTypCiselnika
        lEnumTypCiselnika = New EnumTypCiselnika

        If lAktualneZariadenie IsNot Nothing Then

            lEnumDruhVtz = CType(lAktualneZariadenie.DruhVtz, EnumDruhVTZ)

            If lEnumDruhVtz = EnumDruhVTZ.Elektrické Then
                ' This cast requires every electrical device to be a tVtzZariadenieElektricke.
                lEnumTypCiselnika = CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(lEnumTypCiselnika) Then
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, lEnumTypCiselnika, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                Else
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                End If
            Else
                BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Ticks all three filter boxes first, so BindujVzoroveTexty takes the most specific query
    ''' path, and the boxes stay ticked afterwards. With no current device, the previous
    ''' collVzorText is returned, which at first is the empty collection from the field initializer.
    ''' </summary>
    Public Function VratCollectionVzorText() As XPCollectionSun
        Dim lEnumDruhVtz As EnumDruhVTZ
        Dim lEnumTypCiselnika As EnumTypCiselnika
        lEnumTypCiselnika = New EnumTypCiselnika
        Dim lCollection As XPCollectionSun = Nothing


        Me.BCheckEditTypElektrickehoZariadenia.EditValue = True
        Me.BCheckEditSkupinaDruh.EditValue = True
        Me.BCheckEditDruhPrehliadky.EditValue = True

        If lAktualneZariadenie IsNot Nothing Then

            lEnumDruhVtz = CType(lAktualneZariadenie.DruhVtz, EnumDruhVTZ)

            If lEnumDruhVtz = EnumDruhVTZ.Elektrické Then
                lEnumTypCiselnika = CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
                If DataSpolFun.MaHodnotu(lEnumTypCiselnika) Then
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, lEnumTypCiselnika, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                Else
                    BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
                End If

            Else
                BindujVzoroveTexty(lAktualneZariadenie.DruhVtz, 0, lAktualneZariadenie.Skupina.KategReviznejSpravy, lAktualnaPrehliadka.DruhPrehliadky)
            End If

        End If

        lCollection = CType(collVzorText, XPCollectionSun)

        Return lCollection
    End Function

    ''' <summary>
    ''' Clears all three filter boxes, which leaves later six-argument queries on the least specific
    ''' paths. It returns Nothing.
    ''' </summary>
    Public Function VratCollectionSpolocneTexty() As XPCollectionSun
        Dim lEnumDruhVtz As EnumDruhVTZ

        Dim VratCollectionOpatreniaVzorText As XPCollectionSun = Nothing
        Dim sortProp = New SortProperty("KapitolaCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)

        Me.BCheckEditTypElektrickehoZariadenia.EditValue = False
        Me.BCheckEditSkupinaDruh.EditValue = False
        Me.BCheckEditDruhPrehliadky.EditValue = False

        If lAktualneZariadenie IsNot Nothing Then

            lEnumDruhVtz = CType(lAktualneZariadenie.DruhVtz, EnumDruhVTZ)

            If DataSpolFun.MaHodnotu(lEnumDruhVtz) Then
            End If

        End If

        Return VratCollectionOpatreniaVzorText
    End Function

    Private Sub BCheckEditTypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditTypElektrickehoZariadenia.EditValueChanged
    End Sub

    Private Sub BCheckEditSkupinaDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSkupinaDruh.EditValueChanged
    End Sub

    Private Sub BCheckEditDruhPrehliadky_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhPrehliadky.EditValueChanged
    End Sub

    ''' <summary>
    ''' Rebuilds the final report tab from the introduction file saved by InitProperties and
    ''' discards the editor's current content. BeginUpdate and EndUpdate bracket the delete and the
    ''' append, so the editor redraws once.
    ''' </summary>
    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        Dim answer As Integer = MsgBox("Chcete aktualizovať obsah záložky 'Výsledná revízna správa' z ostatných záložiek ? POZOR : Zmeny v záložke 'Výsledná revízna správa' sa stratia.", vbYesNo, "Aktualizácia obsahu RS")
        If answer <> vbYes Then Return

        With UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
            .Document.BeginUpdate()

            .Document.SelectAll()
            .Document.Delete(.Document.Range)

            Dim lRSRichEditFinal = New bRichEditControl
            Dim lColumnName As String = String.Empty

            lColumnName = VtzHelper.GetColumnNameOfRS(EnumDruhTextu.Hlavicka_Uvod)

            ' The file name uses GetColumnNameOfRS(Hlavicka_Uvod), the same form that Save and
            ' Lock read. If the file is missing, the editor stays empty.
            If File.Exists(System.IO.Path.Combine(LayNew.Cesta, "0" & "_" & lColumnName & "_RevSprava.rtf")) Then
                lRSRichEditFinal.LoadDocument(System.IO.Path.Combine(LayNew.Cesta, "0" & "_" & lColumnName & "_RevSprava.rtf"))
                .Document.AppendRtfText(lRSRichEditFinal.Document.RtfText)
            End If

            ' Unlike InitProperties, this creates links but does not update them.
            .ParagraphFormatting()
            .CreateLinks()

            lRSRichEditFinal.Dispose()

            .Document.EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Refreshes the grid that opened this form and puts the focus back on the row that had it. The
    ''' row is restored by its handle, so if the refresh changes row order, a different record may
    ''' end up selected.
    ''' </summary>
    Private Sub RefreshAndSetFocus()
        If GridFormParam.VolajuciPrvok IsNot Nothing Then
            Dim lSelectedRowIndex As Integer
            Dim lUPGridIface As Fw.Win.uPanelGrid
            Dim lGridPrehliadka As GridPrehliadky
            Dim lGridPrehliadkaVTZ As GridPrehliadkaVTZ
            Dim lUPanelGridPrehliadky As uPanelGridPrehliadky
            Dim lUPanelGridHromadnePrehliadky As uPanelGridHromadnePrehliadky
            ' Types are compared exactly with GetType Is, so subclasses of these grids fall to the
            ' final Else branch and its cast to uPanelGrid.
            If GridFormParam.VolajuciPrvok.GetType Is GetType(GridPrehliadky) Then
                lGridPrehliadka = CType(GridFormParam.VolajuciPrvok, GridPrehliadky)
                lUPGridIface = lGridPrehliadka.GridPanel
                lSelectedRowIndex = lUPGridIface.GridView.FocusedRowHandle
                lUPGridIface.RefreshGrid()
                lUPGridIface.GridView.ClearSelection()
                lUPGridIface.GridView.FocusedRowHandle = lSelectedRowIndex
                lUPGridIface.GridView.SelectRow(lSelectedRowIndex)
            ElseIf GridFormParam.VolajuciPrvok.GetType Is GetType(GridPrehliadkaVTZ) Then
                lGridPrehliadkaVTZ = CType(GridFormParam.VolajuciPrvok, GridPrehliadkaVTZ)
                lUPGridIface = lGridPrehliadkaVTZ.GridPanel
                lSelectedRowIndex = lUPGridIface.GridView.FocusedRowHandle
                lUPGridIface.RefreshGrid()
                lUPGridIface.GridView.ClearSelection()
                lUPGridIface.GridView.FocusedRowHandle = lSelectedRowIndex
                lUPGridIface.GridView.SelectRow(lSelectedRowIndex)
            ElseIf GridFormParam.VolajuciPrvok.GetType Is GetType(EditElektricke) Then
                lUPGridIface = CType(GridFormParam.VolajuciPrvok, EditElektricke).GridPanel
            Else
                lUPGridIface = CType(GridFormParam.VolajuciPrvok, Fw.Win.uPanelGrid)
                ' Child panel 0 is checked for single inspections. Child panel 1, for bulk
                ' inspections, is only checked when panel 0 is of another type.
                If lUPGridIface.ChildPanels(0).GetType Is GetType(uPanelGridPrehliadky) Then
                    lUPanelGridPrehliadky = CType(lUPGridIface.ChildPanels(0), uPanelGridPrehliadky)
                    lSelectedRowIndex = lUPanelGridPrehliadky.GridView.FocusedRowHandle
                    lUPGridIface.RefreshGrid()
                    lUPanelGridPrehliadky.GridView.ClearSelection()
                    lUPanelGridPrehliadky.GridView.FocusedRowHandle = lSelectedRowIndex
                    lUPanelGridPrehliadky.GridView.SelectRow(lSelectedRowIndex)
                ElseIf lUPGridIface.ChildPanels(1).GetType Is GetType(uPanelGridHromadnePrehliadky) Then
                    lUPanelGridHromadnePrehliadky = CType(lUPGridIface.ChildPanels(1), uPanelGridHromadnePrehliadky)
                    lSelectedRowIndex = lUPanelGridHromadnePrehliadky.GridView.FocusedRowHandle
                    lUPGridIface.RefreshGrid()
                    lUPanelGridHromadnePrehliadky.GridView.ClearSelection()
                    lUPanelGridHromadnePrehliadky.GridView.FocusedRowHandle = lSelectedRowIndex
                    lUPanelGridHromadnePrehliadky.GridView.SelectRow(lSelectedRowIndex)

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Stores the edited report in the first chapter only: the whole editor as RTF in Rtf and as
    ''' plain text in Text, and the introduction file in the column named by GetColumnNameOfRS(0).
    ''' It then marks the report saved and commits through the chapter collection's session.
    ''' </summary>
    Private Sub BarButtonItemSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSave.ItemClick
        Dim lRSRichEdit = UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
        'TEXT
        If Not (IsNothing(RevSpravaCollection)) Then
            Dim lRSKapitola As tReviznaSpravaKapitoly = CType(RevSpravaCollection, XPCollectionSun(Of tReviznaSpravaKapitoly))(0)
            Dim lRSUvod As New Fw.Win.bRichEditControl

            lRSRichEdit.Document.BeginUpdate()
            ' The range from 0 to Range.End covers the entire document.
            lRSKapitola.SetMemberValue("Rtf", lRSRichEdit.Document.GetRtfText(lRSRichEdit.Document.CreateRange(0, lRSRichEdit.Document.Range.End.ToInt)))
            lRSKapitola.SetMemberValue("Text", lRSRichEdit.Document.GetText(lRSRichEdit.Document.CreateRange(0, lRSRichEdit.Document.Range.End.ToInt)))

            ' LoadDocument needs the introduction file that InitProperties wrote when the form
            ' opened.
            lRSUvod.Document.LoadDocument(Path.Combine(LayNew.Cesta, "0_" & VtzHelper.GetColumnNameOfRS(EnumDruhTextu.Hlavicka_Uvod) & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            lRSKapitola.SetMemberValue(VtzHelper.GetColumnNameOfRS(0), lRSUvod.Document.GetRtfText(lRSUvod.Document.CreateRange(0, lRSUvod.Document.Range.End.ToInt)))
            lRSUvod.Dispose()


            ' In bulk mode only the first inspection and the bulk record get the new state; the
            ' other inspections of the bulk keep theirs.
            lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uložená
            If jeHromadnaRS Then
                lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uložená
            End If


            ' Save followed by CommitChanges persists the chapters along with whatever else
            ' changed in that session.
            CType(RevSpravaCollection.Session, UnitOfWorkSun).Save(RevSpravaCollection)
            CType(RevSpravaCollection.Session, UnitOfWorkSun).CommitChanges()
            ' EndUpdate comes after the commit and pairs with the BeginUpdate above.
            lRSRichEdit.Document.EndUpdate()

            RefreshAndSetFocus()

        End If

    End Sub

    ''' <summary>
    ''' Deletes the report's chapters, resets the state to Žiadna and closes the form. The form
    ''' closes even when there is no chapter collection.
    ''' </summary>
    Private Sub BarButtonItemDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDelete.ItemClick
        Dim answer As Integer = MsgBox("Chcete vymazať obsah záložky 'Revízna správa' ? POZOR : Zmeny v záložke 'Výsledná revízna správa' sa stratia.", vbYesNo, "Vymazanie obsahu RS")
        If answer <> vbYes Then Return

        If Not (RevSpravaCollection Is Nothing) Then


            lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Žiadna
            If jeHromadnaRS Then
                lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Žiadna
            End If

            ' Delete marks every chapter in the collection for deletion, and CommitChanges writes
            ' that to the database.
            CType(RevSpravaCollection.Session, UnitOfWorkSun).Delete(RevSpravaCollection)
            CType(RevSpravaCollection.Session, UnitOfWorkSun).CommitChanges()

            RefreshAndSetFocus()

        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without committing anything, so editor content since the last save is not stored.
    ''' </summary>
    Private Sub BarButtonItemCancel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCancel.ItemClick
        Dim answer As Integer = MsgBox("Chcete zatvoriť Revíznu správu bez uloženia ? POZOR : Zmeny od posledného uloženia sa stratia.", vbYesNo, "Zatvorenie RS bez uloženia")
        If answer <> vbYes Then Return

        Me.Close()

    End Sub

    ''' <summary>
    ''' Finalizes the report. It stores the editor content as Save does and commits, then exports
    ''' the first chapter's RTF to a PDF, attaches the PDF to the inspection and marks the report
    ''' closed (Uzavretá). Nothing happens when there are no chapters.
    ''' </summary>
    Private Sub BarButtonItemLock_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLock.ItemClick
        Dim answer As Integer = MsgBox("Chcete finalizovať a zamknúť Revíznu správu ? POZOR : V zamknutej revíznej správe nie je možné robiť žiadne zmeny.", vbYesNo, "Uzavretie obsahu RS")
        If answer <> vbYes Then Return

        If RevSpravaCollection Is Nothing OrElse RevSpravaCollection.Count <= 0 Then Return

        'TEXT SCHVALENY
        Dim lRSKapitola As tReviznaSpravaKapitoly = CType(RevSpravaCollection, XPCollectionSun(Of tReviznaSpravaKapitoly))(0)

        Dim lRSUvod As New Fw.Win.bRichEditControl
        Dim lRSRichEdit As Fw.Win.bRichEditControl

        lRSRichEdit = UPanelTabReviznaSprava1.UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl
        lRSRichEdit.Document.BeginUpdate()

        lRSKapitola.SetMemberValue("Rtf", lRSRichEdit.Document.GetRtfText(lRSRichEdit.Document.CreateRange(0, lRSRichEdit.Document.Range.End.ToInt)))
        lRSKapitola.SetMemberValue("Text", lRSRichEdit.Document.GetText(lRSRichEdit.Document.CreateRange(0, lRSRichEdit.Document.Range.End.ToInt)))

        lRSUvod.Document.LoadDocument(Path.Combine(LayNew.Cesta, "0_" & VtzHelper.GetColumnNameOfRS(EnumDruhTextu.Hlavicka_Uvod) & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        lRSKapitola.SetMemberValue(VtzHelper.GetColumnNameOfRS(0), lRSUvod.Document.GetRtfText(lRSUvod.Document.CreateRange(0, lRSUvod.Document.Range.End.ToInt)))


        lRSRichEdit.UpdateLinks()
        lRSRichEdit.Refresh()

        lRSRichEdit.Document.EndUpdate()


        CType(RevSpravaCollection.Session, UnitOfWorkSun).Save(RevSpravaCollection)
        CType(RevSpravaCollection.Session, UnitOfWorkSun).CommitChanges()

        Dim lZariadenieDokumentacia As tZariadenieDokumentacia

        ' Chapter 0 is read again through BaseIndexer. From here on the chapter's own Prehliadka
        ' is used, and it replaces lAktualnaPrehliadka.
        lRSKapitola = RevSpravaCollection.BaseIndexer(0)
        If lRSKapitola Is Nothing Then Return

        lAktualnaPrehliadka = lRSKapitola.Prehliadka
        ' Documentation record for the device, created in the inspection's session, numbered with
        ' the report number and flagged to appear on the report.
        lZariadenieDokumentacia = New tZariadenieDokumentacia(CType(lAktualnaPrehliadka.Session, UnitOfWorkEcoSun))
        lZariadenieDokumentacia.Cislo = lAktualnaPrehliadka.CisloRevSpravy
        lZariadenieDokumentacia.Nazov = "Správa o odbornej činnosti"
        lZariadenieDokumentacia.Datum = Now
        ' The inspection is treated as tUloha to reach its device.
        lZariadenieDokumentacia.Zariadenie = CType(lAktualnaPrehliadka, tUloha).Zariadenie
        lZariadenieDokumentacia.UvadzatNaRS = True

        Dim lRich As New bRichEditControl
        lRich.RtfText = lRSKapitola.Rtf
        ' File name example: report number R5/7.1 gives ReviznaSpravaR5_7_1, then
        ' ReviznaSpravaR5_7_1.pdf, because the extension dot is added after the replacements. The
        ' name has no directory, so the PDF is written to the current working directory.
        Dim lPdfFile = "ReviznaSprava" & lAktualnaPrehliadka.CisloRevSpravy
        lPdfFile = Replace(lPdfFile, "/", "_")
        lPdfFile = Replace(lPdfFile, ".", "_")
        lPdfFile = lPdfFile & ".pdf"
        ' The PDF content is the RTF just stored in the chapter's Rtf, not the editor itself.
        lRich.ExportToPdf(lPdfFile)

        Dim lPriloha As New tPriloha(CType(lAktualnaPrehliadka.Session, UnitOfWorkEcoSun))
        lAktualnaPrehliadka.Prilohy.Add(lPriloha)
        lAktualnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá
        If jeHromadnaRS Then
            lHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá
        End If

        Dim CiselnaReviznaSpravaCislo As String = lAktualnaPrehliadka.CisloRevSpravy
        If CiselnaReviznaSpravaCislo IsNot Nothing Then
            ' The attachment number keeps at most the first 10 characters, so ABCDEFGHIJKL becomes
            ' ABCDEFGHIJ. A missing report number leaves Cislo unset.
            If CiselnaReviznaSpravaCislo.Length > 10 Then CiselnaReviznaSpravaCislo = CiselnaReviznaSpravaCislo.Substring(0, 10)
            lPriloha.Cislo = CiselnaReviznaSpravaCislo
        End If


        lPriloha.NazovSuboru = lPdfFile
        ' Bytes, size, hash and timestamps are read from the PDF exported above, so the export
        ' must come before these lines.
        lPriloha.Data = Subory.FileToByte(lPdfFile)
        Dim lFileInfo = New FileInfo(lPdfFile)
        lPriloha.Pripona = lFileInfo.Extension
        lPriloha.DatumPridania = Now
        lPriloha.DatumUlozenia = lFileInfo.LastWriteTime
        lPriloha.PovodnaCesta = lFileInfo.DirectoryName
        lPriloha.Velkost = lFileInfo.Length
        lPriloha.HashCode = Subory.Hash(lPdfFile)
        lPriloha.Popis = "Revízna správa vygenerovaná automatizovane cez aplikáciu ObneDor.VTZ"

        lPriloha.SaveAndCommit()


        RefreshAndSetFocus()
        Me.Close()

    End Sub

End Class
End Namespace
