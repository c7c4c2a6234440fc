' Builds fixed-width EDI text for the documents shown in this grid panel and chooses which
' documents to export. DajOznaceneEdi gathers objects from the unit of work (Uow, ObjectType),
' either those whose OznacX is "X" or the rows selected or focused in GridView. With klibos set it
' reloads by OznacX and narrows by FaSkl. VratTXT_SYS joins "SYS", a 14-character sender id and a
' 14-character recipient code chosen by modifikacia. vratTXT_HDR12 appends literal field labels,
' each padded to its column width by EdiNastavDlzkuRight.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Export
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

#Region "hromadna ediTect"
    ''' <summary>
    ''' DajEdiVFaktury vyber formulara vyber
    ''' </summary>
    ''' <param name="formvyber"></param>
    ''' <returns></returns>
    Function DajOznaceneEdi(formvyber As FormVyberZGriduAdresar, Optional klibos As Boolean = False) As XPCollectionSun
        ' The only path that returns Nothing is the early exit when nothing is marked and klibos
        ' is off; every other path assigns a collection.
        Dim objects As XPCollectionSun = Nothing
        ' Starts as the number of selected grid rows, and each branch below overwrites it with the
        ' size of the collection actually built.
        Dim PocetObjektov As Integer = GridView.GetSelectedRows.Length

        Dim pom As String = ""
        ' Selection type 1 ignores the grid and loads every object in Uow whose OznacX equals "X";
        ' any other value takes the rows from GridView.
        If CInt(formvyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            objects = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            ' With klibos set, an empty result is not an error, because the klibos block further
            ' down replaces this collection anyway.
            If objects.Count > 0 Then
                PocetObjektov = objects.Count
            Else
                If klibos Then
                Else
                    Info.Zakaz("Žiadne záznamy nie sú označené X")
                    Return Nothing
                End If
            End If
        Else
            ' Built without criteria so that only the grid rows added below end up in it.
            objects = New XPCollectionSun(Uow, ObjectType, False)
            ' With no multi-selection the focused row is used, so one clicked row still gives a
            ' collection of one.
            If PocetObjektov = 0 Then
                'musi byt aspon jeden vybraty
                objects.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
                PocetObjektov = 1
            Else
                'ak je vybranych viac
                Dim listhandle() As Integer = GridView.GetSelectedRows()
                ' Rows are added in the order GetSelectedRows returns their handles, each cast to
                ' XPObjectObneDor.
                For Each handle As Integer In listhandle
                    objects.Add(CType(GridView.GetRow(handle), XPObjectObneDor))
                Next
                PocetObjektov = objects.Count
            End If
        End If
        ' klibos discards whatever the branches above built. It reloads all OznacX = "X" objects,
        ' then replaces that query with DL=True when FaSkl is SKL or FA=True when FaSkl is FA.
        ' Other FaSkl values keep the plain OznacX filter.
        If klibos Then
            objects = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If FaSkl = eFaSkl.SKL Then
                objects = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=? And DL=?", "X", True))
            End If
            If FaSkl = eFaSkl.FA Then
                objects = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=? And FA=?", "X", True))
            End If
            ' When nothing matches, the focused row is added so this path does not hand back an
            ' empty collection.
            If objects.Count > 0 Then
                PocetObjektov = objects.Count
            Else
                objects.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
                PocetObjektov = 1
            End If

        End If
        Return objects
    End Function

    ''' <summary>
    ''' funkcia pre vytvorenie textoveho retazca pre hlavicku SYS v zmysle EDI
    ''' </summary>
    ''' <param name="Faktura"></param>
    ''' <param name="modifikacia">1=voBudFakturacneMiesto ean pre odberatela, 2=VlastnaOrgainzacia.nazov</param>
    ''' <returns></returns>
    Private Function VratTXT_SYS(Faktura As tDokladVE, modifikacia As Integer) As String
        ' The global settings supply the organisation's own record, which is the sender source for
        ' modification 5.
        Dim nastavenia As NastaveniaEcoSun = ADE.Nastavenia
        Dim vlasnao As tOrganizacia = nastavenia.Global.VlastnaOrganizacia
        Dim ret As String = ""
        Dim pom As String = ""
        ret = "SYS"
        ' Modification 7 takes the partner's EDIFakturacneMiesto. Codes 3, 4, 6, 8, 9 and 10 on
        ' the next statement prefer the partner EAN and fall back to that same field.
        If modifikacia = 7 Then pom = If(IsNotEmpty(Faktura.Organizacia.EDIFakturacneMiesto), Faktura.Organizacia.EDIFakturacneMiesto, "")

        'CrossJoin ean kod kniznice ak žiadne kniz. je zvoleny tak číslo fakt miesta z ISDOC
        If modifikacia = 3 Or modifikacia = 4 Or modifikacia = 6 Or modifikacia = 8 Or modifikacia = 9 Or modifikacia = 10 Then pom = If(IsNotEmpty(Faktura.Organizacia.EAN), Faktura.Organizacia.EAN, If(IsNotEmpty(Faktura.Organizacia.EDIFakturacneMiesto), Faktura.Organizacia.EDIFakturacneMiesto, ""))

        ' Codes 1 and 2 match none of these assignments, so their sender stays an empty string
        ' before padding.
        If modifikacia = 5 Then pom = If(IsNotEmpty(vlasnao.EDIFakturacneMiesto), vlasnao.EDIFakturacneMiesto, "")
        ' This runs after every modification branch, so for Velvovik a non-empty Tag1 overrides
        ' whichever sender was chosen above.
        If ADE.SpolocneAppDataEcoSun.Velvovik Then If IsNotEmpty(Faktura.Organizacia.Tag1) Then pom = Faktura.Organizacia.Tag1
        ' The sender is forced to a 14-character column. For modification 5 the record is "SYS",
        ' the organisation's own billing point padded to 14, then "ED  96AINVOICP".
        ret = ret & EdiNastavDlzkuRight(pom, 14, True, True)

        ' prijemca
        Select Case modifikacia
            ' Codes 1, 2, 5, 7 and 8 get an INVOIC recipient code with 96A, codes 3, 9 and 10
            ' INVOIC with 01B, and codes 4 and 6 DESADV with 01B. For any other code no case
            ' matches, so pom still holds the unpadded sender and that is appended.
            Case 1, 2, 5, 7, 8
                pom = "ED  96AINVOICP"   'prijemnca Metro
            Case 3, 9, 10
                pom = "ED  01BINVOICP"   'prijemnca cba
            Case 4, 6
                pom = "ED  01BDESADVP"   'prijemnca cba DL
        End Select
        ret = ret & pom
        Return ret
    End Function
    ''' <summary>
    ''' funkcia vytvori tablu HDR1 HDR12 pre faktury
    ''' </summary>
    ''' <returns></returns>
    Private Function vratTXT_HDR12() As String
        ' The record is the tag "HDR" followed by labels, each padded to its own width. The widths
        ' passed here add up to 830, so reordering, adding or resizing one field shifts every
        ' later column.
        Dim ret As String = ""
        Dim pom As String = ""
        ret = "HDR"
        pom = "HDR2_cisloFA"
        ' The first field is 15 wide and the following ones are 3, 3 and then seven of 8.
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HD3"
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        pom = "HD4"
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        pom = "HD5vyst"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HD6dod"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HD7vysk"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HD8dod"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HD9f1"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HD10F2"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR11spl"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        ' The bare "HDR" entries here and at the later 3- and 4-wide positions fill those columns
        ' with the tag text itself.
        pom = "HDR"
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        pom = "HDR13zml" 'Číslo zmluvy
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR14obj" 'Objednávka
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR15obj" 'Dátum objednávky
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR16" 'Zákaznícka karta
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR17"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR18DL"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR19DLD"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR"
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        pom = "HDR21"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR22"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR23"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR24ean"
        ' EAN-labelled fields take 17 positions, while the IČO and DIČ fields take 15.
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR25ico"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR26dic"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR27ean"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR28ean"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR29ean"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR30ean"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR31ico"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR32dic"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True) 'DIC
        pom = "HDR33ean"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True)
        pom = "HDR34ucet________"
        ret = ret & EdiNastavDlzkuRight(pom, 17, True, True) 'bankove spojenie bez IBAN uviest len 000022XX a meno banky
        pom = "HDR"
        ret = ret & EdiNastavDlzkuRight(pom, 4, True, True)
        pom = "HDR"
        ret = ret & EdiNastavDlzkuRight(pom, 4, True, True)
        pom = "HDR37var"
        ' The two following fields, labelled variable and specific symbol, are each 10 wide.
        ret = ret & EdiNastavDlzkuRight(pom, 10, True, True)
        pom = "HDR38ss"
        ret = ret & EdiNastavDlzkuRight(pom, 10, True, True)
        pom = "HDR"
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        pom = "HDR40icdph"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR41icdph"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR42iban"
        ret = ret & EdiNastavDlzkuRight(pom, 34, True, True)  'do roku 2013 max 24 +3 fitll-up
        pom = "HDR43"
        ret = ret & EdiNastavDlzkuRight(pom, 10, True, True)
        ' Eight consecutive 35-character fields follow, which together make up 280 of the 830
        ' positions.
        pom = "HDR44objednavatel1"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR45objednavatel2"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR46"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR47"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR48"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR49"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR50"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR51"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        pom = "HDR52"
        ret = ret & EdiNastavDlzkuRight(pom, 15, True, True)
        pom = "HDR53"
        ret = ret & EdiNastavDlzkuRight(pom, 8, True, True)
        pom = "HDR54"
        ret = ret & EdiNastavDlzkuRight(pom, 35, True, True)
        ' The last field is only 3 wide and closes the record; nothing is appended after it.
        pom = "H55" 'IBAN
        ret = ret & EdiNastavDlzkuRight(pom, 3, True, True)
        Return ret
    End Function

#End Region
End Class
End Namespace
