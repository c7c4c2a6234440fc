' Fills the training lookup tables for chosen VTZ kinds. For each kind it ensures one training
' definition, one default training-kind link and one training group per tSkupinaVtz of that kind.
' KonverziaV171 registers one change rule whose Konvertuj first runs the base field conversion on
' three columns, then fills the tables for gas, pressure and lifting equipment in that order.
' Every step looks up a row before creating it, so rows already present are reused rather than
' created again.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.UnitOfWorkSun
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class KonverziaV171
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only when no rule is present after base initialization.
        If Me.Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Works in a fresh UnitOfWorkEcoSun and commits after each created row. The definition is
    ''' looked up by DruhVtz alone, so it is created only when the kind has none yet; its Oid then
    ''' keys the training-kind link and each group.
    ''' </summary>
    Public Shared Sub NaplnCiselnikSkolenia(ByVal lAplikaciaData As AplikaciaData, ByVal lDruhVtz As EnumDruhVTZ)
        Dim x As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("DruhVtz=?", lDruhVtz)
        ' Source groups: every tSkupinaVtz whose DruhVtz equals the given kind; each one yields a
        ' training group in the loop below.
        Dim lCiselnik As New ObneDor.Fw.Data.XPCollectionSun(x, GetType(tSkupinaVtz), lCriteria)
        Dim lDefinicia As tCisDefiniciaSkolenia
        Dim lSkupinka As tCisDefSkoleniaSkupina
        Dim lDefSkolDruh As tCisDefSkoleniaDruh
        Dim lDruhSkolenia As tDruhSkolenia
        Dim lSkratkaVTZ As String
        Dim lSkratkaVTZObject As Object = x.FindObject(GetType(tCisDefiniciaSkolenia), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtz))
        Dim lDefSkolDruhObject As Object
        Dim lDruhSkoleniaObject As Object
        Dim lSkupinkaObject As Object
        If lSkratkaVTZObject Is Nothing Then
            lDefinicia = New tCisDefiniciaSkolenia(x)
            lDefinicia.SkolenieVtz = True
            ' Example: Plynové gives a name ending "pre plynové zariadenia" and, from the Select
            ' below, the code "VTZ-PZ".
            lDefinicia.Nazov = "Školenie revíznych technikov VTZ pre " & lDruhVtz.ToString.ToLower & " zariadenia"
            lDefinicia.DruhVtz = lDruhVtz
            ' Nezaradené, and any kind without its own case, gets the code NZ.
            Select Case lDruhVtz
                Case EnumDruhVTZ.Dráha
                    lSkratkaVTZ = "ZD"
                Case EnumDruhVTZ.Elektrické
                    lSkratkaVTZ = "EZ"
                Case EnumDruhVTZ.Hydrant
                    lSkratkaVTZ = "ZH"
                Case EnumDruhVTZ.Nezaradené
                    lSkratkaVTZ = "NZ"
                Case EnumDruhVTZ.PHP
                    lSkratkaVTZ = "PHP"

                Case EnumDruhVTZ.Plynové
                    lSkratkaVTZ = "PZ"

                Case EnumDruhVTZ.Tlakové
                    lSkratkaVTZ = "TZ"
                Case EnumDruhVTZ.Uzavery
                    lSkratkaVTZ = "UZ"
                Case EnumDruhVTZ.Zdvíhacie
                    lSkratkaVTZ = "ZZ"
                Case Else
                    lSkratkaVTZ = "NZ"
            End Select

            lDefinicia.Skratka = "VTZ-" & lSkratkaVTZ
            lDefinicia.Save()
            x.CommitChanges()
        Else

            lDefinicia = lSkratkaVTZObject
        End If

        ' A training-kind link is created only when the definition has none yet. It is tied to the
        ' training kind named "Základné školenie", which is found or created, and given Interval
        ' 60.
        lDefSkolDruhObject = x.FindObject(GetType(tCisDefSkoleniaDruh), CriteriaOperator.Parse("DefiniciaSkolenia = ?", lDefinicia.Oid))
        If lDefSkolDruhObject Is Nothing Then
            lDefSkolDruh = New tCisDefSkoleniaDruh(x)
            lDruhSkoleniaObject = x.FindObject(GetType(tDruhSkolenia), CriteriaOperator.Parse("Nazov = ?", "Základné školenie"))
            If lDruhSkoleniaObject Is Nothing Then
                lDruhSkolenia = New tDruhSkolenia(x)
                lDruhSkolenia.Nazov = "Základné školenie"
                lDruhSkolenia.Save()
                x.CommitChanges()
            Else
                lDruhSkolenia = lDruhSkoleniaObject
            End If
            lDefSkolDruh.DefiniciaSkolenia = lDefinicia
            lDefSkolDruh.DruhSkolenia = lDruhSkolenia
            lDefSkolDruh.Interval = 60
            lDefSkolDruh.Save()
            x.CommitChanges()
        End If

        For Each lSkupinaVtz As tSkupinaVtz In lCiselnik
            ' A group is matched on definition and code together, so the same code under another
            ' definition is a separate row. The name is copied only when the row is created, so a
            ' later name change in tSkupinaVtz is not carried over.
            lSkupinkaObject = x.FindObject(GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia = ? AND Kod = ?", lDefinicia.Oid, lSkupinaVtz.SkupinaKod))
            If lSkupinkaObject Is Nothing Then
                lSkupinka = New tCisDefSkoleniaSkupina(x)
                lSkupinka.Kod = lSkupinaVtz.SkupinaKod
                lSkupinka.Nazov = lSkupinaVtz.SkupinaNazov
                lSkupinka.DefiniciaSkolenia = lDefinicia
                lSkupinka.Save()
                x.CommitChanges()
            End If
        Next

    End Sub
    Public Class KonverznePravidloZmena1
        Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Zmena
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Returns True whatever the called steps report; the three base field conversions run
        ''' before the tables are filled.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            Dim lResult As Boolean = True
            MyBase.KonvertujPoleNadrocna(GetType(tCisDefSkoleniaSkupina), "Nazov")
            MyBase.KonvertujPoleNadrocna(GetType(tOpravneniaOrganizacie), "Cislo")
            MyBase.KonvertujPoleNadrocna(GetType(tOpravneniaOrganizacie), "Nazov")
            KonverziaV171.NaplnCiselnikSkolenia(oAplikaciaData, EnumDruhVTZ.Plynové)
            KonverziaV171.NaplnCiselnikSkolenia(oAplikaciaData, EnumDruhVTZ.Tlakové)
            KonverziaV171.NaplnCiselnikSkolenia(oAplikaciaData, EnumDruhVTZ.Zdvíhacie)

            Return lResult
        End Function

    End Class

End Class
