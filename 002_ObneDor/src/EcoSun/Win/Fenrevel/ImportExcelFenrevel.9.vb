' Declares helper classes nested in the ImportExcelFenrevel importer, and ImportXLSObjectOASIS,
' which lists the Excel import types on offer and builds that importer. Text comparison mode makes
' string comparisons in this file ignore letter case, including the Select Case on card-type
' codes. ImportXLSObjectOASIS first fills its import list. With no target object it offers the
' general list; otherwise it offers an item-level import chosen by the target's type.
' GetImportExcel then passes the same target object to a new ImportExcelFenrevel. pv.dtf turns a
' card-type code into eTypKarty and aligns it with an existing catalogue's character, logging
' through its pt reference.
Option Compare Text

Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Newtonsoft.Json
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
    Partial Friend Class ImportExcelFenrevel
        Inherits ImportExcel

        Partial Friend NotInheritable Class pt
            Public dsu As String
            Public dsv As String
            Public dsw As String
            Public dsx As tKatalog
            Public dsy As tSklad
            Public dsz As String
            Public dta As String
            Public dtb As String

            ''' <summary>
            ''' Assigns each of the eight fields from other. With a Nothing argument every field
            ''' keeps its default value.
            ''' </summary>
            Public Sub New(other As pt)
                If other IsNot Nothing Then
                    Me.dsu = other.dsu
                    Me.dsv = other.dsv
                    Me.dsw = other.dsw
                    Me.dsx = other.dsx
                    Me.dsy = other.dsy
                    Me.dsz = other.dsz
                    Me.dta = other.dta
                    Me.dtb = other.dtb
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Pairs an integer dtd, which dtf writes into its log messages as the row number, with a
        ''' pt reference dte, through which those messages are written.
        ''' </summary>
        Friend NotInheritable Class pv
            Public dtd As Integer
            Public dte As pt

            ''' <summary>
            ''' Only dtd is taken from other and dte stays Nothing. dtf dereferences dte when it
            ''' logs an adjustment, so dte must be assigned before such a call.
            ''' </summary>
            Public Sub New(other As pv)
                If other IsNot Nothing Then Me.dtd = other.dtd
            End Sub

            ''' <summary>
            ''' Result comes in two stages: the code text picks a type, then an existing catalogue's
            ''' character may override it. With no catalogue, the first stage alone decides.
            ''' </summary>
            Friend Function dtf(lTypKarty As String, katalogPreCharakterAkExistuje As tKatalog) As eTypKarty
                ' Returning Nothing for an enum gives its default value. An unrecognised code
                ' leaves typ at that same default, so a blank cell and an unknown code produce the
                ' same result.
                If String.IsNullOrEmpty(lTypKarty) Then Return Nothing
                ' Trimming and upper-casing let inputs such as " sada " or "m" match the cases
                ' below.
                lTypKarty = lTypKarty.Trim().ToUpper()
                Dim typ As eTypKarty = CType(Nothing, eTypKarty)
                Select Case lTypKarty
                    ' Each type accepts a one-letter code, a word, and where the word has
                    ' diacritics both the accented and the plain spelling. Note that "S" maps to
                    ' Tovar.
                    Case "T", "TOVAR", "S", "SKLADOVA", "SKLADOVÁ"
                        typ = eTypKarty.Tovar
                    Case "M", "MATERIAL", "MATERIÁL"
                        typ = eTypKarty.Materiál
                    Case "V", "VYROBOK", "VÝROBOK"
                        typ = eTypKarty.Výrobok
                    Case "K", "KOMIS"
                        typ = eTypKarty.Komis
                    Case "N", "NESKLADOVA", "NESKLADOVÁ"
                        typ = eTypKarty.Neskladová
                    Case "A", "SADA"
                        typ = eTypKarty.Sada
                    Case "O", "OBAL"
                        typ = eTypKarty.Obal
                End Select

                ' Reconciliation runs only when an existing catalogue is passed in.
                If Not katalogPreCharakterAkExistuje Is Nothing Then
                    Dim katCharakter As eCharakterKarty = katalogPreCharakterAkExistuje.Charakter
                    Dim preUpravy As Boolean = False

                    ' Decides whether the parsed type conflicts with the catalogue character.
                    ' Tovar, Materiál and Výrobok need Skladová; Komis accepts Komis or Skladová;
                    ' Neskladová and Sada need Neskladová; Obal needs Obal. Any other typ,
                    ' including the default left by an unknown code, sets no conflict.
                    Select Case typ
                        Case eTypKarty.Tovar, eTypKarty.Materiál, eTypKarty.Výrobok
                            If katCharakter <> eCharakterKarty.Skladová Then preUpravy = True
                        Case eTypKarty.Komis
                            If katCharakter <> eCharakterKarty.Komis AndAlso katCharakter <> eCharakterKarty.Skladová Then preUpravy = True
                        Case eTypKarty.Neskladová, eTypKarty.Sada
                            If katCharakter <> eCharakterKarty.Neskladová Then preUpravy = True
                        Case eTypKarty.Obal
                            If katCharakter <> eCharakterKarty.Obal Then preUpravy = True
                    End Select

                    ' Example: code "M" with a catalogue whose Charakter is Neskladová gives
                    ' Materiál first. Materiál needs Skladová, so preUpravy becomes True, one log
                    ' line is written, and Neskladová is returned.
                    If preUpravy Then
                        ' On a conflict, the type is replaced by the one matching the catalogue
                        ' character. A character outside these four cases leaves typ unchanged and
                        ' writes no log line.
                        Select Case katCharakter
                            Case eCharakterKarty.Skladová
                                ' The message names the row from dtd and the value of dte.dsv,
                                ' plus the rejected type and the catalogue character.
                                Me.dte.dtc.zapisLogovyRiadok($"Na riadku {Me.dtd} pri karte {Me.dte.dsv} sa nezhoduje typ karty {typ} a charakter katalógu {katCharakter}. Typ upravený na ""Tovar""")
                                typ = eTypKarty.Tovar
                            Case eCharakterKarty.Komis
                                Me.dte.dtc.zapisLogovyRiadok($"Na riadku {Me.dtd} pri karte {Me.dte.dsv} sa nezhoduje typ karty {typ} a charakter katalógu {katCharakter}. Typ upravený na ""Komis""")
                                typ = eTypKarty.Komis
                            Case eCharakterKarty.Neskladová
                                Me.dte.dtc.zapisLogovyRiadok($"Na riadku {Me.dtd} pri karte {Me.dte.dsv} sa nezhoduje typ karty {typ} a charakter katalógu {katCharakter}. Typ upravený na ""Neskladová""")
                                typ = eTypKarty.Neskladová
                            Case eCharakterKarty.Obal
                                Me.dte.dtc.zapisLogovyRiadok($"Na riadku {Me.dtd} pri karte {Me.dte.dsv} sa nezhoduje typ karty {typ} a charakter katalógu {katCharakter}. Typ upravený na ""Obal""")
                                typ = eTypKarty.Obal
                        End Select
                    End If
                End If
                ' The caller gets either the parsed type, the catalogue-driven replacement, or the
                ' enum default.
                Return typ
            End Function
        End Class

        ''' <summary>
        ''' Holds a tKarta in dtg and a pv in dth.
        ''' </summary>
        Friend NotInheritable Class pw
            Public dtg As tKarta
            Public dth As pv

            ''' <summary>
            ''' Only dtg is copied; dth stays Nothing in the new instance.
            ''' </summary>
            Public Sub New(other As pw)
                If other IsNot Nothing Then Me.dtg = other.dtg
            End Sub
        End Class

        Friend NotInheritable Class px
            Public dti As tKatalog
            Public dtj As tVyrobnaOperacia

            ''' <summary>
            ''' Assigns both reference fields from other; with Nothing they stay at their defaults.
            ''' </summary>
            Public Sub New(other As px)
                If other IsNot Nothing Then
                    Me.dti = other.dti
                    Me.dtj = other.dtj
                End If
            End Sub
        End Class

        Friend NotInheritable Class py
            Public dtk As String
            Public dtl As String

            ''' <summary>
            ''' Copies both strings from other; with Nothing they stay at their defaults.
            ''' </summary>
            Public Sub New(other As py)
                If other IsNot Nothing Then
                    Me.dtk = other.dtk
                    Me.dtl = other.dtl
                End If
            End Sub
        End Class

        Friend NotInheritable Class pz
            Public dtm As tDokladFS
            Public dtn As String
            Public dto As String
            Public dtp As String

            ''' <summary>
            ''' Copies the tDokladFS reference and the three strings from other; with Nothing all
            ''' stay at their defaults.
            ''' </summary>
            Public Sub New(other As pz)
                If other IsNot Nothing Then
                    Me.dtm = other.dtm
                    Me.dtn = other.dtn
                    Me.dto = other.dto
                    Me.dtp = other.dtp
                End If
            End Sub
        End Class
    End Class


    ''' <summary>
    ''' Import-object variant that registers the available Excel import types under the Oasis
    ''' application type and creates ImportExcelFenrevel as its importer.
    ''' </summary>
    Public Class ImportXLSObjectOASIS
        Inherits ImportXLSObject

        ''' <summary>
        ''' Without a target object, NaplnZoznamImportov later offers the general import list.
        ''' </summary>
        Public Sub New(laplikaciawin As AplikaciaWin)
            MyBase.New(laplikaciawin, eAplikaciaTyp.Oasis)
        End Sub

        ''' <summary>
        ''' Uses the document as the target object with no second type, so item imports are chosen
        ''' by the document's runtime type.
        ''' </summary>
        Public Sub New(laplikaciawin As AplikaciaWin, ldoklad As tDoklad)
            MyBase.New(laplikaciawin, eAplikaciaTyp.Oasis, ldoklad, Nothing)
        End Sub

        ''' <summary>
        ''' lObjekt2Typ, when not Nothing, replaces the object's runtime type when
        ''' NaplnZoznamImportov picks the item import.
        ''' </summary>
        Public Sub New(laplikaciawin As AplikaciaWin, lObjekt As XPObjectObneDor, lObjekt2Typ As Type)
            MyBase.New(laplikaciawin, eAplikaciaTyp.Oasis, lObjekt, lObjekt2Typ)
        End Sub

        ''' <summary>
        ''' Each entry passes a display caption, a key string and a TypExcelImportu value to
        ''' PridajNovyTypImportu. Which entries are added depends on whether a target object exists.
        ''' </summary>
        Public Overrides Sub NaplnZoznamImportov()
            If Me.objekt Is Nothing Then
                MyBase.PridajNovyTypImportu("Colný sadzobník", "COLNYSADZOBNIK", TypExcelImportu.XlsImportFenrevelColnySadzobnik)
                MyBase.PridajNovyTypImportu("Skladové karty", "SKLADOVEKARTY", TypExcelImportu.XlsImportKartySkladove)
                MyBase.PridajNovyTypImportu("Katalogové karty", "KATALOGOVEKARTY", TypExcelImportu.XlsImportKartyKatalogove)
                MyBase.PridajNovyTypImportu("Tovarovo-Odberateľské zľavy", "TOVARODBERATELZLAVY", TypExcelImportu.XlsImportFenrevelTovarOdberatelZliav)
                MyBase.PridajNovyTypImportu("Zoznam skladov", "SKLADY", TypExcelImportu.XlsImportSklady)
                MyBase.PridajNovyTypImportu("Tovarové skupiny", "TOVAROVESKUPINY", TypExcelImportu.XlsImportTovaroveSkupiny)
                MyBase.PridajNovyTypImportu("Individuálny cenník", "INDIVIDUALNYCENNIK", TypExcelImportu.XlsImportIndividualnyCennik)
                MyBase.PridajNovyTypImportu("Šarže", "SARZE", TypExcelImportu.XlsImportFenrevelSarze)
                MyBase.PridajNovyTypImportu("Komponenty", "KOMPONENTY", TypExcelImportu.XlsImportFenrevelKomponenty)
                MyBase.PridajNovyTypImportu("Skladové pozície", "SKLADOVEPOZICIE", TypExcelImportu.XlsImportFenrevelSkladovePozicie)
                MyBase.PridajNovyTypImportu("Počiatočné stavy kariet na skladových pozíciách", "SKLADOVEPOZICIEPOCSTAV", TypExcelImportu.XlsImportFenrevelSkladovePoziciePocStav)
                MyBase.PridajNovyTypImportu("Saldo dokladov", "SALDODOKLADOV", TypExcelImportu.XlsImportSaldoDokladov)
                MyBase.PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.XlsImportUzivatelia)
                MyBase.PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.XlsImportOrganizacie)
                MyBase.PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.XlsImportPrevadzky)
                MyBase.PridajNovyTypImportu("Osoby", "OSOBY", TypExcelImportu.XlsImportOsoby)
                MyBase.PridajNovyTypImportu("Hospodárske strediská", "HospodarskeStredisko", TypExcelImportu.XlsImportHS)
                MyBase.PridajNovyTypImportu("Definície parametrov", "DefinicieParametrov", TypExcelImportu.XlsImportDefinicieParametrov)
                MyBase.PridajNovyTypImportu("Parametre kariet", "ParametreKariet", TypExcelImportu.XlsImportParametrovKariet)
                ' This extra entry is added only when the corresponding application flag is set.
                ' It reuses the key "ParametreKariet" of the entry before it, so two entries share
                ' a key.
                If Me.oAplikaciaWin.AplikaciaData.SpolocneAppData.Tormero Then MyBase.PridajNovyTypImportu("Parametre kariet - Špeciálna úprava Tormero", "ParametreKariet", TypExcelImportu.XlsImportParametrovKarietTormero)
                MyBase.PridajNovyTypImportu("Zmeny", "ZMENY", TypExcelImportu.XlsImportZmeny)
                MyBase.PridajNovyTypImportu("Výrobné operácie", "VYROBNEOPERACIE", TypExcelImportu.XlsImportVyrobOperacie)
                MyBase.PridajNovyTypImportu("Výkonové normy", "NORMY", TypExcelImportu.XlsImportNormy)
                MyBase.PridajNovyTypImportu("Multi kategórie pre katalóg", "MULTIKATEGORIE", TypExcelImportu.XlsImportMultiKategorieKarty)
                MyBase.PridajNovyTypImportu("Vedľajšie merné jednotky", "VedlajsieMJ", TypExcelImportu.XlsImportVedlajsieMJ)
                MyBase.PridajNovyTypImportu("Odbyt po mesiacoch", "OdbytPoMesiacoch", TypExcelImportu.XlsImportOdbytuPoMesiacoch)

                ' The Artikle import is offered only when this application flag is true.
                If Me.oAplikaciaWin.AplikaciaData.SpolocneAppData.Nortevik Then
                    MyBase.PridajNovyTypImportu("Artikle", "ARTIKLE", TypExcelImportu.XlsImportArtikle)
                End If
            Else
                ' The runtime type is the default, but a stored objekt2typ takes precedence.
                ' Select Case compares Type values for equality, so a subclass does not match its
                ' base type's case.
                Dim objektTyp As Type = Me.objekt.GetType
                If Not Me.objekt2typ Is Nothing Then objektTyp = Me.objekt2typ
                ' Each case stores its import type in TypFiltraDokladov and adds one entry.
                ' Several document types reuse the keys "DOKLADVEPOL" or "DOKLADPEPOL". A type not
                ' listed adds nothing and leaves TypFiltraDokladov as it was.
                Select Case objektTyp
                    Case GetType(tDokladVI)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladVIPol
                        MyBase.PridajNovyTypImportu("Položky VI", "DOKLADVEPOL", Me.TypFiltraDokladov)
                        ' When the document's movement type has code 251, TypFiltraDokladov is
                        ' overwritten with the Zámena import and a second entry is added. If Typ
                        ' or TypPohybu is Nothing, the null-conditional chain yields Nothing, the
                        ' condition is not True, and only the first entry remains.
                        If CType(Me.objekt, tDokladVI).Typ?.TypPohybu?.Kod = 251 Then
                            Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladVIZamenaPol
                            MyBase.PridajNovyTypImportu("Položky VI - Zámeny", "DOKLADVIPOLZameny", TypExcelImportu.XlsImportDokladVIZamenaPol)
                        End If

                    Case GetType(tDokladPI)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladPIPol
                        MyBase.PridajNovyTypImportu("Položky PI", "DOKLADPEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladVE)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladVEPol
                        MyBase.PridajNovyTypImportu("Položky VE", "DOKLADVEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladPE)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladPEPol
                        MyBase.PridajNovyTypImportu("Položky PE", "DOKLADPEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladOVPFD)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladOVPol
                        MyBase.PridajNovyTypImportu("Položky OV", "DOKLADPEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladODPFV)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladODPol
                        MyBase.PridajNovyTypImportu("Položky OD", "DOKLADVEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladCP)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladCPPol
                        MyBase.PridajNovyTypImportu("Položky CP", "DOKLADVEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladCD)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladCDPol
                        MyBase.PridajNovyTypImportu("Položky CD", "DOKLADPEPOL", Me.TypFiltraDokladov)
                    Case GetType(tDokladInventura)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladInventuraPol
                        MyBase.PridajNovyTypImportu("Položky inventúry", "DOKLADINVPOL", Me.TypFiltraDokladov)
                    Case GetType(tPolFsSkladovaPozicia)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportDokladSkladovePozicie
                        MyBase.PridajNovyTypImportu("Skladové pozície", "DokladSkladovePozicie", Me.TypFiltraDokladov)
                    Case GetType(tKomponentar)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportFenrevelKomponenty
                        MyBase.PridajNovyTypImportu("Komponenty", "KOMPONENTY", Me.TypFiltraDokladov)
                    Case GetType(tVykonovaNorma)
                        Me.TypFiltraDokladov = TypExcelImportu.XlsImportNormy
                        MyBase.PridajNovyTypImportu("Výkonové normy", "NORMY", Me.TypFiltraDokladov)
                End Select

            End If
            ' The base implementation runs only after every entry for the chosen branch has been
            ' added.
            MyBase.NaplnZoznamImportov()
        End Sub

        Public Overrides Function GetImportExcel() As ImportExcel
            ' CType throws if the application data is not an AplikaciaDataEcosun. Passing objekt
            ' binds the importer to the same target object, or to Nothing, that selected the
            ' import list above.
            Return New ImportExcelFenrevel(CType(Me.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun), Me.objekt)
        End Function


    End Class
End Namespace
