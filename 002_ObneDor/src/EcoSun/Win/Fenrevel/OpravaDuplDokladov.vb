' A form that works on the document type shown in a grid panel. It finds documents that share a
' number and marks them, and it fills in unique-number values on documents that have none. On
' load, the form reads the panel's object type into typDatPanelu and relabels two buttons for that
' type. Each of those buttons passes 0 or 1 to ZistiDuplicitu. That method uses ZKohoGroupuj to
' count every nonzero number, which also sets the marker letter, then uses NajdiDvojcata to fetch
' each repeated number's documents, stamps them with the letter and commits. All reads and writes
' go through one unit of work borrowed from the panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Controls
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Ciselniky
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports System.IO.Compression
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class OpravaDuplDokladov
    Inherits bXtraForm
#Region "Dekleracia premenych"
    ''' <summary>
    ''' Source panel, which supplies both the unit of work and the object type that picks the branch
    ''' in every query method.
    ''' </summary>
    Private Refupanel As uPanelGrid
    Private ReferencnaKarat As tKarta
    ''' <summary>
    ''' Backing field for uow; it stays Nothing until the property is first read.
    ''' </summary>
    Private _uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Marker letter written by ZKohoGroupuj and stamped into OznacX by ZistiDuplicitu, so grouping
    ''' must run before marking.
    ''' </summary>
    Private OznacovaciZnak As String
#End Region

#Region "Eventy"
    ''' <summary>
    ''' Progress notification whose handler is attached only while ZapniUnique runs; the integer
    ''' carries the current count or the values -1 and -3 at start and end.
    ''' </summary>
    Private Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Set in Load from Refupanel.ObjectType; until then no type branch in the query methods
    ''' matches.
    ''' </summary>
    Private typDatPanelu As Type
#End Region
#Region "Lokalne metody"
#Region "uow"
    ''' <summary>
    ''' Fetched lazily so every query and commit on this form shares the panel's own unit of work
    ''' rather than a separate session.
    ''' </summary>
    Private ReadOnly Property uow As UnitOfWorkEcoSun
        Get
            If _uow Is Nothing Then
                _uow = Refupanel.Uow
            End If
            Return _uow
        End Get
    End Property
#End Region
    Private Sub BSimpleButtonZruš_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZruš.Click
        Me.Close()
    End Sub
    Private Sub ZistiDuplicitu(typOpravy As Integer)
        ' Each entry holds a number and how many documents carry it.
        Dim zoznamDuplicit = ZKohoGroupuj(typOpravy)

        ' Example: if three VE documents have CisloFa 1001 and one has 1002, grouping yields
        ' {1001,3} and {1002,1}; only 1001 passes, and its three documents get OznacX "F".
        For Each polOZoznamuDoplic In zoznamDuplicit.Where(Function(x) x.Pocet > 1)
            ' NajdiDvojcata filters VE documents by movement code but the grouping does not, so a
            ' VE list can hold fewer documents than Pocet, or none.
            Dim KDoklOpravy = NajdiDvojcata(typOpravy, polOZoznamuDoplic.cislo)

            If KDoklOpravy.Count > 0 Then
                For Each doklad In KDoklOpravy
                    doklad.doklad.OznacX = OznacovaciZnak
                Next
                ' The commit runs once per repeated number, so marks for earlier numbers are
                ' already saved before later numbers are processed.
                uow.CommitChanges()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Wraps a document so the four typed queries in NajdiDvojcata can return a single list type.
    ''' </summary>
    Public Structure AnonymDoklad
        Dim doklad As tDoklad
    End Structure
    ''' <summary>
    ''' Uses the same field choice as ZKohoGroupuj. Type 0 filters on CisloFa for VE/PE and on
    ''' CisloOBJ for ODPFV/OVPFD. Type 1 filters on Cislo or CisloPF. The result is Nothing when the
    ''' panel type matches none of the four.
    ''' </summary>
    Private Function NajdiDvojcata(ltypOpravy As Integer, cislo1 As Long) As List(Of AnonymDoklad)
        Dim kmc As Long
        kmc = cislo1
        Dim vysledok As List(Of AnonymDoklad) = Nothing
        If typDatPanelu Is GetType(tDokladVE) Then
            If ltypOpravy = 0 Then
                ' For VE only, documents whose movement-type code is 202 or 204 are left out of
                ' the result.
                vysledok = (From pol In uow.Query(Of tDokladVE)() Where pol.CisloFa = kmc And pol.Typ.TypPohybu.Kod <> 202 And pol.Typ.TypPohybu.Kod <> 204).Select(Function(polvlv As tDokladVE) New AnonymDoklad With {.doklad = polvlv}).ToList
            Else
                vysledok = (From pol In uow.Query(Of tDokladVE)() Where pol.Cislo = kmc And pol.Typ.TypPohybu.Kod <> 202 And pol.Typ.TypPohybu.Kod <> 204).Select(Function(polvlv As tDokladVE) New AnonymDoklad With {.doklad = polvlv}).ToList
            End If

        ElseIf typDatPanelu Is GetType(tDokladPE) Then
            If ltypOpravy = 0 Then
                vysledok = (From pol In uow.Query(Of tDokladPE)() Where pol.CisloFa = kmc).Select(Function(polvlv As tDokladPE) New AnonymDoklad With {.doklad = polvlv}).ToList
            Else
                vysledok = (From pol In uow.Query(Of tDokladPE)() Where pol.Cislo = kmc).Select(Function(polvlv As tDokladPE) New AnonymDoklad With {.doklad = polvlv}).ToList
            End If
        ElseIf typDatPanelu Is GetType(tDokladODPFV) Then
            If ltypOpravy = 0 Then
                vysledok = (From pol In uow.Query(Of tDokladODPFV)() Where pol.CisloOBJ = kmc).Select(Function(polvlv As tDokladODPFV) New AnonymDoklad With {.doklad = polvlv}).ToList
            Else
                vysledok = (From pol In uow.Query(Of tDokladODPFV)() Where pol.CisloPF = kmc).Select(Function(polvlv As tDokladODPFV) New AnonymDoklad With {.doklad = polvlv}).ToList
            End If
        ElseIf typDatPanelu Is GetType(tDokladOVPFD) Then
            If ltypOpravy = 0 Then
                vysledok = (From pol In uow.Query(Of tDokladOVPFD)() Where pol.CisloOBJ = kmc).Select(Function(polvlv As tDokladOVPFD) New AnonymDoklad With {.doklad = polvlv}).ToList
            Else
                vysledok = (From pol In uow.Query(Of tDokladOVPFD)() Where pol.CisloPF = kmc).Select(Function(polvlv As tDokladOVPFD) New AnonymDoklad With {.doklad = polvlv}).ToList
            End If
        End If
        Return vysledok
    End Function
    ''' <summary>
    ''' One grouping row: a document number and the count of documents that share it.
    ''' </summary>
    Public Structure AnonymGroupTyp1
        Dim cislo As Long
        Dim Pocet As Long
    End Structure
    ''' <summary>
    ''' Chooses the numbering field and the marker letter from the panel type and typOpravy. VE/PE
    ''' use F for CisloFa and D for Cislo. ODPFV/OVPFD use O for CisloOBJ and P for CisloPF. For any
    ''' other panel type it returns Nothing and leaves the marker unchanged.
    ''' </summary>
    Private Function ZKohoGroupuj(ltypOpravy As Integer) As List(Of AnonymGroupTyp1)
        Dim vysledok As List(Of AnonymGroupTyp1) = Nothing

        If typDatPanelu Is GetType(tDokladVE) Then
            If ltypOpravy = 0 Then
                OznacovaciZnak = "F"
                ' Zero numbers are filtered out first, so unnumbered documents are never counted
                ' together as one duplicate group.
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladVE)() Where lqdoklad.CisloFa <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloFa) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            Else
                OznacovaciZnak = "D"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladVE)() Where lqdoklad.Cislo <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.Cislo) Into skup = Group _
                               Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            End If
        ElseIf typDatPanelu Is GetType(tDokladPE) Then
            If ltypOpravy = 0 Then
                OznacovaciZnak = "F"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladPE)() Where lqdoklad.CisloFa <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloFa) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            Else
                OznacovaciZnak = "D"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladPE)() Where lqdoklad.Cislo <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.Cislo) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            End If
        ElseIf typDatPanelu Is GetType(tDokladODPFV) Then
            If ltypOpravy = 0 Then
                OznacovaciZnak = "O"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladODPFV)() Where lqdoklad.CisloOBJ <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloOBJ) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            Else
                OznacovaciZnak = "P"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladODPFV)() Where lqdoklad.CisloPF <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloPF) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            End If
        ElseIf typDatPanelu Is GetType(tDokladOVPFD) Then
            If ltypOpravy = 0 Then
                OznacovaciZnak = "O"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladOVPFD)() Where lqdoklad.CisloOBJ <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloOBJ) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            Else
                OznacovaciZnak = "P"
                Dim qDoklad = (From lqdoklad In uow.Query(Of tDokladOVPFD)() Where lqdoklad.CisloPF <> 0)
                vysledok = (From lqdoklad In qDoklad Group By Cislo = (lqdoklad.CisloPF) Into skup = Group _
                                Select New AnonymGroupTyp1 With {.cislo = Cislo, .Pocet = skup.Count}).ToList
            End If
        End If

        Return vysledok
    End Function


    ''' <summary>
    ''' For VE, PE, VI or PI panels, it collects the Oids of documents whose UniqueCislo and
    ''' UniqueCisloFA are both Nothing. It reloads each one, sets both unique values and saves it
    ''' alone. Failed saves are counted, listed and marked "U".
    ''' </summary>
    Private Sub ZapniUnique()
        Dim uqIDDoklad As List(Of Guid) = Nothing
        Dim tt As tDokladFS
        Dim pocetZmienenych As Integer
        Dim pocetZ As Integer
        Dim Chyba As Integer
        Dim Chyby As String = String.Empty

        ' The handler is attached for the duration of this run and detached after the final
        ' progress event.
        AddHandler Priebeh, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress

        If typDatPanelu Is GetType(tDokladVE) Then
            uqIDDoklad = (From dok As tDokladVE In uow.Query(Of tDokladVE)() Where dok.UniqueCislo Is Nothing And dok.UniqueCisloFA Is Nothing).Select(Function(dok As tDokladVE) dok.Oid).ToList()
        ElseIf typDatPanelu Is GetType(tDokladPE) Then
            uqIDDoklad = (From dok As tDokladPE In uow.Query(Of tDokladPE)() Where dok.UniqueCislo Is Nothing And dok.UniqueCisloFA Is Nothing).Select(Function(dok As tDokladPE) dok.Oid).ToList()
        ElseIf typDatPanelu Is GetType(tDokladVI) Then
            uqIDDoklad = (From dok As tDokladVI In uow.Query(Of tDokladVI)() Where dok.UniqueCislo Is Nothing And dok.UniqueCisloFA Is Nothing).Select(Function(dok As tDokladVI) dok.Oid).ToList()
        ElseIf typDatPanelu Is GetType(tDokladPI) Then
            uqIDDoklad = (From dok As tDokladPI In uow.Query(Of tDokladPI)() Where dok.UniqueCislo Is Nothing And dok.UniqueCisloFA Is Nothing).Select(Function(dok As tDokladPI) dok.Oid).ToList()
        End If
        ' A panel type outside the four handled here leaves the list Nothing, and the method ends
        ' without touching any document.
        If uqIDDoklad Is Nothing Then
            Return
        End If
        pocetZmienenych = uqIDDoklad.Count
        RaiseEvent Priebeh("Zapína sa UNIQUE na Doklad", String.Empty, pocetZmienenych.ToString, -1, True, False)
        For Each oi As Guid In uqIDDoklad
            pocetZ += 1
            ' Loaded by Oid as tDokladFS, whatever the panel's concrete type; the False argument
            ' is passed to FindObjectByOid unchanged.
            tt = uow.FindObjectByOid(Of tDokladFS)(oi, False)
            If Not tt Is Nothing Then
                tt.SetUniqueCislo()
                tt.SetUniqueCisloFa()
            End If
            ' Each document is committed on its own, so one failure does not undo the documents
            ' already saved.
            If Not tt.SaveAndCommit Then
                ' After a failed save, both unique values are cleared and the document gets OznacX
                ' "U", so it can be found again.
                tt.ClearUniqueCislo()
                tt.ClearUniqueCisloFa()
                tt.OznacX = "U"
                Chyba = Chyba + 1
                ' Appends one line per failure, for example Doklad: Cislo: "15", CisloFa: "0"
                ' followed by a newline.
                Chyby = String.Format("{0}Doklad: Cislo: ""{1}"", CisloFa: ""{2}""{3}", Chyby, tt.Cislo, tt.CisloFa, vbNewLine)
            End If

            ' Reports running progress such as "7/40 (chyby: 1)", with pocetZ as the current
            ' position.
            RaiseEvent Priebeh($"{pocetZ}/{pocetZmienenych} (chyby: {Chyba})", String.Empty, String.Empty, pocetZ, True, False)
        Next
        ' The error list is written to the memo once, after the loop, replacing whatever it showed
        ' before.
        Me.BMemoEditChyby.EditValue = Chyby
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        RemoveHandler Priebeh, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress
    End Sub
