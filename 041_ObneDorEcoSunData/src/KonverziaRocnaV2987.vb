' Registers one conversion rule that gives catalog items with an EAN longer than six characters an
' extra tEANKarty record holding the EAN's last six characters. Konvertuj loads all catalog items
' and all EAN records into memory once. For each item it checks that the six-character suffix is
' not already a catalog EAN, an existing EAN record, or a suffix added earlier in this run. Only
' then does it create the record, link it to the item, store the suffix in NBZ_pole02 and commit.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo

Public Class KonverziaRocnaV2987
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
                ' Holds the suffixes added in this run. ZoznamEAN is never refreshed, so this list
                ' is what stops two items with the same suffix from both receiving it.
                Dim PouzEAN6 As New List(Of String)

                For Each Kat In ZoznamKatalog
                    If Kat.EAN.IsNotEmpty Then
                        If Kat.EAN.Length > 6 Then
                            ' For example, EAN 8581234567890 gives the suffix 567890. An EAN of
                            ' exactly six characters fails the length test and is skipped.
                            Dim eanSestMiestny As String = Kat.EAN.Substring(Kat.EAN.Length - 6)
                            Dim tempKatalog = ZoznamKatalog.FirstOrDefault(Function(k) k.EAN = eanSestMiestny)
                            Dim tempEan = ZoznamEAN.FirstOrDefault(Function(k) k.Ean = eanSestMiestny)
                            Dim boloPouzite = PouzEAN6.Contains(eanSestMiestny)

                            ' On any clash the item gets nothing and the loop moves on, so among
                            ' items sharing a suffix the first in list order wins.
                            If tempKatalog Is Nothing AndAlso tempEan Is Nothing AndAlso Not boloPouzite Then
                                Dim EANK = New tEANKarty(uow)
                                EANK.Katalog = Kat
                                EANK.Ean = eanSestMiestny
                                PouzEAN6.Add(eanSestMiestny)
                                Kat.EANy.Add(EANK)
                                Kat.NBZ_pole02 = eanSestMiestny
                                ' Committing per item saves each new record and the NBZ_pole02
                                ' change together before the next item is checked.
                                uow.CommitChanges()
                            End If
                        End If
                    End If
                Next

            End Using

            Return True
        End Function
    End Class
End Class
