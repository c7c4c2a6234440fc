' Converts inspection data from raw values into references to lookup rows. The integer
' inspection-type code of each inspection definition and each inspection becomes a name, which is
' then matched with a tDruhPrehliadky row of the same name and VTZ kind. The executor text becomes
' a tVykonavatelPrehliadky row. KonverziaV102 registers one change rule, whose Konvertuj runs the
' definition pass first and the inspection pass second. Both passes share the code-to-name table
' from GetListEnumDruhPrehliadky and the same find-or-create steps, and both look up the same two
' lookup tables.
Imports ObneDor.Fw.Data


Public Class KonverziaV102
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    ''' <summary>
    ''' Base initialization runs first, and the rule is added only if the list is still empty
    ''' afterwards, so a second call does not register a second copy.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If Me.Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Builds the code-to-name table used by both passes, read by the callers as a Dictionary(Of
    ''' Integer, String). Codes 50, 60 and 70 have no enum member but map to the same text as
    ''' Odborná_prehliadka (80), so records carrying any of these four codes end up on one
    ''' tDruhPrehliadky per VTZ kind. Code 10 maps to a text that differs from its member name.
    ''' Every key is distinct, which Add requires.
    ''' </summary>
    Private Shared Function GetListEnumDruhPrehliadky()
        Dim lTempListEnum As New System.Collections.Generic.Dictionary(Of Integer, String)
        lTempListEnum.Add(EnumDruhPrehliadky.Úradná_skúška, "Opakovaná úradná skúška")
        lTempListEnum.Add(EnumDruhPrehliadky.Vonkajšia_prehliadka, "Vonkajšia prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Vnútorná_prehliadka, "Vnútorná prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Tlaková_skúška, "Tlaková skúška")
        lTempListEnum.Add(50, "Odborná prehliadka")
        lTempListEnum.Add(60, "Odborná prehliadka")
        lTempListEnum.Add(70, "Odborná prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Odborná_prehliadka, "Odborná prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Odborná_skúška, "Odborná skúška")
        lTempListEnum.Add(EnumDruhPrehliadky.Pravidelná_prehliadka, "Pravidelná prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Pravidelná_kontrola, "Pravidelná kontrola")
        lTempListEnum.Add(EnumDruhPrehliadky.Preventívna_údržba, "Preventívna údržba")
        lTempListEnum.Add(EnumDruhPrehliadky.Iná_prehliadka, "Iná prehliadka")
        lTempListEnum.Add(EnumDruhPrehliadky.Porucha, "Porucha")
        lTempListEnum.Add(EnumDruhPrehliadky.Servis, "Servis")

        Return lTempListEnum
    End Function
    ''' <summary>
    ''' Walks every tCisDefiniciePrehliadky in one unit of work and fills its DruhPrehliadky and
    ''' VykonavatelPrehliadky references from TypPrehliadky and Vykonavatel. The two conversions are
    ''' independent, so a record skipped by the first is still handled by the second. Each changed
    ''' record is saved with SaveAndCommit right after its reference is set, so one record can be
    ''' committed twice.
    ''' </summary>
    Public Shared Function PrepisHodnotuCisDefiniciePrehliadky(ByVal lAplikaciaData As AplikaciaData) As Boolean
        Dim lResult As Boolean = False
        ' The unit-of-work class is read from SpolocneAppData.TypUow and built with lAplikaciaData
        ' as its constructor argument; the cast requires that type to derive from
        ' UnitOfWorkEcoSun.
        Dim lUoW As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)
        Dim lDruhPrehliadky As tDruhPrehliadky
        Dim lVykonavatelPrehliadky As tVykonavatelPrehliadky
        Dim lObjectDruh As Object
        Dim lTypPrehliadky As Integer = 0
        Dim lListCisDefiniciePrehliadky = New ObneDor.Fw.Data.XPCollectionSun(Of tCisDefiniciePrehliadky)(lUoW, True)
        Dim lDruhNazov As String
        Dim lVykonavatel As String
        Dim lObjectVykonavatel As Object
        Dim lEnumDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Nezaradené

        Dim lListEnumDruhPrehliadky = GetListEnumDruhPrehliadky()

        For Each CisDefiniciePrehliadky As tCisDefiniciePrehliadky In lListCisDefiniciePrehliadky
            ' A zero code means no type is set and skips the whole type conversion; any other code
            ' is looked up in the table, e.g. 60 gives "Odborná prehliadka".
            lTypPrehliadky = CisDefiniciePrehliadky.TypPrehliadky

            'prevod hodnotu z integra typu Prehliadky do nazvu DruhPrehliadky
            If lTypPrehliadky <> 0 AndAlso lListEnumDruhPrehliadky(lTypPrehliadky) IsNot Nothing Then
                lDruhNazov = lListEnumDruhPrehliadky(lTypPrehliadky).ToString
                lEnumDruhVTZ = CisDefiniciePrehliadky.DruhVtz

                ' A lookup row is keyed by name and VTZ kind together, so the conversion runs only
                ' when DataSpolFun.MaHodnotu accepts the record's DruhVtz.
                If lDruhNazov IsNot Nothing AndAlso DataSpolFun.MaHodnotu(lEnumDruhVTZ) Then
                    'overenie , vyhladanie DruhPrehliadky
                    lObjectDruh = lUoW.FindObject(GetType(tDruhPrehliadky),
                           DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ? And DruhVtz = ?", lDruhNazov, CisDefiniciePrehliadky.DruhVtz))
                    ' Find-or-create: an existing tDruhPrehliadky with this name and kind is
                    ' reused, otherwise a new one is created in the same unit of work. Example: a
                    ' record with code 60 and one with code 80 of the same kind both resolve to
                    ' the row named "Odborná prehliadka".
                    If lObjectDruh Is Nothing Then
                        lDruhPrehliadky = New tDruhPrehliadky(lUoW)
                        lDruhPrehliadky.Nazov = lDruhNazov
                        lDruhPrehliadky.DruhVtz = CisDefiniciePrehliadky.DruhVtz
                        lObjectDruh = lDruhPrehliadky
                    End If

                    If lObjectDruh IsNot Nothing Then
                        CisDefiniciePrehliadky.DruhPrehliadky = lObjectDruh
                        CisDefiniciePrehliadky.SaveAndCommit()
                    End If
                End If
            End If
            'prevod hodnotu z String do Objectu VykonavatelPrehliadky
            lVykonavatel = CisDefiniciePrehliadky.Vykonavatel
            ' Any text that is not Nothing is converted, including an empty string, which is
            ' looked up and stored like any other value.
            If lVykonavatel IsNot Nothing Then

                ' Any text containing the abbreviation is replaced by the full wording, so
                ' abbreviated and full spellings resolve to one tVykonavatelPrehliadky row.
                If lVykonavatel.Contains("Opráv.práv.osoba") Then
                    lVykonavatel = "Oprávnená právnická osoba"
                End If
                'overenie , vyhladanie Vykonavatela
                lObjectVykonavatel = lUoW.FindObject(GetType(tVykonavatelPrehliadky),
                       DevExpress.Data.Filtering.CriteriaOperator.Parse("Vykonavatel = ?", lVykonavatel))
                ' Matching is on the exact text after that replacement, so other spelling variants
                ' each get their own row.
                If lObjectVykonavatel Is Nothing Then
                    lVykonavatelPrehliadky = New tVykonavatelPrehliadky(lUoW)
                    lVykonavatelPrehliadky.Vykonavatel = lVykonavatel
                    lObjectVykonavatel = lVykonavatelPrehliadky
                End If

                If lObjectVykonavatel IsNot Nothing Then
                    CisDefiniciePrehliadky.VykonavatelPrehliadky = lObjectVykonavatel
                    CisDefiniciePrehliadky.SaveAndCommit()
                End If
            End If

        Next
        Return lResult
    End Function
    ''' <summary>
    ''' Same two conversions as PrepisHodnotuCisDefiniciePrehliadky, applied to every tPrehliadka
    ''' instead; the loop variable keeps the definition name but holds an inspection. It runs in its
    ''' own unit of work and searches the same tDruhPrehliadky and tVykonavatelPrehliadky tables the
    ''' definition pass fills.
    ''' </summary>
    Public Shared Function PrepisHodnotuPrehliadky(ByVal lAplikaciaData As AplikaciaData) As Boolean
        Dim lResult As Boolean = False
        Dim lUoW As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)
        Dim lDruhPrehliadky As tDruhPrehliadky
        Dim lVykonavatelPrehliadky As tVykonavatelPrehliadky
        Dim lObjectDruh As Object
        Dim lTypPrehliadky As Integer = 0
        Dim lListCisDefiniciePrehliadky = New ObneDor.Fw.Data.XPCollectionSun(Of tPrehliadka)(lUoW, True)
        Dim lDruhNazov As String
        Dim lVykonavatel As String
        Dim lObjectVykonavatel As Object
        Dim lEnumDruhVTZ As EnumDruhVTZ = EnumDruhVTZ.Nezaradené

        Dim lListEnumDruhPrehliadky = GetListEnumDruhPrehliadky()

        For Each CisDefiniciePrehliadky As tPrehliadka In lListCisDefiniciePrehliadky
            lTypPrehliadky = CisDefiniciePrehliadky.TypPrehliadky

            'prevod hodnotu z integra typu Prehliadky do nazvu DruhPrehliadky
            If lTypPrehliadky <> 0 AndAlso lListEnumDruhPrehliadky(lTypPrehliadky) IsNot Nothing Then
                lDruhNazov = lListEnumDruhPrehliadky(lTypPrehliadky).ToString
                lEnumDruhVTZ = CisDefiniciePrehliadky.DruhVtz

                If lDruhNazov IsNot Nothing AndAlso DataSpolFun.MaHodnotu(lEnumDruhVTZ) Then
                    'overenie , vyhladanie DruhPrehliadky
                    lObjectDruh = lUoW.FindObject(GetType(tDruhPrehliadky),
                           DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ? And DruhVtz = ?", lDruhNazov, CisDefiniciePrehliadky.DruhVtz))
                    If lObjectDruh Is Nothing Then
                        lDruhPrehliadky = New tDruhPrehliadky(lUoW)
                        lDruhPrehliadky.Nazov = lDruhNazov
                        lDruhPrehliadky.DruhVtz = CisDefiniciePrehliadky.DruhVtz
                        lObjectDruh = lDruhPrehliadky
                    End If

                    If lObjectDruh IsNot Nothing Then
                        CisDefiniciePrehliadky.DruhPrehliadky = lObjectDruh
                        CisDefiniciePrehliadky.SaveAndCommit()
                    End If
                End If
            End If
            'prevod hodnotu z String do Objectu VykonavatelPrehliadky
            lVykonavatel = CisDefiniciePrehliadky.Vykonavatel
            If lVykonavatel IsNot Nothing Then

                If lVykonavatel.Contains("Opráv.práv.osoba") Then
                    lVykonavatel = "Oprávnená právnická osoba"
                End If
                'overenie , vyhladanie Vykonavatela
                lObjectVykonavatel = lUoW.FindObject(GetType(tVykonavatelPrehliadky),
                       DevExpress.Data.Filtering.CriteriaOperator.Parse("Vykonavatel = ?", lVykonavatel))
                If lObjectVykonavatel Is Nothing Then
                    lVykonavatelPrehliadky = New tVykonavatelPrehliadky(lUoW)
                    lVykonavatelPrehliadky.Vykonavatel = lVykonavatel
                    lObjectVykonavatel = lVykonavatelPrehliadky
                End If

                If lObjectVykonavatel IsNot Nothing Then
                    CisDefiniciePrehliadky.VykonavatelPrehliadky = lObjectVykonavatel
                    CisDefiniciePrehliadky.SaveAndCommit()
                End If
            End If

        Next
        Return lResult
    End Function
    ''' <summary>
    ''' Inspection-type codes stored in TypPrehliadky, spaced by 10; 50, 60 and 70 are not members
    ''' but appear as keys in GetListEnumDruhPrehliadky.
    ''' </summary>
    Public Enum EnumDruhPrehliadky
        Úradná_skúška = 10
        Vonkajšia_prehliadka = 20
        Vnútorná_prehliadka = 30
        Tlaková_skúška = 40
        Odborná_prehliadka = 80
        Odborná_skúška = 90
        Pravidelná_prehliadka = 100
        Pravidelná_kontrola = 110
        Preventívna_údržba = 120
        Iná_prehliadka = 130
        Porucha = 140
        Servis = 150
    End Enum

    ''' <summary>
    ''' The one change rule of this conversion; its message is the shared resource text formatted
    ''' with KonvertorName, marked Critical.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Zmena
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' No precondition is checked, so validation never blocks the conversion.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' The definition pass runs before the inspection pass, and the second runs even when the
        ''' first returns False; the result is True when either returns True.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean


            Dim lResult As Boolean = False
            If KonverziaV102.PrepisHodnotuCisDefiniciePrehliadky(oAplikaciaData) Then
                lResult = True
            End If
            If KonverziaV102.PrepisHodnotuPrehliadky(oAplikaciaData) Then
                lResult = True
            End If

            Return lResult
        End Function

    End Class

End Class
