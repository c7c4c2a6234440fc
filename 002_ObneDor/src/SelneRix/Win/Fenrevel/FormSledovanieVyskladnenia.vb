' Shows delivery documents as tiles on a kanban board and lets the user move them between stages
' or act on a single document. The board's columns come from the names of the Kat6 categories for
' movement type VE, in row order. The tiles come from the VE documents whose DL flag is true and
' whose Kategoria6 is set. Dragging a tile to another column, or pressing one of its context
' buttons, changes the document through the form's single unit of work and then reloads the whole
' collection. Load must fill the data before it adds the groups. Option Compare Text makes every
' string comparison in the file ignore case, including the element-name lookup and the Select Case
' on button names.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.IO

Namespace SelneRix.Win.Fenrevel
Public Class FormSledovanieVyskladnenia
    Inherits bXtraForm

    ''' <summary>
    ''' Created only by the constructor that takes the application, and shared by the column query,
    ''' the document collection, category lookups, commits and the PDF export. The parameterless
    ''' designer constructor leaves it Nothing.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkSelneRix
    Private Overloads ReadOnly Property AWE As AplikaciaWinSelneRix
        Get
            Return DirectCast(AplikaciaWin, AplikaciaWinSelneRix)
        End Get
    End Property
    Private Overloads ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' Set when a drag starts and read when the tile is dropped. It is not cleared afterwards, so
    ''' it always holds the last dragged document.
    ''' </summary>
    Private DokladDragDrop As tDokladVE
    Private _Stlpce As List(Of String)
    Private Overloads ReadOnly Property Stlpce As List(Of String)
        Get
            ' Loaded on first use and cached for the life of the form. Refreshing the data does
            ' not reload the columns, so a category added later appears only in a newly opened
            ' form.
            If _Stlpce Is Nothing Then
                _Stlpce = New List(Of String)
                Dim Zoznam = New XPQuery(Of tKategoriaDokladu)(Uow)
                _Stlpce.AddRange(Zoznam.
                    Where(Function(k) k.TypPohybu = eTpoh.VE AndAlso k.Kategoria = eKategoriaDokladu.Kat6).
                    OrderBy(Function(k) k.iPoradieRiadku).
                    Select(Function(k) k.Nazov))
            End If
            Return _Stlpce
        End Get
    End Property

    Private _Doklady As XPCollection(Of tDokladVE)
    Private Overloads ReadOnly Property Doklady(Optional pNacitat As Boolean = False) As XPCollection(Of tDokladVE)
        Get
            ' Passing True builds a new collection, so rebinding the grid re-reads the database.
            ' The property names in the criteria come from NameOf, so renaming a property carries
            ' over into the query.
            If _Doklady Is Nothing OrElse pNacitat Then _Doklady = New XPCollection(Of tDokladVE)(Uow, CriteriaOperator.Parse(String.Format("({0} = True) And (Not IsNull({1}))",
                                                                                                                                           NameOf(tDokladVE.DL),
                                                                                                                                           NameOf(tDokladVE.Kategoria6))))
            Return _Doklady
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        InitializeComponent()
        Uow = New UnitOfWorkSelneRix(ADE)
    End Sub

#Region "Inicializacia"

    Private Sub InicializaciaData()
        GridControlVyskladnenie.DataSource = Doklady()
    End Sub

    Private Sub InicializaciaDesign()
        ' Adds one kanban group per category name, in the order the query returned them. A tile
        ' lands in the group whose GroupValue equals its group column value.
        For Each k In Stlpce
            Dim KanbanGroup = New KanbanGroup() With {
                .GroupValue = k
                }
            TileViewVyskladnenie.OptionsKanban.Groups.Add(KanbanGroup)
        Next
    End Sub

#End Region