#End Region
#Region "Udalosti"

    ''' <summary>
    ''' Only stores the panel; its unit of work and object type are read later, in Load and on first
    ''' use of uow.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lupanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Refupanel = lupanel
    End Sub

    Private Sub OpravaDuplDokladov_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer the panel is not read, so the form can be opened without one.
        If DesignMode Then
            Exit Sub
        End If
        typDatPanelu = Refupanel.ObjectType
        ' The two suffixes name the field each button checks: FA/DL for VE and PE, OBJ/PFA for
        ' ODPFV and OVPFD; other types keep the default captions.
        If typDatPanelu Is GetType(tDokladVE) Or typDatPanelu Is GetType(tDokladPE) Then
            Me.BSimpleButton1.Text = Me.BSimpleButton1.Text & " FA"
            Me.BSimpleButton2.Text = Me.BSimpleButton2.Text & " DL"
        ElseIf typDatPanelu Is GetType(tDokladODPFV) Or typDatPanelu Is GetType(tDokladOVPFD) Then
            Me.BSimpleButton1.Text = Me.BSimpleButton1.Text & " OBJ"
            Me.BSimpleButton2.Text = Me.BSimpleButton2.Text & " PFA"
        End If

    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' Type 1 checks Cislo for VE/PE or CisloPF for ODPFV/OVPFD.
        ZistiDuplicitu(1)
    End Sub


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Type 0 checks CisloFa for VE/PE or CisloOBJ for ODPFV/OVPFD.
        ZistiDuplicitu(0)
    End Sub


    Private Sub BSimpleButtonZapni_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZapni.Click
        ZapniUnique()
    End Sub


#End Region

End Class
End Namespace
