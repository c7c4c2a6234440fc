' Imports a category hierarchy from an Excel sheet and links catalog cards to its nodes. For each
' row, the main category cell and up to eight subcategory cells form a path. Each level is found
' under the previous node, or created, added to the tree group named after tKatalog and committed.
' The card number cell picks a tKatalog whose CheckedOid is a semicolon-separated list of node
' Oids; two global settings decide whether every node on the path is added to it or only the
' deepest one. Sheet layout and row limits come from the XML settings under
' ImportXLS/MultiKategorie, progress is shown in a splash, and Option Compare Text makes the =
' string comparisons in this file case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Map.Native
Imports DevExpress.Utils.Serialization.Controls
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSplashScreen
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
    Friend Partial Class ImportExcelFenrevel
        Inherits ImportExcel

#Region "ImportXlstMultiKategorieKarty"
        Private Sub ImportXlstMultiKategorieKarty(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "MultiKategorie") Then Exit Sub
            Dim riadok As Integer
            PripravLogSubor()
            riadok = 0
            Dim xmlCesta, xmlCestaStlpce As String
            xmlCesta = "ImportXLS/MultiKategorie/"
            xmlCestaStlpce = String.Format("{0}Stlpce/", xmlCesta)
            ' The import stops if SetSheet returns False; the row range and the column of each
            ' level are then read from the XML settings.
            If Not SetSheet(openFileDialog, xmlCesta, False) Then Exit Sub

            Dim MaxPocetZaznamov As Integer
            MaxPocetZaznamov = CInt(GetNodeValue(xDoc, xmlCesta, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat As Integer
            PrvyRiadokDat = CInt(GetNodeValue(xDoc, xmlCesta, "PrvyRiadokDat"))
            Dim stlpecHlavnaKategoria As String = GetNodeValue(xDoc, xmlCestaStlpce, "HlavnaKategoria")
            Dim stlpecPodkategoria1 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria1")
            Dim stlpecPodkategoria2 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria2")
            Dim stlpecPodkategoria3 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria3")
            Dim stlpecPodkategoria4 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria4")
            Dim stlpecPodkategoria5 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria5")
            Dim stlpecPodkategoria6 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria6")
            Dim stlpecPodkategoria7 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria7")
            Dim stlpecPodkategoria8 As String = GetNodeValue(xDoc, xmlCestaStlpce, "Podkategoria8")
            Dim stlpecCisloKarty As String = GetNodeValue(xDoc, xmlCestaStlpce, "CisloKarty")

            Dim posledneKatalog As tKatalog = Nothing
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False
            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Multi Kategoria", "", True, False)
            ' If either flag is set, every node on a row's path goes into the card's CheckedOid as
            ' it is reached; if neither is set, only the deepest node of the row is recorded,
            ' after the whole path is processed.
            Dim OznacovatUzlyVMultikategoriach As Boolean = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OznacovatUzlyVMultikategoriach
            Dim OznacovatVyssieUzlyVMultikategoriach As Boolean = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OznacovatVyssieUzlyVMultikategoriach


            Dim nazovStromu As String = "ObneDor.EcoSun.Data.tKatalog"
            Dim strom As tKategorieStromSkupina
            ' The tree group is looked up by its Nazov and created if absent, so repeated imports
            ' reuse one group.
            strom = uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse("Nazov = ? ", nazovStromu))
            If strom Is Nothing Then
                strom = New tKategorieStromSkupina(uow)
                strom.Nazov = nazovStromu
            End If
            ' The upper bound is inclusive: with PrvyRiadokDat 2 and MaxPocetZaznamov 100, the
            ' loop reads rows 2 through 102, which is 101 rows.
            For riadokKod = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                Dim stlpce As New List(Of String)
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecHlavnaKategoria))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria1))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria2))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria3))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria4))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria5))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria6))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria7))
                stlpce.Add(GetCellValue(sheet, riadokKod, stlpecPodkategoria8))
                Dim cisloKarty As String = GetCellValue(sheet, riadokKod, stlpecCisloKarty)
                ' Reset for each row so that the first non-empty column is matched among all nodes
                ' rather than under a parent.
                Dim rodicStlpce As tKategorieStrom = Nothing
                Dim katalog As tKatalog = Nothing
                katalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo = ?", cisloKarty))
                Dim posledneDitetszGlo As String = ""
                For Each stlpec As String In stlpce
                    ' Empty cells are skipped without changing the parent, so with main "A",
                    ' Podkategoria1 empty and Podkategoria2 "C", node C is looked up and created
                    ' under A.
                    If String.IsNullOrEmpty(stlpec) Then Continue For
                    Dim ditetszGlo As tKategorieStrom
                    ditetszGlo = najdiDieta(rodicStlpce, stlpec, uow)
                    If ditetszGlo Is Nothing Then
                        ditetszGlo = vytvorDieta(rodicStlpce, stlpec, uow)
                        ' Only newly created nodes are added to the group, because found nodes are
                        ' already in the tree.
                        strom.Strom.Add(ditetszGlo)
                    End If
                    If OznacovatUzlyVMultikategoriach OrElse OznacovatVyssieUzlyVMultikategoriach Then
                        If katalog IsNot Nothing Then
                            If katalog.CheckedOid.IsEmpty Then
                                katalog.CheckedOid = ditetszGlo.Oid.ToString
                            Else
                                Dim strings As String() = katalog.CheckedOid.Split(";"c)
                                ' Each segment is parsed as a Guid before comparing, so CheckedOid
                                ' must hold only Guid strings separated by semicolons, or
                                ' Guid.Parse throws.
                                If Not strings.Select(Function(x) Guid.Parse(x)).ToList().Contains(ditetszGlo.Oid) Then
                                    katalog.CheckedOid += ";" + ditetszGlo.Oid.ToString
                                End If
                            End If
                        End If
                    Else
                        ' Overwritten at each level, so after a row with path A/B/C it holds C's
                        ' Oid.
                        If ditetszGlo IsNot Nothing Then posledneDitetszGlo = ditetszGlo.Oid.ToString
                    End If
                    uow.CommitChanges()
                    ' This node becomes the parent for the next non-empty column.
                    rodicStlpce = ditetszGlo
                Next

                ' Rows whose card number matched no tKatalog only create categories.
                If katalog Is Nothing Then
                Else
                    ' do stromov karty sa zapisuje len jedna polozka
                    ' karta v strome kategorii moze byt len raz
                    If (Not OznacovatUzlyVMultikategoriach) AndAlso (Not OznacovatVyssieUzlyVMultikategoriach) Then
                        ' Consecutive rows for the same card append their deepest node to the
                        ' previous card object without checking for duplicates.
                        If posledneKatalog IsNot Nothing AndAlso katalog.Oid = posledneKatalog.Oid Then
                            posledneKatalog.CheckedOid += ";" + posledneDitetszGlo
                        Else
                            If katalog.CheckedOid Is Nothing Or String.IsNullOrEmpty(katalog.CheckedOid) Then
                                katalog.CheckedOid = posledneDitetszGlo
                            Else
                                ' Contains is a substring test on the whole list string, not a
                                ' per-Oid comparison.
                                If katalog.CheckedOid.Contains(posledneDitetszGlo) Then
                                Else
                                    katalog.CheckedOid += ";" + posledneDitetszGlo
                                End If
                            End If
                        End If
                        uow.CommitChanges()
                        ' Remembered so the next row can tell whether it continues the same card.
                        posledneKatalog = katalog
                    End If
                End If


                AplikaciaWin.SplashUpdate($"Riadok: {riadokKod}", "", riadokKod, False)
                ' riadok counts processed rows and is passed to KoniecLogSubor.
                riadok += 1
            Next
            KoniecLogSubor(riadok, False)
            ukazLogovySubor()
        End Sub
        ''' <summary>
        ''' Without a parent, searches every stored tKategorieStrom by trimmed, upper-cased name,
        ''' whatever that node's own parent is. With a parent, it scans Deti and returns the last
        ''' child whose trimmed name matches case-insensitively, or Nothing if none matches.
        ''' </summary>
        Private Shared Function najdiDieta(rodic As tKategorieStrom, stlpec As String, uow As UnitOfWorkEcoSun) As tKategorieStrom
            Dim ditetszGlo As tKategorieStrom = Nothing
            If rodic Is Nothing Then
                ditetszGlo = uow.FindObject(Of tKategorieStrom)(CriteriaOperator.Parse($"Trim(Upper({NameOf(tKategorieStrom.Nazov)})) = ?", stlpec.Trim.ToUpper))
            Else
                For Each ditet In rodic.Deti
                    If ditet.Nazov.Trim().ToUpper = stlpec.Trim.ToUpper Then ditetszGlo = ditet
                Next
            End If
            Return ditetszGlo
        End Function
        ''' <summary>
        ''' Creates a node with a fresh Oid under the given parent, with Hlavny True only when there
        ''' is no parent, which marks a top-level category. The caller adds the node to the tree
        ''' group and commits it.
        ''' </summary>
        Private Shared Function vytvorDieta(rodic As tKategorieStrom, stlpec As String, uow As UnitOfWorkEcoSun) As tKategorieStrom
            Dim ditetszGlo As New tKategorieStrom(uow)
            ditetszGlo.Oid = Guid.NewGuid
            ditetszGlo.Nazov = stlpec
            ditetszGlo.Rodic = rodic
            ditetszGlo.Hlavny = False
            If rodic Is Nothing Then ditetszGlo.Hlavny = True
            Return ditetszGlo
        End Function
#End Region
    End Class
End Namespace