#Region "Metody"

    Private Sub DataObnovit()
        GridControlVyskladnenie.DataSource = Doklady(True)
    End Sub

    Private Sub ZmenKategoria6(pDoklad As tDokladVE, pKategoria As String)
        ' Finds the target category by its name, Kat6 and VE. A name that matches nothing makes
        ' the method return without changing or saving anything.
        Dim Kategoria = Uow.FindObject(Of tKategoriaDokladu)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?) And ({2} = ?)",
                                                                                                   NameOf(tKategoriaDokladu.Nazov),
                                                                                                   NameOf(tKategoriaDokladu.Kategoria),
                                                                                                   NameOf(tKategoriaDokladu.TypPohybu)),
                                                                                            pKategoria,
                                                                                            eKategoriaDokladu.Kat6,
                                                                                            eTpoh.VE))
        If Kategoria Is Nothing Then Return
        Me.UseWaitCursor = True
        pDoklad.Kategoria6 = Kategoria
        ' Application logic is switched off only for this one save and switched back on right
        ' after the commit.
        pDoklad.AplikacnaLogikaVypnuta = True
        pDoklad.SaveAndCommit()
        pDoklad.AplikacnaLogikaVypnuta = False
        ' Reloads so the tile is shown in its new column from the committed data rather than from
        ' the drag.
        DataObnovit()

        Me.UseWaitCursor = False
    End Sub

    Private Sub ZmenPoznamka(pDoklad As tDokladVE)
        ' Opens the rich text editor on the document's Poznamka member, with commit enabled.
        Dim V As EditDetailParametre = New EditDetailParametre With {
            .Commit = True,
            .UseMyUow = True,
            .AplikaciaWin = AWE,
            .EditObject = pDoklad,
            .EditObjectType = pDoklad.GetType(),
            .EditMod = EditMod.emNovy,
            .PomocnyObjekt = "Poznamka"
            }
        Dim EditRtf As EditRtf = New EditRtf(V)
        EditRtf.ShowDialog()
    End Sub

    Private Sub ZobrazPolozky(pDoklad As tDokladVE)
        Dim GridDokladPolozky As GridDokladPolozky = New GridDokladPolozky(AWE, Me, pDoklad)
        GridDokladPolozky.ShowDialog()
    End Sub

    Private Sub TlacDoklad(pDoklad As tDokladVE)
        ' Receives the error text from TlacPdf through its ByRef parameter.
        Dim Cesta As String = Nothing
        Dim CestaPreZostavy As String = ADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
        ' Printing needs both a report folder and a configured printer. Either one missing stops
        ' the method with a warning before any PDF is exported.
        If CestaPreZostavy.IsEmpty() Then
            Info.Vystraha("Nie je definovaná cesta pre ukladanie zostáv!")
            Return
        End If
        If ADE.Nastavenia.GlobalOasis.Tlaciaren.IsEmpty() Then
            Info.Vystraha("Nie je definovaná tlačiareň!")
            Return
        End If
        Dim VytlacitSubor = ExportPdfDoklad(pDoklad, CestaPreZostavy)
        ' When the export produced no file, the method stops without a message.
        If VytlacitSubor Is Nothing OrElse Not VytlacitSubor.Exists Then Return

        If Not TlacPdf(VytlacitSubor, ADE.Nastavenia.GlobalOasis.Tlaciaren, Cesta) Then
            Info.Vystraha($"Chyba pri tlači: {Cesta}!")
        End If
    End Sub

    Private Function ExportPdfDoklad(pDoklad As tDokladVE, pCesta As String) As FileInfo
        ' The file name is fixed, so each print writes over the previous label in the report
        ' folder.
        Dim SuborPdf As FileInfo = New FileInfo(Path.Combine(pCesta, "Tlač štítku.pdf"))
        ' False keeps the collection from loading anything on its own, so the panel sees only the
        ' one added document as its data.
        Dim XpCollection As XPCollection(Of tDokladVE) = New XPCollection(Of tDokladVE)(Uow, False)
        XpCollection.Add(pDoklad)
        Dim _PanelGridDokladFakturaMaloobchod As uPanelGridVe = New uPanelGridVe
        With _PanelGridDokladFakturaMaloobchod
            .oAplikaciaWin = AWE
            .oAplikaciaData = ADE
            .Uow = Uow
            .PomObjectType = GetType(tDokladVE)
        End With
        _PanelGridDokladFakturaMaloobchod.InitAsParent(XpCollection, Nothing, AWE, False, False, Nothing)
        ' Asks for a report with data over the selected grid records, written to the folder and
        ' file name taken from SuborPdf.
        Dim PTPDH = New paramPreTlacak With {
            .CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vybrane,
            .coRobit = eTypCoTlacak.ReportPlusData,
            .CestaPreGenerovaniePDF = SuborPdf.DirectoryName,
            .NazovSuboru = SuborPdf.Name
            }
        MostikyWinSelnerix.Instance.MostikFenrevel().SpustiTlacak(AWE, 1417, _PanelGridDokladFakturaMaloobchod, PTPDH, eAplikaciaTyp.Fenrevel)
        ' FileInfo caches the file's state, so Refresh is needed for the caller's Exists check to
        ' see the file written by SpustiTlacak.
        SuborPdf.Refresh()
        Return SuborPdf
    End Function

    Private Function TlacPdf(pSubor As FileInfo, pTlaciaren As String, ByRef pChyba As String) As Boolean
        ' The function returns True exactly when pChyba is still empty at the end.
        pChyba = String.Empty
        Using pdfDocumentProcessor As PdfDocumentProcessor = New PdfDocumentProcessor
            Dim PrinterSettings = New System.Drawing.Printing.PrinterSettings With {
               .PrinterName = pTlaciaren,
               .Duplex = System.Drawing.Printing.Duplex.Default,
               .PrintFileName = pSubor.Name
               }
            ' System.Drawing measures paper in hundredths of an inch, so this is a 1.65 by 2.44
            ' inch label.
            PrinterSettings.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize() With {.Height = 244, .Width = 165}
            If PrinterSettings.IsValid Then
                Dim PdfPrinterSettings As PdfPrinterSettings = New PdfPrinterSettings(PrinterSettings)
                Try
                    pdfDocumentProcessor.LoadDocument(pSubor.FullName)
                    pdfDocumentProcessor.Print(PdfPrinterSettings)
                Catch Ex As Exception
                    ' The exception message becomes the error text that TlacDoklad puts in its
                    ' warning.
                    pChyba = Ex.Message
                End Try
            End If
        End Using

        Return pChyba.IsEmpty()
    End Function

    Private Function VratDoklad(pRowHandle As Integer) As tDokladVE
        ' Returns Nothing for an invalid row handle or for a row that is not a tDokladVE.
        Return TryCast(TileViewVyskladnenie.GetRow(pRowHandle), tDokladVE)
    End Function

    Private Function VratTileViewItemElement(pItem As TileViewItem, pName As String) As TileViewItemElement
        ' Returns the first element with that name, or Nothing when the tile template has none.
        ' Because of Option Compare Text, the match ignores case.
        Return pItem.Elements.OfType(Of TileViewItemElement).Where(Function(x) x.Name = pName).FirstOrDefault()
    End Function

    Private Function VratUzivatelInicialky(pUzivatel As tUzivatel) As String
        Dim Ret As String
        ' A first name starting with "m" and a surname starting with "k" give "MK".
        If pUzivatel.Meno.IsNotEmpty AndAlso pUzivatel.Priezvisko.IsNotEmpty Then
            Ret = $"{pUzivatel.Meno(0)}{pUzivatel.Priezvisko(0)}"
        Else
            ' Without both names, the first two characters of the login are used, padded with
            ' spaces. A one-letter login "a" becomes "a " and then "A" after Trim and ToUpper; an
            ' empty login gives an empty string.
            Ret = pUzivatel.LoginMeno.PadRight(2, " "c).Substring(0, 2)
        End If
        Return Ret.Trim().ToUpper()
    End Function

    Private Function VratKategoriaNazov(pKategoria As tKategoriaDokladu) As String
        ' An empty name is shown as "-". Otherwise only the first letter is shown, in upper case.
        If pKategoria.Nazov.IsEmpty Then
            Return "-"
        End If
        Return pKategoria.Nazov.Substring(0, 1).ToUpper()
    End Function

    Private Function VratUzivatelObrazok(pUzivatel As tUzivatel) As Bitmap
        ' A fully transparent black color is treated as unset and replaced by gray.
        Dim Farba As Color = If(pUzivatel.Farba = System.Drawing.Color.FromArgb(0, 0, 0, 0), System.Drawing.Color.Gray, pUzivatel.Farba)
        Return VratObrazok(VratUzivatelInicialky(pUzivatel), 12, Farba)
    End Function

    Private Function VratKategoriaObrazok(pKategoriaDokladu As tKategoriaDokladu) As Bitmap
        Return VratObrazok(VratKategoriaNazov(pKategoriaDokladu), 20, Color.White)
    End Function

    ''' <summary>
    ''' Draws centered bold black Arial text, sized in pixels, on a 32 by 32 bitmap and adds a
    ''' one-pixel black border. Width - 1 and Height - 1 keep the border inside the bitmap. The
    ''' caller receives the new bitmap.
    ''' </summary>
    Private Function VratObrazok(pText As String, pTextVelkost As Single, pFarbaPozadia As Color) As Bitmap
        Dim Bmp As Bitmap = New Bitmap(32, 32)
        Dim S As StringFormat = New StringFormat With {
            .Alignment = StringAlignment.Center,
            .LineAlignment = StringAlignment.Center
            }
        Using graphics As Graphics = Graphics.FromImage(Bmp)
            graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            graphics.Clear(pFarbaPozadia)

            Using font As Font = New Font("Arial", pTextVelkost, FontStyle.Bold, GraphicsUnit.Pixel)
                Using brush As SolidBrush = New SolidBrush(Color.Black)
                    graphics.DrawString(pText, font, brush, New RectangleF(0, 0, Bmp.Width, Bmp.Height), S)
                End Using
            End Using

            Using pen As Pen = New Pen(Color.Black, 1)
                graphics.DrawRectangle(pen, 0, 0, Bmp.Width - 1, Bmp.Height - 1)
            End Using
        End Using
        Return Bmp
    End Function

#End Region

#Region "Event handlery pre tento formular"

    Private Sub FormSledovanieVyskladnenia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In design mode there is no unit of work, so loading stops here.
        If Systemove.IsDesignMode Then Return
        ' The data is bound before the kanban groups are added from the category names.
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    Public Overrides Sub RefreshPoAktivacii()
        MyBase.RefreshPoAktivacii()
        ' Reloads the documents each time the form is activated again, so changes made elsewhere
        ' are shown.
        DataObnovit()
    End Sub

    Private Sub TileViewVyskladnenie_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles TileViewVyskladnenie.ItemDrag
        DokladDragDrop = VratDoklad(e.RowHandle)
    End Sub

    Private Sub TileViewVyskladnenie_BeforeItemDrop(sender As Object, e As BeforeItemDropEventArgs) Handles TileViewVyskladnenie.BeforeItemDrop
        ' Marks the drop as handled so the view does not write the new group value into the row
        ' itself. The change is made only in ItemDrop, through the database.
        e.Handled = True
    End Sub

    Private Sub TileViewVyskladnenie_ItemDrop(sender As Object, e As ItemDropEventArgs) Handles TileViewVyskladnenie.ItemDrop
        ' Ignores a drop when nothing was dragged or either group value is missing. Dropping a
        ' tile back into its own column also does nothing.
        If DokladDragDrop Is Nothing OrElse
           e.PrevGroupColumnValue?.ToString() Is Nothing OrElse
           e.GroupColumnValue?.ToString() Is Nothing Then Return
        If e.PrevGroupColumnValue.Equals(e.GroupColumnValue) Then Return
        ZmenKategoria6(DokladDragDrop, e.GroupColumnValue.ToString())
    End Sub

    Private Sub TileViewVyskladnenie_ItemDoubleClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileViewVyskladnenie.ItemDoubleClick

        ' Opens the full document editor and reloads afterwards, whatever the dialog's result.
        Dim Doklad As tDokladVE = VratDoklad(e.Item.RowHandle)
        If Doklad Is Nothing Then Return

        Dim V As EditDetailParametre = New EditDetailParametre With {
            .Commit = True,
            .UseMyUow = True,
            .AplikaciaWin = AWE,
            .EditObject = Doklad,
            .EditObjectType = Doklad.GetType(),
            .EditMod = EditMod.emNovy
            }
        Dim EditVe = New EditVE(V)
        EditVe.ShowDialog()
        DataObnovit()
    End Sub

    Private Sub TileViewVyskladnenie_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles TileViewVyskladnenie.ItemCustomize
        Dim Doklad As tDokladVE = VratDoklad(e.RowHandle)
        If Doklad Is Nothing Then Return

        ' Images are built again each time a tile is customized. A tile with no responsible user,
        ' or with no Kategoria5, keeps the image it already had.
        Dim We As TileViewItemElement = VratTileViewItemElement(e.Item, "UzivatelObrazok")
        If We IsNot Nothing Then
            If Doklad.Zodpovedny IsNot Nothing Then
                We.Image = VratUzivatelObrazok(Doklad.Zodpovedny)
            End If
        End If

        We = VratTileViewItemElement(e.Item, "Kategoria5Obrazok")
        If We IsNot Nothing AndAlso Doklad.Kategoria5 IsNot Nothing Then
            We.Image = VratKategoriaObrazok(Doklad.Kategoria5)
        End If
    End Sub

    Private Sub TileViewVyskladnenie_ContextButtonClick(sender As Object, e As ContextItemClickEventArgs) Handles TileViewVyskladnenie.ContextButtonClick

        ' The context button's data item is the tile, and its row handle leads to the document.
        Dim Doklad As tDokladVE = VratDoklad(DirectCast(e.DataItem, TileViewItem).RowHandle)
        If Doklad Is Nothing Then Return

        Select Case e.Item.Name
            Case "contextButtonPoznamka" : ZmenPoznamka(Doklad)
            Case "contextButtonPolozky" : ZobrazPolozky(Doklad)
            Case "contextButtonTlac" : TlacDoklad(Doklad)
            ' Completing a document moves it to the category named "Vybavené". If no such Kat6
            ' category exists, ZmenKategoria6 leaves the document unchanged.
            Case "contextButtonVybavit" : If Info.Yn($"Vybaviť dodací list číslo {Doklad.Cislo}?") Then ZmenKategoria6(Doklad, "Vybavené")
            ' In a single-line If, every statement separated by a colon belongs to Then, so the
            ' reload runs only after the user confirms.
            Case "contextButtonRozvoz" : If Info.Yn($"Zaradiť dodací list číslo {Doklad.Cislo} do rozvozu?") Then uPanelGridVe.UrobRozvozy(Doklad, AWE, True) : DataObnovit()
        End Select
    End Sub

    Private Sub TileViewVyskladnenie_ContextButtonCustomize(sender As Object, e As TileViewContextButtonCustomizeEventArgs) Handles TileViewVyskladnenie.ContextButtonCustomize
        If e.Item.Name = "contextButtonRozvoz" Then
            Dim Doklad As tDokladVE = VratDoklad(e.RowHandle)
            ' The delivery button is set to Auto visibility only for a document with a Rozvoz. For
            ' other documents it keeps the visibility set in the designer.
            If Doklad?.Rozvoz IsNot Nothing Then
                e.Item.Visibility = ContextItemVisibility.Auto
            End If
        End If
    End Sub

    Private Sub BSimpleButtonRefresh_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRefresh.Click
        DataObnovit()
    End Sub

#End Region

End Class
End Namespace
