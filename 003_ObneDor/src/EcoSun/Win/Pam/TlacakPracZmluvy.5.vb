' Sets up the parameter form for printing employment documents the first time its group is shown.
' It opens a unit of work. The selected print-tree index then decides which layout groups and
' items are visible and which employees or employment relationships fill the checked combo box.
' Each combo item's text is a name plus a number, and the same text is rebuilt from the focused
' grid row to pre-check that entry, so both must keep one format. When the parameter panel has the
' grid type the tree allows, the combo is locked to that row; otherwise the user picks freely.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPracZmluvy
    Inherits TlacakEcoSun

#Region "Show group"
    Public Overrides Sub PoShowGroup()
        ' The body runs only while UzInitializoval is False, and this method never changes the
        ' flag, so whatever sets it decides whether a later show rebuilds the combo items.
        If UzInitializoval = False Then
            MyBase.PoShowGroup()
            ' Every query below reads through this unit of work, so it has to exist before the
            ' Select Case runs. Later code casts it to UnitOfWorkSun to reach the application's
            ' year and period.
            Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)

            ' Indexes 32 and 33 need no employee selection. They hide the relationship picker and
            ' the meal and work groups and show only the XML-saving item. The ParentIndex block
            ' further down is skipped for them, so those groups stay hidden.
            If Me.oTlacakTree.Index = 32 OrElse Me.oTlacakTree.Index = 33 Then ' QOS, QOS+Spravidlovty
                DirectCast(Me.lciPracovnyPomer, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                DirectCast(Me.lcgStravovanie, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                DirectCast(Me.lcgVykonPrace, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                DirectCast(Me.lciUlozenieXML, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                ' Every other index hides the XML item, and the Select Case below fills the
                ' employee combo.
                DirectCast(Me.lciUlozenieXML, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                '
                ' Zoznam pracovnych pomerov v druhom rozbaleni ich bude menej ako v prvom kedze vyberame tychto pracovnikov,
                ' ktori maju prave v periode pracovny pomer a zaroven nie su iba do konca tohto periodu.
                '
                Select Case Me.oTlacakTree.Index
                    ' Lists relationships for an agreement on adjusting working time.
                    Case 51 ' Dohoda o upráve pacovnej doby       

                        ' Builds the first day of the current period: the application year with
                        ' Obdobie used as the month. For period 3 this gives day 1 of month 3 of
                        ' that year. An Obdobie outside 1 to 12 makes the Date constructor throw.
                        Dim obdobieOd As Date = New Date(CInt(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok), DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie, 1).Date

                        Dim s As DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer) = New DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer)(Me.Uow)
                        ' The database query keeps only relationships whose TypZamestnancaSPcislo
                        ' is 1, whose TypPracovnehoPomeru is 1 or 3, and whose DruhZamestnania
                        ' code is "000". Rows are sorted by surname, first name and number, so
                        ' same-named people appear together, told apart by Cislo.
                        Dim pamPraPomer As List(Of ZozZamestnancov) = (From a In s
                                    Where a.Parametre.DruhRLFO.TypZamestnancaSPcislo = 1 AndAlso (a.TypPracovnehoPomeru = 1 OrElse a.TypPracovnehoPomeru = 3) AndAlso a.DruhZamestnania.DruhZamestnania = "000"
                                    Order By a.Zamestnanec.Priezvisko,
                                    a.Zamestnanec.Meno,
                                    a.Cislo
                                    Select New ZozZamestnancov() With {
                                    .Cislo = a.Cislo,
                                    .PriezviskoMenoTitul = CStr(a.Zamestnanec.PriezviskoMenoTitul),
                                    .Zaciatok = CDate(a.Zaciatok),
                                    .Koniec = CDate(a.Koniec),
                                    .TypZamestnancaSPcislo = CInt(a.Parametre.DruhRLFO.TypZamestnancaSPcislo),
                                    .TypPracovnehoPomeru = a.TypPracovnehoPomeru,
                                    .DruhZamestnania = a.DruhZamestnania.DruhZamestnania
                    }).ToList

                        For Each pamPraPomerRecord In pamPraPomer
                            ' The in-memory test keeps a relationship only if it spans the first
                            ' day of the period, meaning it started on or before that day and ends
                            ' on or after it. A Koniec equal to DateTime.MinValue fails the second
                            ' test, so such a record is not listed here.
                            If pamPraPomerRecord.Koniec.Date >= obdobieOd AndAlso pamPraPomerRecord.Zaciatok.Date <= obdobieOd Then
                                Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(pamPraPomerRecord.PriezviskoMenoTitul & " " & CStr(pamPraPomerRecord.Cislo), CheckState.Unchecked, True)
                            End If
                        Next

                        ' The preselection applies only when a parameter panel exists and its
                        ' runtime type is exactly the grid panel type this tree node permits; a
                        ' subclass does not match.
                        If Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                            Dim ozam As tPamPracovnyPomer = Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
                            ' The lookup key repeats the "name number" format used when the items
                            ' were added. IndexOf returns -1 when the focused relationship was
                            ' dropped by the period filter above.
                            Dim idx As Integer = Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(ozam?.Zamestnanec?.PriezviskoMenoTitul & " " & ozam?.Cislo)
                            ' This bounds check leaves the list with nothing checked when the
                            ' focused record is not among the items.
                            If idx >= 0 AndAlso Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Count > 0 AndAlso idx < Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Count Then
                                Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items(idx).CheckState = CheckState.Checked
                            End If
                            ' The combo is disabled once a grid row drives the choice, so the
                            ' printout stays tied to that record. It is disabled even when no item
                            ' could be checked.
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = False
                        Else
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = True
                        End If
                    ' These two documents list employees from the personnel table rather than
                    ' their relationships. Each item is keyed by name and RodneCislo.
                    Case 27, 30 ' dohoda o ukonceni, dohoda o vypezicke
                        Dim s As DevExpress.Xpo.XPQuery(Of tPamKmen) = New DevExpress.Xpo.XPQuery(Of tPamKmen)(Me.Uow)
                        Dim zam As List(Of ZozZamestnancov) = (From a In s
                                    Order By
                                    a.Priezvisko,
                                    a.Meno,
                                    a.RodneCislo
                                    Select New ZozZamestnancov() With {
                                    .RodneCislo = a.RodneCislo,
                                    .PriezviskoMenoTitul = CStr(a.PriezviskoMenoTitul)
                    }).ToList

                        For Each oZoz As ZozZamestnancov In zam
                            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(oZoz.PriezviskoMenoTitul & " " & oZoz.RodneCislo, CheckState.Unchecked, True)
                        Next

                        If Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                            ' The focused row is read as a tPamKmen, so the permitted grid for
                            ' these indexes has to show personnel records.
                            Dim ozam As tPamKmen = Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)

                            ' The key must match the text built in the loop above, meaning name,
                            ' one space, then RodneCislo.
                            Dim idx As Integer = Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(ozam?.PriezviskoMenoTitul & " " & ozam.RodneCislo)
                            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items(idx).CheckState = CheckState.Checked
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = False
                        Else
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = True
                        End If
                    ' Employment contract: lists relationships still running at the start of the
                    ' period.
                    Case 24 ' pracovny pomer
                        '
                        ' Rozbalujeme vsetkych ktori nemaju datum skoncenia, 
                        '
                        Dim obdobieOd As Date = New Date(CInt(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok), DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie, 1).Date

                        Dim s As DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer) = New DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer)(Me.Uow)
                        Dim pamPraPomer As List(Of ZozZamestnancov) = (From a In s
                                    Order By
                                    a.Zamestnanec.Priezvisko,
                                    a.Zamestnanec.Meno,
                                    a.Cislo
                                    Select New ZozZamestnancov() With {
                                    .Cislo = a.Cislo,
                                    .PriezviskoMenoTitul = CStr(a.Zamestnanec.PriezviskoMenoTitul),
                                    .Zaciatok = CDate(a.Zaciatok),
                                    .Koniec = CDate(a.Koniec),
                                    .TypZamestnancaSPcislo = CInt(a.Parametre.DruhRLFO.TypZamestnancaSPcislo),
                                    .TypPracovnehoPomeru = a.TypPracovnehoPomeru,
                                    .DruhZamestnania = a.DruhZamestnania.DruhZamestnania
                    }).ToList

                        Dim pocet As Integer = 0
                        For Each pamPraPomerRecord In pamPraPomer
                            ' A Koniec of DateTime.MinValue is treated as having no end date, so
                            ' open-ended relationships are listed. The others are listed only if
                            ' they end on or after the first day of the period. The pocet counter
                            ' is updated here but never read in this method.
                            If pamPraPomerRecord.Koniec.Date = DateTime.MinValue OrElse pamPraPomerRecord.Koniec.Date >= obdobieOd Then
                                Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(pamPraPomerRecord.PriezviskoMenoTitul & " " & CStr(pamPraPomerRecord.Cislo), CheckState.Unchecked, True)
                                pocet += 1
                            End If
                        Next

                        If Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                            Dim ozam As tPamPracovnyPomer = Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)

                            ' The key is rebuilt from the focused relationship in the same "name
                            ' number" form as the items.
                            Dim idx As Integer = Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(ozam?.Zamestnanec?.PriezviskoMenoTitul & " " & ozam?.Cislo)
                            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items(idx).CheckState = CheckState.Checked
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = False
                        Else
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = True
                        End If
                    ' This overview needs no employee choice, so the picker is hidden and no items
                    ' are loaded.
                    Case 4401 '     prehlad oneskoreneho nastupu do prac pomeru
                        DirectCast(Me.lciPracovnyPomer, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Case Else                      ' ostatne pracovne zmluvy vsetci
                        ' Only indexes 210, 212 and 214 change the layout; any other index in this
                        ' branch keeps the designer layout.
                        Select Case Me.oTlacakTree.Index
                            Case 210 ' 63 Dohoda o pracovnej činnosti vykonávanej na domácom pracovisku
                                DirectCast(Me.lcgDomacaPracaTelepraca, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                                DirectCast(Me.lcgParagraf63, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                            Case 212 ' 112 Žiadosť zamestnanca o vykonávanie stráženia majetku zamestnávateľa napojením na pult centralizovanej ochrany alebo inú obdobnú ochrannú službu
                                DirectCast(Me.lcgDomacaPracaTelepraca, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lcgParagraf63, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                                DirectCast(Me.lciCisloZmluvy, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                            Case 214 ' 111 Pracovnú zmluvu
                                DirectCast(Me.lcgDomacaPracaTelepraca, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                ' For 214 the §63 group is reused: its caption is changed to the
                                ' §60 notice, and several of its items are hidden.
                                DirectCast(Me.lcgParagraf63, DevExpress.XtraLayout.BaseLayoutItem).Text = "Vypoveď §60"
                                DirectCast(Me.lcgParagraf63, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                                DirectCast(Me.lciPracovnaPozicia, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lciRozhodnutieOZmenach, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lciPracovnaPoziciaZrusenaK, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lciVypovednaDoba, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lciZaciatokVypDoby, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                DirectCast(Me.lciVyskaOdstupneho, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        End Select

                        ' The default branch lists every relationship with no filter, sorted by
                        ' surname, first name and number.
                        Dim s As DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer) = New DevExpress.Xpo.XPQuery(Of tPamPracovnyPomer)(Me.Uow)
                        Dim pPoms As List(Of ZozZamestnancov) = (From a In s
                                  Order By
                                  a.Zamestnanec.Priezvisko,
                                  a.Zamestnanec.Meno,
                                  a.Cislo
                                  Select New ZozZamestnancov() With {
                                  .Cislo = a.Cislo,
                                  .PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul
                    }).ToList

                        For Each pPom As ZozZamestnancov In pPoms
                            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(pPom.PriezviskoMenoTitul & " " & pPom.Cislo, CheckState.Unchecked, True)
                        Next


                        ' The same rule as the other branches applies: when the grid panel type
                        ' matches, the focused relationship is pre-checked and the combo locked.
                        If Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                            Dim pam As tPamPracovnyPomer = Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
                            Dim idx As Integer = Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(pam?.Zamestnanec?.PriezviskoMenoTitul & " " & pam?.Cislo)
                            Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items(idx).CheckState = CheckState.Checked
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = False
                        Else
                            Me.BCheckedComboBoxEditPracovnyPomer.Enabled = True
                        End If
                End Select

                ' Both groups are first reset to hidden, so at most one of them ends up visible,
                ' chosen by the parent node below.
                Me.lcgStravovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcgVykonPrace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' The check uses the tree node's parent, so every document under the meal or
                ' work-performance node shows its group whatever its own index.
                Select Case Me.oTlacakTree.ParentIndex
                    Case 28 ' Stravovanie
                        Me.lcgStravovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Case 29 ' Vykon prace
                        Me.lcgVykonPrace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End Select
            End If
        End If
    End Sub


#End Region


End Class
End Namespace
