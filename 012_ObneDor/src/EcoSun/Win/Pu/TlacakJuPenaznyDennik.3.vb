' Prints cash and money-journal reports for the tree node the user picked. Tlac reads
' oTlacakTree.ParentIndex, fills TypCollection and MainCollection through one of three preparation
' functions, and sets Parameter1 from a checkbox where a report needs it. It then calls
' PripravReport with a report name. Cash-voucher nodes take their rows from the panelPokladne grid
' according to the selection mode in lObjektRadiaVybery, while the other nodes load data for the
' agenda and date range on the form through the Daj* loaders. ChcemPridatVlastne only chooses a
' report name and loads no data.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data.Enum
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPrinting
Imports DevExpress
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Enum
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

#Region "Deklaracie"

#End Region


#Region "Block tlac"


    ''' <summary>
    ''' Runs the base printing step first and does nothing further when it returns False. Node
    ''' indexes 5601, 56011, 5602, 5501 and 5502 have their own branches, and every other index goes
    ''' through PripravMainKolekciu and the Select below. The function returns True on every path,
    ''' including when the base step or a preparation step returned False.
    ''' </summary>
    Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As eTypTlace) As Boolean
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If oTlacakTree.ParentIndex = 5601 Then
                ' Cash-voucher reports are prepared only when MyBase.JeToMojPanel is True;
                ' otherwise nothing is prepared for this node.
                If MyBase.JeToMojPanel Then
                    PripravMainKolekciuPokladna(TypTlace)
                    ' Parameter1 carries the checkbox state as the text "True" or "False" rather
                    ' than as a Boolean value.
                    parentTlacakParam.objtParametreReport.Parameter1 = If(BCheckEditTlacitOrg.Checked = True, "True", "False")
                    PripravReport("RPT_JU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov)
                End If
            ElseIf oTlacakTree.ParentIndex = 56011 Then
                If MyBase.JeToMojPanel Then
                    PripravMainKolekciuPokladna(TypTlace)
                    parentTlacakParam.objtParametreReport.Parameter1 = If(BCheckEditTlacitOrg.Checked = True, "True", "False")
                    ' 56011 differs from 5601 only in the report name; the data come from the same
                    ' grid-driven collection.
                    PripravReport("RPT_JU_PokladnaDokladNovyDMViac", oTlacakTree.NodeNazov)
                End If
            ElseIf oTlacakTree.ParentIndex = 5602 Then ' Pokladna dokladna 2
                If MyBase.JeToMojPanel Then
                    ' The 5602 report is prepared without building a new collection here, so
                    ' MainCollection is left holding whatever it already had; only OdkialTlacim is
                    ' reset to 0 first.
                    OdkialTlacim = 0
                    PripravReport("RPT_JU_PokladnaDokladCM1", oTlacakTree.NodeNazov)
                End If
            ElseIf oTlacakTree.ParentIndex = 5501 Then ' Penazni dennik 1 c.1
                ' The journal parts are prepared only when loading succeeds. For these indexes
                ' PripravMainKolekciuPenaznyDennik uses the tTlacakPenaznyDennik type and
                ' DajPenaznyDennik12cast.
                If PripravMainKolekciuPenaznyDennik(TypTlace) Then
                    parentTlacakParam.objtParametreReport.Parameter1 = If(BCheckEditPodlaDatumu.Checked = True, "True", "False")
                    ' The same checkbox both goes into Parameter1 and chooses the report variant.
                    ' For example, 5501 with the box checked gives
                    ' RPT_JU_PenaznyDennik_cast1podlaDatumu with Parameter1 "True", and unchecked
                    ' gives RPT_JU_PenaznyDennik_cast1 with "False".
                    If BCheckEditPodlaDatumu.Checked Then
                        PripravReport("RPT_JU_PenaznyDennik_cast1podlaDatumu", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_JU_PenaznyDennik_cast1", oTlacakTree.NodeNazov)
                    End If
                End If
            ElseIf oTlacakTree.ParentIndex = 5502 Then ' Penazni dennik 1 c.2
                If PripravMainKolekciuPenaznyDennik(TypTlace) Then
                    parentTlacakParam.objtParametreReport.Parameter1 = If(BCheckEditPodlaDatumu.Checked = True, "True", "False")
                    If BCheckEditPodlaDatumu.Checked Then
                        PripravReport("RPT_JU_PenaznyDennik_cast2podlaDatumu", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_JU_PenaznyDennik_cast2", oTlacakTree.NodeNazov)
                    End If
                End If
            Else
                ' When PripravMainKolekciu returns False, because an agenda is required and none
                ' is picked, no report is prepared. Any index not listed in this Select falls to
                ' RPT_JU_PenaznyDennikDoklad.
                If PripravMainKolekciu(TypTlace) Then
                    Select Case oTlacakTree.ParentIndex
                        Case 5601 ' Pokladnicne doklady 1
                            PripravReport("RPT_JU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov)
                        Case 56011 ' Pokladnicne doklady 1 viac
                            PripravReport("RPT_JU_PokladnaDokladNovyDMViac", oTlacakTree.NodeNazov)
                        Case 5602 ' Pokladnicne doklady 2
                            PripravReport("RPT_JU_PokladnaDokladCM1", oTlacakTree.NodeNazov)
                        Case 5603 ' Pokladna pohyby po dokladoch
                            PripravReport("RPT_JU_PokladnaPohybyPoDokladoch", oTlacakTree.NodeNazov)
                        Case 5604 ' Pokladna pohyby po polozkach
                            PripravReport("RPT_JU_PokladnaPohybyPoPolozkach", oTlacakTree.NodeNazov)
                        Case 5605 ' Pokladnicna kniha 
                            PripravReport("RPT_JU_PokladnicnaKniha", oTlacakTree.NodeNazov)
                        Case 5606 ' Pokladnicna kniha pod dnoch
                            PripravReport("RPT_JU_PokladnicnaKnihaPoDnoch", oTlacakTree.NodeNazov)
                        Case 5607 ' Pokladnicna kniha CM
                            PripravReport("RPT_JU_PokladnicnaKnihaCM", oTlacakTree.NodeNazov)
                        Case 5701 ' Bankovy vypis sumarny
                            PripravReport("RPT_JU_BankovyVypisSumarny", oTlacakTree.NodeNazov)
                        Case 5702 ' Bankovy vypis polozkovy
                            PripravReport("RPT_JU_BankovyVypisPolozkovy", oTlacakTree.NodeNazov)
                        Case 5801 ' Iny pijem vydaj sumarny
                            PripravReport("RPT_JU_InyPrijemVydajSumarny", oTlacakTree.NodeNazov)
                        Case 5802 ' Iny pijem vydaj polozkovy
                            PripravReport("RPT_JU_InyPrijemVydajPolozkovy", oTlacakTree.NodeNazov)
                        Case 5901 ' RPT_JU_ZakladDaneInformativny
                            PripravReport("RPT_JU_ZakladDaneInformativny", oTlacakTree.NodeNazov)
                        Case 5902 ' RPT_JU_ZakladDanePolozkovy
                            PripravReport("RPT_JU_ZakladDanePolozkovy", oTlacakTree.NodeNazov)
                        Case 5904 '  RPT_JU_PolozkovyPrehlad
                            PripravReport("RPT_JU_PolozkovyPrehlad", oTlacakTree.NodeNazov)
                        Case 5903 ' RPT_JU_ZakladDaneInformativnyStlpce
                            PripravReport("RPT_JU_ZakladDaneInformativnyStlpce", oTlacakTree.NodeNazov)
                        Case 5992 ' RPT_JU_SocialnyFondPolozkovy
                            PripravReport("RPT_JU_SocialnyFondPolozkovy", oTlacakTree.NodeNazov)
                        Case Else
                            PripravReport("RPT_JU_PenaznyDennikDoklad", oTlacakTree.NodeNazov)
                    End Select
                End If
            End If
        End If
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Only when the node's TypStav is MaVlastne is a report name chosen from ParentIndex. No
    ''' collection is loaded and no Parameter1 is set here. Because no checkbox is read, 5501 and
    ''' 5502 map to the plain cast1 and cast2 reports, and unlisted indexes fall back to
    ''' RPT_JU_PenaznyDennikDoklad.
    ''' </summary>
    Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 5501 ' Penazni dennik 1 c.1
                    PripravReport("RPT_JU_PenaznyDennik_cast1", oTlacakTree.NodeNazov)
                Case 5502 ' Penazni dennik 1 c.2
                    PripravReport("RPT_JU_PenaznyDennik_cast2", oTlacakTree.NodeNazov)
                Case 5601 ' Pokladnicne doklady 1
                    PripravReport("RPT_JU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov)
                Case 56011 ' Pokladnicne doklady 1 viac
                    PripravReport("RPT_JU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov)
                Case 5602 ' Pokladnicne doklady 2
                    PripravReport("RPT_JU_PokladnaDokladCM1", oTlacakTree.NodeNazov)
                Case 5603 ' Pokladna pohyby po dokladoch
                    PripravReport("RPT_JU_PokladnaPohybyPoDokladoch", oTlacakTree.NodeNazov)
                Case 5604 ' Pokladna pohyby po polozkach
                    PripravReport("RPT_JU_PokladnaPohybyPoPolozkach", oTlacakTree.NodeNazov)
                Case 5605 ' Pokladnicna kniha 
                    PripravReport("RPT_JU_PokladnicnaKniha", oTlacakTree.NodeNazov)
                Case 5606 ' Pokladnicna kniha pod dnoch
                    PripravReport("RPT_JU_PokladnicnaKnihaPoDnoch", oTlacakTree.NodeNazov)
                Case 5607 ' Pokladnicna kniha CM
                    PripravReport("RPT_JU_PokladnicnaKnihaCM", oTlacakTree.NodeNazov)
                Case 5701 ' Bankovy vypis sumarny
                    PripravReport("RPT_JU_BankovyVypisSumarny", oTlacakTree.NodeNazov)
                Case 5702 ' Bankovy vypis polozkovy
                    PripravReport("RPT_JU_BankovyVypisPolozkovy", oTlacakTree.NodeNazov)
                Case 5801 ' Iny pijem vydaj sumarny
                    PripravReport("RPT_JU_InyPrijemVydajSumarny", oTlacakTree.NodeNazov)
                Case 5802 ' Iny pijem vydaj polozkovy
                    PripravReport("RPT_JU_InyPrijemVydajPolozkovy", oTlacakTree.NodeNazov)
                Case 5901 ' RPT_JU_ZakladDaneInformativny
                    PripravReport("RPT_JU_ZakladDaneInformativny", oTlacakTree.NodeNazov)
                Case 5902 ' RPT_JU_ZakladDanePolozkovy
                    PripravReport("RPT_JU_ZakladDanePolozkovy", oTlacakTree.NodeNazov)
                Case 5904 'RPT_JU_ZakladDanePolozkovy
                    PripravReport("RPT_JU_ZakladDanePolozkovy", oTlacakTree.NodeNazov)
                Case 5903 ' RPT_JU_ZakladDaneInformativnyStlpce
                    PripravReport("RPT_JU_ZakladDaneInformativnyStlpce", oTlacakTree.NodeNazov)
                Case 5992 ' RPT_JU_SocialnyFondPolozkovy
                    PripravReport("RPT_JU_SocialnyFondPolozkovy", oTlacakTree.NodeNazov)
                Case Else
                    PripravReport("RPT_JU_PenaznyDennikDoklad", oTlacakTree.NodeNazov)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Loads MainCollection for the agenda and date range on the form, and Tlac uses the result to
    ''' decide whether to prepare a report. The result is False only when an agenda is required and
    ''' none is selected; every load path returns True.
    ''' </summary>
    Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Me.TypCollection = GetType(tTlacakPenaznyDennikDoklad)
        ' The agenda id keeps this initial value for the nodes that skip the agenda check. The
        ' date bounds stay at Date.MinValue and Date.MaxValue when their editors are empty, and
        ' those are the values the loaders receive.
        Dim lAgendaId As System.Guid = New Guid
        Dim lDatumOd As Date = Date.MinValue
        Dim lDatumDo As Date = Date.MaxValue

        ' Nodes 5501, 5502, 5601, 56011, 5602 and 5901 to 5904 need no agenda and leave this block
        ' empty. All other nodes need a BLookUpEditPokladna selection, cast to
        ' tAgendaPenaznyDennik. For example, 5605 with nothing selected shows the notice and
        ' returns False, so Tlac skips PripravReport.
        If oTlacakTree.ParentIndex = 5501 Or oTlacakTree.ParentIndex = 5502 Or oTlacakTree.ParentIndex = 5601 Or oTlacakTree.ParentIndex = 56011 Or oTlacakTree.ParentIndex = 5602 _
            Or oTlacakTree.ParentIndex = 5901 Or oTlacakTree.ParentIndex = 5902 Or oTlacakTree.ParentIndex = 5903 Or oTlacakTree.ParentIndex = 5904 Then
        Else
            If Me.BLookUpEditPokladna.EditValueObject IsNot Nothing Then
                lAgendaId = CType(Me.BLookUpEditPokladna.EditValueObject, tAgendaPenaznyDennik).Oid
            Else
                Fw.Win.Info.Oznam("Nie je vybratá agenda.")
                Return False
            End If
        End If

        ' Each bound is read on its own, so an empty Od with a filled Do passes Date.MinValue
        ' together with the chosen end date.
        If Me.BDateEditOd.EditValue IsNot Nothing Then
            lDatumOd = CDate(Me.BDateEditOd.EditValue)
        End If
        If Me.BDateEditDo.EditValue IsNot Nothing Then
            lDatumDo = CDate(Me.BDateEditDo.EditValue)
        End If

        ' Picks the loader by node. 5501 and 5502 use the two-part journal; 5604, 5702, 5802 and
        ' 5992 use the item loader; 5901 to 5904 use the tax-base loader; 5603, 5605, 5606, 5701,
        ' 5801 and any other index use the document loader. A change to this list should go with
        ' the agenda list above, because loaders for the exempt nodes receive the default agenda
        ' id.
        Select Case oTlacakTree.ParentIndex
            Case 5501, 5502
                Me.MainCollection = DajPenaznyDennik12cast(lAgendaId, lDatumOd, lDatumDo)
            Case 5603, 5605, 5606, 5701, 5801
                Me.MainCollection = DajPenaznyDennikDoklady(lAgendaId, lDatumOd, lDatumDo)
            Case 5604, 5702, 5802
                Me.MainCollection = DajPenaznyDennikPolozky(lAgendaId, lDatumOd, lDatumDo)
            Case 5901, 5902, 5903, 5904
                Me.MainCollection = DajPenaznyDennikZakladDane(lAgendaId, lDatumOd, lDatumDo)
            Case 5992
                Me.MainCollection = DajPenaznyDennikPolozky(lAgendaId, lDatumOd, lDatumDo)
            Case Else
                Me.MainCollection = DajPenaznyDennikDoklady(lAgendaId, lDatumOd, lDatumDo)
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Follows the same flow as PripravMainKolekciu, except that TypCollection is
    ''' tTlacakPenaznyDennik. Tlac calls it only for 5501 and 5502, which skip the agenda check and
    ''' load through DajPenaznyDennik12cast, so on that path it returns True.
    ''' </summary>
    Function PripravMainKolekciuPenaznyDennik(ByVal odkial As Integer) As Boolean
        Me.TypCollection = GetType(tTlacakPenaznyDennik)
        Dim lAgendaId As System.Guid = New Guid
        Dim lDatumOd As Date = Date.MinValue
        Dim lDatumDo As Date = Date.MaxValue

        If oTlacakTree.ParentIndex = 5501 Or oTlacakTree.ParentIndex = 5502 Or oTlacakTree.ParentIndex = 5601 Or oTlacakTree.ParentIndex = 56011 Or oTlacakTree.ParentIndex = 5602 _
             Or oTlacakTree.ParentIndex = 5901 Or oTlacakTree.ParentIndex = 5902 Or oTlacakTree.ParentIndex = 5903 Or oTlacakTree.ParentIndex = 5904 Then
        Else
            If Me.BLookUpEditPokladna.EditValueObject IsNot Nothing Then
                lAgendaId = CType(Me.BLookUpEditPokladna.EditValueObject, tAgendaPenaznyDennik).Oid
            Else
                Fw.Win.Info.Oznam("Nie je vybratá agenda.")
                Return False
            End If
        End If

        If Me.BDateEditOd.EditValue IsNot Nothing Then
            lDatumOd = CDate(Me.BDateEditOd.EditValue)
        End If
        If Me.BDateEditDo.EditValue IsNot Nothing Then
            lDatumDo = CDate(Me.BDateEditDo.EditValue)
        End If

        Select Case oTlacakTree.ParentIndex
            Case 5501, 5502
                Me.MainCollection = DajPenaznyDennik12cast(lAgendaId, lDatumOd, lDatumDo)
            Case 5603, 5605, 5606, 5701, 5801
                Me.MainCollection = DajPenaznyDennikDoklady(lAgendaId, lDatumOd, lDatumDo)
            Case 5604, 5702, 5802
                Me.MainCollection = DajPenaznyDennikPolozky(lAgendaId, lDatumOd, lDatumDo)
            Case 5901, 5902, 5903, 5904
                Me.MainCollection = DajPenaznyDennikZakladDane(lAgendaId, lDatumOd, lDatumDo)
            Case 5992
                Me.MainCollection = DajPenaznyDennikPolozky(lAgendaId, lDatumOd, lDatumDo)
            Case Else
                Me.MainCollection = DajPenaznyDennikDoklady(lAgendaId, lDatumOd, lDatumDo)
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Builds MainCollection from rows of the panelPokladne grid instead of from a loader query,
    ''' following lObjektRadiaVybery.VyberZGridu. Each chosen row is fetched again from
    ''' UnitOfWorkEcoSun by its Oid, so the collection holds objects of that session. Rows whose
    ''' agenda code is eJUagenda.Pokladna pass through PohybClenenieRozdelenie before they are
    ''' added. A mode not matched below leaves the collection empty, and the function returns True
    ''' in every case.
    ''' </summary>
    Function PripravMainKolekciuPokladna(ByVal odkial As Integer) As Boolean

        Me.TypCollection = GetType(tPenaznyDennikDoklad)
        ' A new collection is created on each call, so rows from an earlier print are not carried
        ' over.
        Me.MainCollection = New XPCollectionSunDisplay(UnitOfWorkEcoSun, TypCollection, False)

        Select Case lObjektRadiaVybery.VyberZGridu
            Case eAkeZaznamyGridu.ocitane
                ' ocitane walks the row handles listed in OznaceneRiadky, in that list's order.
                For Each lRowHandle As Integer In lObjektRadiaVybery.OznaceneRiadky
                    Dim lRowPokladnaDokladov = panelPokladne.GridView.GetRow(lRowHandle)
                    Dim l_Pokladna = UnitOfWorkEcoSun.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Oid = ?", lRowPokladnaDokladov.Oid))
                    If l_Pokladna.AgendaDennik.Kod = eJUagenda.Pokladna Then
                        PohybClenenieRozdelenie(l_Pokladna)
                    End If
                    Me.MainCollection.Add(l_Pokladna)
                Next
            Case eAkeZaznamyGridu.odfiltrovane, eAkeZaznamyGridu.sucetSuma
                ' odfiltrovane and sucetSuma both take every data row of the grid view from 0 to
                ' DataRowCount - 1. With three rows, that is handles 0, 1 and 2.
                For PokladnaN As Integer = 0 To panelPokladne.GridView.DataRowCount - 1
                    Dim lRowPokladnaDokladov = panelPokladne.GridView.GetRow(PokladnaN)
                    Dim l_Pokladna = UnitOfWorkEcoSun.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Oid = ?", lRowPokladnaDokladov.Oid))
                    If l_Pokladna.AgendaDennik.Kod = eJUagenda.Pokladna Then
                        PohybClenenieRozdelenie(l_Pokladna)
                    End If
                    Me.MainCollection.Add(l_Pokladna)
                Next
            Case eAkeZaznamyGridu.oznacene
                For i As Integer = 0 To panelPokladne.GridView.DataRowCount - 1
                    Dim lGridRow As tPenaznyDennikDoklad = CType(panelPokladne.GridView.GetRow(i), tPenaznyDennikDoklad)
                    ' oznacene keeps only rows whose OznacX is exactly "X"; the ?. operator makes
                    ' a Nothing row count as not marked.
                    If lGridRow?.OznacX = "X" Then
                        Dim l_PokladnaDokladu As tPenaznyDennikDoklad = UnitOfWorkEcoSun.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Oid = ?", lGridRow.Oid))
                        If l_PokladnaDokladu.AgendaDennik.Kod = eJUagenda.Pokladna Then
                            PohybClenenieRozdelenie(l_PokladnaDokladu)
                        End If
                        Me.MainCollection.Add(l_PokladnaDokladu)
                    End If
                Next
            Case eAkeZaznamyGridu.oznaceneUzivatelom
                ' oznaceneUzivatelom keeps a row when its OznacVx text contains the current user's
                ' Id. A Nothing row or a Nothing OznacVx yields Nothing, which If treats as False.
                Dim lIdUzivatela As String = CType(Me.Uow, UnitOfWorkSun).AplikaciaData.AktualnyUzivatel.Id
                For i As Integer = 0 To panelPokladne.GridView.DataRowCount - 1
                    Dim llGridRow As tPenaznyDennikDoklad = CType(panelPokladne.GridView.GetRow(i), tPenaznyDennikDoklad)
                    If llGridRow?.OznacVx?.Contains(lIdUzivatela) Then
                        Dim l_PokladnaDokladu As tPenaznyDennikDoklad = UnitOfWorkEcoSun.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Oid = ?", llGridRow.Oid))
                        If l_PokladnaDokladu.AgendaDennik.Kod = eJUagenda.Pokladna Then
                            PohybClenenieRozdelenie(l_PokladnaDokladu)
                        End If
                        Me.MainCollection.Add(l_PokladnaDokladu)
                    End If
                Next
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Creates one tPenaznyDennikRozuctovanie in the given unit of work that links rozz to a
    ''' movement breakdown with amount ciastkaROZ. It returns Nothing when pohybClenn is Nothing or
    ''' the amount is zero, so callers must test the result. For example, 0 gives Nothing, while
    ''' 120.50 gives a new row with Ciastka 120.50 and a fresh Oid.
    ''' </summary>
    Private Function PohybClenenieRoz(ByVal lUnitOfWorkEcoSun As UnitOfWorkEcoSun,
                                      ByVal pohybClenn As tPohybCleneniePenaznyDennik,
                                      ByVal rozz As tPenaznyDennik,
                                      ByVal ciastkaROZ As Decimal) As tPenaznyDennikRozuctovanie
        Dim rozUcto As tPenaznyDennikRozuctovanie = Nothing

        If pohybClenn IsNot Nothing Then
            If ciastkaROZ <> 0 Then
                ' The breakdown is looked up again in lUnitOfWorkEcoSun by its Oid, so the new row
                ' refers to an object from its own session rather than to the instance passed in.
                Dim clenenieROZ = lUnitOfWorkEcoSun.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("Oid = ?", pohybClenn.Oid))
                rozUcto = New tPenaznyDennikRozuctovanie(lUnitOfWorkEcoSun)
                rozUcto.Ciastka = ciastkaROZ
                rozUcto.PohybClenenie = clenenieROZ
                ' Oid is set explicitly to a new Guid right after construction, before the link to
                ' rozz is made.
                rozUcto.Oid = Guid.NewGuid
                rozUcto.PenaznyDennik = rozz
            End If
        End If

        Return rozUcto
    End Function


End Class
End Namespace
