' Registers one conversion rule that gives each catalog item with an EAN longer than six
' characters a short EAN record, unless the item already has one of length 6 or 7. The candidate
' is the EAN's last six characters. If a catalog EAN, an existing EAN record or a code added
' earlier in this run already uses it, a seventh digit is appended, one above the highest seventh
' digit among stored short EANs with that prefix. The new record is linked to the item, copied to
' NBZ_pole02 and committed per item.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class KonverziaRocnaV3028
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
                Dim ZoznamKatalog = (From katalog In New XPQuery(Of tKatalog)(uow)
                                     Select katalog).ToList
                Dim ZoznamEAN = (From k In New XPQuery(Of tEANKarty)(uow)
                                 Select k).ToList
                Dim PouzEAN6 As New List(Of String)
                ' A single collection whose Criteria is reset on each clash, so it fetches the
                ' stored short EANs that start with the current candidate.
                Dim zoznamEanKaret = New XPCollection(Of tEANKarty)(uow)
                For Each Kat In ZoznamKatalog
                    If Kat.EAN.IsNotEmpty AndAlso Kat.EAN.Length > 6 Then
                        Dim eanyKatalogu = Kat.EANy
                        ' This narrows the item's own EAN records to lengths 6 and 7. A match
                        ' means the item already has a short EAN and is skipped, so a rerun adds
                        ' nothing for it.
                        eanyKatalogu.Criteria = CriteriaOperator.Parse("LEN(Ean)=6 OR LEN(Ean)=7")
                        If eanyKatalogu.Count = 0 Then
                            Dim eanSestMiestny As String = Kat.EAN.Substring(Kat.EAN.Length - 6)
                            Dim tempKatalog = ZoznamKatalog.FirstOrDefault(Function(k) k.EAN = eanSestMiestny)
                            Dim tempEan = ZoznamEAN.FirstOrDefault(Function(k) k.Ean = eanSestMiestny)
                            Dim boloPouzite = PouzEAN6.Contains(eanSestMiestny)

                            ' A clash with any of the three sources switches the candidate from
                            ' the bare suffix to a seven-character code.
                            If tempKatalog IsNot Nothing OrElse tempEan IsNot Nothing OrElse boloPouzite Then
                                ' The ? parameter receives the six-character candidate, so for
                                ' 567890 the query returns records such as 567890 and 5678901.
                                zoznamEanKaret.Criteria = CriteriaOperator.Parse(String.Format("(Len(Ean) = 6 OR Len(Ean) = 7) AND StartsWith({0},?)", NameOf(tEANKarty.Ean)), eanSestMiestny)
                                Dim zoznamKoncoviek As New List(Of Char)
                                For Each ean In zoznamEanKaret
                                    Dim eanValue = ean.Ean
                                    ' Only seven-character matches contribute a final digit. A
                                    ' plain six-character match adds nothing to the list.
                                    If ean.Ean.Length = 7 Then
                                        zoznamKoncoviek.Add(eanValue.Chars(6))
                                    End If
                                Next
                                ' With no seven-character variant yet, the first one ends in 1, so
                                ' 567890 becomes 5678901.
                                If zoznamKoncoviek.Count = 0 Then
                                    eanSestMiestny = eanSestMiestny & "1"
                                Else
                                    ' Max compares the characters, and the highest one is parsed
                                    ' and incremented. Endings 1 and 3 give 4, so 567890 becomes
                                    ' 5678904.
                                    Dim max = Integer.Parse(zoznamKoncoviek.Max) + 1
                                    eanSestMiestny = eanSestMiestny & max.ToString()
                                End If
                            End If

                            ' Reached with the bare suffix when nothing clashed and with the
                            ' seven-character code otherwise, so every item without a short EAN
                            ' gets exactly one record.
                            Dim EANK = New tEANKarty(uow)
                            EANK.Katalog = Kat
                            EANK.Ean = eanSestMiestny
                            PouzEAN6.Add(eanSestMiestny)
                            Kat.EANy.Add(EANK)
                            Kat.NBZ_pole02 = eanSestMiestny
                            uow.CommitChanges()
                        End If
                    End If
                Next

            End Using

            Return True
        End Function
    End Class
End Class
