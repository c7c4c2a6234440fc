Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Alerter
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Grid of received orders and issued proformas (tDokladODPFV), in no part of the first commit; written with the
    ''' members its callers use (GridODPFV, EcoSunServices, the bridge, EditODPFV, DokladPocetBalikov, the print
    ''' dialogs), after its sister uPanelGridOVPFD (issued orders / received proformas), which turns orders into
    ''' receipts the way this one turns them into delivery notes and invoices.
    ''' </summary>
    Partial Public Class uPanelGridODPFV
        Inherits ObneDor.Fw.Win.uPanelGrid

        ''' <summary>Orders (Skladu, DC_Postfix "OD") or proformas (Faktury); set by GridODPFV.</summary>
        Public FaSkl As eFaSkl

        Public ReadOnly Property EditDoklad As tDokladODPFV
            Get
                If FocusedObject Is Nothing Then Return Nothing
                Return CType(FocusedObject, tDokladODPFV)
            End Get
        End Property

        ''' <summary>
        ''' The quantity correction of an order (bridge UrobKorekciuMnozstva), as uPanelGridOVPFD's ShowKorekciaForm:
        ''' refused for a locked or invalid document; the panel is refreshed after the dialog.
        ''' </summary>
        Public Shared Sub ShowKorekciaForm(Objednavka As tDokladOPF, upanel As uPanelGrid)
            If Objednavka Is Nothing Then Exit Sub
            If Objednavka.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Exit Sub
            End If
            If Objednavka.NeplatnyDoklad Then
                Info.Zakaz("Neplatný doklad nie je možné opravovať")
                Exit Sub
            End If
            Dim frcPre As New FormKorekciaOBJ(CType(upanel.oAplikaciaWin, AplikaciaWinEcoSun), Objednavka)
            frcPre.ShowDialog()
            upanel.RefreshGrid()
        End Sub

        ''' <summary>
        ''' Delivery notes (lLenDL) or invoices with delivery notes from the focused, selected or X-marked orders of
        ''' the panel (bridge VytvorVydajExterny), as uPanelGridOVPFD.VytvoritPrijemExterny does for receipts.
        ''' </summary>
        Public Shared Sub VytvoritVydajExterny(ByVal lLenDL As Boolean, ByVal upanel As uPanelGrid)
            If upanel.oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisFaDlVE") = eOpravnenieAgendaUzivatelPZ.Pridanie Then
                Info.Zakaz("Nemáte oprávnenie na vytváranie dokladov FA/DL!")
                Exit Sub
            End If

            Dim dlg As New FormVyberZGridu(upanel.oAplikaciaWin, upanel.FindForm, "Generovanie dokladov z objednávok", "Generovať", False, False, False, False, eTypVyberu.Focused)
            If dlg.ShowDialogSun(upanel) = DialogResult.Cancel Then Exit Sub

            Dim lCount As Integer = upanel.GridView.GetSelectedRows().Length
            Dim Objednavky As XPCollectionSun(Of tDokladODPFV) = Nothing
            Dim Objednavka As tDokladODPFV = Nothing
            If CInt(dlg.BLookUpEditTypVyberu.EditValue) = 1 Then
                Objednavky = New XPCollectionSun(Of tDokladODPFV)(upanel.Uow, CriteriaOperator.Parse("OznacX=?", "X"))
                If Objednavky.Count > 0 Then
                    lCount = Objednavky.Count
                Else
                    Info.Vystraha("Žiadne objednávky nie sú označené X!")
                    Exit Sub
                End If
            ElseIf lCount = 0 Then
                upanel.GridView.SelectRow(upanel.GridView.FocusedRowHandle)
                lCount = 1
            End If
            If lCount = 0 Then Exit Sub

            upanel.Cursor = Cursors.WaitCursor
            Dim Velog As String = ""
            Dim VEgrid As uPanelGridVe = Nothing
            For Poradie As Integer = 0 To lCount - 1
                If Objednavky IsNot Nothing Then
                    Objednavka = Objednavky(Poradie)
                Else
                    Objednavka = DirectCast(upanel.GridView.GetRow(upanel.GridView.GetSelectedRows()(Poradie)), tDokladODPFV)
                End If
                If Objednavka IsNot Nothing Then
                    Call Objednavka.DeepReload(False)
                    VytvorVE(lLenDL, Velog, Objednavka, VEgrid, upanel.oAplikaciaWin, upanel.ParentForm, False, Date.MinValue, False, Nothing, False, Nothing)
                End If
            Next
            If VEgrid IsNot Nothing Then VEgrid.Dispose()
            If upanel.Rezim <> ePanelRezim.Vyber Then upanel.RefreshGrid()
            upanel.Cursor = Cursors.Default
            Info.ZobrazitText("Generovanie dokladov", Velog, True, True)
        End Sub

        ''' <summary>
        ''' One order to a delivery note (lLenDL) or an invoice with a delivery note through tDokladODPFV.VytvorVE; the
        ''' outcome is appended to velog ("... nebol ..." when nothing was made; DokladPocetBalikov looks for it). The
        ''' panel for printing is made on the first document and handed back in lupanel; the caller disposes it.
        ''' </summary>
        Public Shared Sub VytvorVE(lLenDL As Boolean, ByRef velog As String, Objednavka As tDokladODPFV, ByRef lupanel As uPanelGridVe,
                                   oAplikaciaWin As AplikaciaWin, ParentForm As Form, CenyPodlaKariet As Boolean, datum As Date,
                                   povolVydajDoMinusu As Boolean, pTyp As tDokladTyp, nekopirovatPolSNulovymMnozstvom As Boolean,
                                   vystrahaRozdielPolozky As Text.StringBuilder)
            Dim Doklad As tDokladVE = Nothing
            If Objednavka.Vybavena <> "V" Then
                If Not SpolFunES.NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(DirectCast(Objednavka, tDokladOPF)) Then Exit Sub
                If lLenDL AndAlso Objednavka.Typ IsNot Nothing AndAlso Objednavka.Typ.ZakazGenerovatDL Then
                    velog &= String.Format("Z objednávky {0} nebol vygenerovaný dodací list. Typ dokladu {1} má zakázané generovať dodací list.{2}",
                                           Objednavka.CisloOBJ, Objednavka.Typ.Kod, Chr(13) & Chr(10))
                Else
                    Doklad = Objednavka.VytvorVE(lLenDL, datum, povolVydajDoMinusu, pTyp, nekopirovatPolSNulovymMnozstvom, vystrahaRozdielPolozky)
                    If Doklad Is Nothing Then
                        velog &= String.Format("Z objednávky {0} nebol vygenerovaný doklad.{1}", Objednavka.CisloOBJ, Chr(13) & Chr(10))
                    End If
                End If
            Else
                velog &= String.Format("Z objednávky {0} nebol vygenerovaný doklad, lebo je už vybavená.{1}", Objednavka.CisloOBJ, Chr(13) & Chr(10))
            End If
            If Doklad Is Nothing Then Exit Sub

            SpolFunES.VystrahaObjednavkaADokladMajuRozdielneSadzbyDph2024(Doklad, Objednavka)
            If CenyPodlaKariet Then
                Dim CNK As New CenyNaKarte(False)
                Doklad.CenyNaKarte = CNK
                Doklad.NastavCenyNaKarte()
                Dim lVsetkySklady As Boolean = Doklad.CenyNaKarte.VsetkySklady
                Doklad.CenyNaKarte.VsetkySklady = True
                Doklad.AktualizujCenyPoloziek(Nothing, Nothing)
                Doklad.CenyNaKarte.VsetkySklady = lVsetkySklady
                Doklad.NepustajSumcen = False
                Doklad.Prepocet()
                Doklad.Uow.CommitChanges()
            End If
            tSablonaMail.SpracujDokladSablonaMail(Doklad, tSablonaMail.eKedySpracovanie.VznikDokladu, Nothing, "", "")
            If lLenDL Then
                velog &= String.Format("Z objednávky {0} bol vygenerovaný DL {1} {2}{3}",
                                       Objednavka.CisloOBJ, Doklad.Cislo, If(Doklad.Organizacia Is Nothing, "", Doklad.Organizacia.Nazov), Chr(13) & Chr(10))
            Else
                velog &= String.Format("Z objednávky {0} bola vygenerovaná FA+DL {1} {2}{3}",
                                       Objednavka.CisloOBJ, Doklad.Cislo, If(Doklad.Organizacia Is Nothing, "", Doklad.Organizacia.Nazov), Chr(13) & Chr(10))
            End If
            If lupanel Is Nothing Then
                lupanel = New uPanelGridVe
                With lupanel
                    .oAplikaciaWin = oAplikaciaWin
                    .Uow = Objednavka.Uow
                    .PomObjectType = GetType(tDokladVE)
                End With
            End If
        End Sub
    End Class
End Namespace
