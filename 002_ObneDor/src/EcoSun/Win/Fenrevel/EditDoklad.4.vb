' Part of the EditDoklad document edit form that adapts the window to the document held in led.
' VypisInfoZmenaTypu either warns about a numbering gap or rebuilds the header caption and window
' title for the concrete form subtype, with lSomFA choosing between the invoice-style and the base
' document number. For internal issue and receipt forms it then calls NastavPodlaTypu, which shows
' or hides optional layout groups from flags on the document's Typ. InicializujZlavaBar locks the
' discount toolbar buttons when the document blocks discounts.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditDoklad
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' With lIbaOznamu True and a previous type present, it only shows the warning and leaves
        ''' the titles unchanged. Otherwise it sets both the bar caption and Me.Text from the number
        ''' field that belongs to that document kind.
        ''' </summary>
        Private Function VypisInfoZmenaTypu(ByVal lIbaOznamu As Boolean) As Boolean

            ' TypPred is read as the type the document had before the change, because the warning
            ' names its Kod and Nazov as the number series that will get a gap.
            If lIbaOznamu AndAlso led.TypPred IsNot Nothing Then
                Info.Vystraha("Touto zmenou spôsobíte medzeru v číselnej rade na dokladoch typu '" & led.TypPred.Kod.ToString() & " " & led.TypPred.Nazov & "'")
            Else
                ' Each form kind is tested in its own If rather than ElseIf, so a form matching
                ' none of these subtypes keeps its existing titles.
                If TypeOf Me Is EditVE Then
                    If lSomFA Then
                        ' Movement code 204 switches the issued-invoice caption to the daily
                        ' closing wording. Here the bar shows Cislo while the window title shows
                        ' CisloFa.
                        If CType(led, ObneDor.EcoSun.Data.tDokladVE).Typ.TypPohybu.Kod = 204 Then
                            Me.BarStaticItemNadpis.Caption = "Denná uzávierka " & CType(led, ObneDor.EcoSun.Data.tDokladVE).Cislo.ToString()
                            Me.Text = "Denná uzávierka " & CType(led, ObneDor.EcoSun.Data.tDokladVE).CisloFa.ToString()
                        Else
                            Me.BarStaticItemNadpis.Caption = "Faktúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladVE).CisloFa.ToString()
                            Me.Text = "Faktúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladVE).CisloFa.ToString()
                        End If
                    Else
                        Me.BarStaticItemNadpis.Caption = "Dodací list " & CType(led, ObneDor.EcoSun.Data.tDokladVE).Cislo.ToString()
                        Me.Text = "Dodací list " & CType(led, ObneDor.EcoSun.Data.tDokladVE).Cislo.ToString()
                    End If
                End If

                If TypeOf Me Is EditPE Then
                    If lSomFA Then
                        Me.BarStaticItemNadpis.Caption = "Faktúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladPE).CisloFa.ToString()
                        Me.Text = "Faktúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladPE).CisloFa.ToString()
                    Else
                        Me.BarStaticItemNadpis.Caption = "Príjemka " & CType(led, ObneDor.EcoSun.Data.tDokladPE).Cislo.ToString()
                        Me.Text = "Príjemka " & CType(led, ObneDor.EcoSun.Data.tDokladPE).Cislo.ToString()
                    End If
                End If

                If TypeOf Me Is EditODPFV Then
                    If lSomFA Then
                        Me.BarStaticItemNadpis.Caption = "Predfaktúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloPF.ToString()
                        Me.Text = "Predfaktúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloPF.ToString()
                    Else
                        Me.BarStaticItemNadpis.Caption = "Objednávka došlá " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloOBJ.ToString()
                        Me.Text = "Objednávka došlá " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloOBJ.ToString
                        ' Typ? yields Nothing when the document has no type, and a Nothing
                        ' comparison counts as False in If, so the plain received-order titles
                        ' stay in place.
                        If CType(led, ObneDor.EcoSun.Data.tDokladODPFV).Typ?.JeInternaObj = True Then
                            Me.BarStaticItemNadpis.Caption = "Interná objednávka " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloOBJ.ToString()
                            Me.Text = "Interná objednávka " & CType(led, ObneDor.EcoSun.Data.tDokladODPFV).CisloOBJ.ToString
                        End If
                    End If
                End If

                If TypeOf Me Is EditOVPFD Then
                    If lSomFA Then
                        Me.BarStaticItemNadpis.Caption = "Predfaktúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladOVPFD).CisloPF.ToString()
                        Me.Text = "Predfaktúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladOVPFD).CisloPF.ToString()
                    Else
                        Me.BarStaticItemNadpis.Caption = "Objednávka vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladOVPFD).CisloOBJ.ToString()
                        Me.Text = "Objednávka vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladOVPFD).CisloOBJ.ToString

                    End If
                End If

                If TypeOf Me Is EditVI Then
                    Me.BarStaticItemNadpis.Caption = "Výdaj interný " & CType(led, ObneDor.EcoSun.Data.tDokladVI).Cislo.ToString()
                    Me.Text = "Výdaj interný " & CType(led, ObneDor.EcoSun.Data.tDokladVI).Cislo.ToString
                    ' Internal issue forms re-apply the type-driven layout visibility right after
                    ' the title, so a type change also updates which groups are shown.
                    NastavPodlaTypu()
                End If

                If TypeOf Me Is EditPI Then
                    Me.BarStaticItemNadpis.Caption = "Príjem interný " & CType(led, ObneDor.EcoSun.Data.tDokladPI).Cislo.ToString()
                    Me.Text = "Príjem interný " & CType(led, ObneDor.EcoSun.Data.tDokladPI).Cislo.ToString
                    NastavPodlaTypu()
                End If

                If TypeOf Me Is EditPDFD Then
                    Me.BarStaticItemNadpis.Caption = "Preddavková fatúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladPDFD).CisloFa.ToString()
                    Me.Text = "Preddavková fatúra došlá " & CType(led, ObneDor.EcoSun.Data.tDokladPDFD).CisloFa.ToString()

                End If

                If TypeOf Me Is EditPDFV Then
                    Me.BarStaticItemNadpis.Caption = "Preddavková fatúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladPDFV).CisloFa.ToString()
                    Me.Text = "Preddavková fatúra vystavená " & CType(led, ObneDor.EcoSun.Data.tDokladPDFV).CisloFa.ToString()

                End If

                If TypeOf Me Is EditCP Then
                    Me.BarStaticItemNadpis.Caption = "Cenová ponuka " & CType(led, ObneDor.EcoSun.Data.tDokladCP).Cislo.ToString()
                    Me.Text = "Cenová ponuka " & CType(led, ObneDor.EcoSun.Data.tDokladCP).Cislo.ToString()
                End If

                If TypeOf Me Is EditCD Then
                    Me.BarStaticItemNadpis.Caption = "Cenový dopyt " & CType(led, ObneDor.EcoSun.Data.tDokladCD).Cislo.ToString()
                    Me.Text = "Cenový dopyt " & CType(led, ObneDor.EcoSun.Data.tDokladCD).Cislo.ToString()
                End If
            End If

            ' The result is True on every path; callers get no failure signal from it.
            Return True
        End Function


        Private Sub NastavPodlaTypu()
            ' Without a document there is no Typ to read, so all layout groups keep their current
            ' visibility.
            If IsNothing(led) Then
                Return
            End If

            With led
                ' Each layout group is checked for Nothing because a given edit form may not
                ' contain that group.
                If Me.pLayoutZariadenie IsNot Nothing Then
                    Dim lZadavat As Boolean?
                    ' lZadavat is nullable: it is Nothing when the document has no type.
                    lZadavat = .Typ?.ZadavatZariadenie
                    Dim lZadavatTilemna As Boolean? = lZadavat
                    ' When lZadavat is Nothing, Not gives Nothing, which If treats as False, so it
                    ' falls to the Else branch. There, Nothing And True stays Nothing and Nothing
                    ' And False becomes False, so the group is still hidden.
                    If Not lZadavatTilemna Then
                        lZadavat = False
                    Else
                        ' A True type flag is kept only if either the CRM or the Pro device module
                        ' is enabled globally. Example: flag True, both modules off, gives True
                        ' And False = False.
                        lZadavat = lZadavat And (ADE.Nastavenia.Global.CrmModulyZariadenia Or ADE.Nastavenia.Global.ProModulyZariadenia)
                    End If
                    ' Even when enabled, the device group stays hidden under the Mini licence.
                    If lZadavat AndAlso Not Fw.Base.Licencie.Mini Then
                        Me.pLayoutZariadenie.ContentVisible = True
                    Else
                        Me.pLayoutZariadenie.ContentVisible = False
                    End If
                End If

                If Me.pLayoutzamestnanec IsNot Nothing Then
                    Dim lZadavat As Boolean?
                    lZadavat = .Typ?.ZadavatZamestnanca
                    ' The employee group needs only the type flag and a non-Mini licence; unlike
                    ' devices, no global module setting is consulted.
                    If lZadavat AndAlso Not Fw.Base.Licencie.Mini Then
                        Me.pLayoutzamestnanec.ContentVisible = True
                    Else
                        Me.pLayoutzamestnanec.ContentVisible = False
                    End If
                End If

                If Me.pLayoutOrganizacia IsNot Nothing Then
                    ' Organization, billing address and recipient groups all follow the same
                    ' ZadavatOrganizaciu flag, so they always appear or disappear together.
                    If .Typ?.ZadavatOrganizaciu = True Then
                        Me.pLayoutOrganizacia.ContentVisible = True
                    Else
                        Me.pLayoutOrganizacia.ContentVisible = False
                    End If
                End If

                If Me.pLayoutFaktAdresa IsNot Nothing Then
                    If .Typ?.ZadavatOrganizaciu = True Then
                        Me.pLayoutFaktAdresa.ContentVisible = True
                    Else
                        Me.pLayoutFaktAdresa.ContentVisible = False
                    End If
                End If

                If Me.pLayoutPrijemca IsNot Nothing Then
                    If .Typ?.ZadavatOrganizaciu = True Then
                        Me.pLayoutPrijemca.ContentVisible = True
                    Else
                        Me.pLayoutPrijemca.ContentVisible = False
                    End If
                End If
            End With


        End Sub

        Protected Sub InicializujZlavaBar()
            ' Buttons are only disabled here, never re-enabled, so a document without the block
            ' leaves them in whatever state they already had.
            If led.BlokovanaZlava Then
                Me.BarButtonIndZlavaNaDoklad.Enabled = False
                Me.BarButtonObratZlava.Enabled = False
                Me.BarButtonZakaznickaZlava.Enabled = False
                Me.BarButtonZrusAllZlavy.Enabled = False
            End If
        End Sub

    End Class

End Namespace
