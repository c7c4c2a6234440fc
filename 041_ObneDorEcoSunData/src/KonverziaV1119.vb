' Moves the tripping characteristic of each tIstenieRozvadzaca from the VypinaciaCharakteristika
' enum to a reference to a tDruhVypinacejCharakteristiky record.
' GetListEnumVypinaciaCharakteristika maps each of the four enum values to a one-letter name.
' PrepisHodnotuDruhVypinacejCharakteristiky finds or creates the record with that name and stores
' it in DruhVypinacejCharakteristiky. The nested rule runs that method as its conversion.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

''' <summary>
''' Zmena hodnoty Enumu pri Druhu výpínacej charakteristiky
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV1119 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    ''' <summary>
    ''' Only A_Pomaly, B_Stredna, C_Rychla and D_VelmiRychla are keys, mapped to "A" through "D".
    ''' The Object return type makes the later lookups late-bound.
    ''' </summary>
    Private Shared Function GetListEnumVypinaciaCharakteristika() As Object
        Dim retVal As New Dictionary(Of Integer, String)

        retVal.Add(eVypinaciaCharakteristika.A_Pomaly, "A")
        retVal.Add(eVypinaciaCharakteristika.B_Stredna, "B")
        retVal.Add(eVypinaciaCharakteristika.C_Rychla, "C")
        retVal.Add(eVypinaciaCharakteristika.D_VelmiRychla, "D")

        Return retVal
    End Function

    Public Shared Function PrepisHodnotuDruhVypinacejCharakteristiky(lAplikaciaData As AplikaciaData) As Boolean
        Dim lUspech As Boolean = False
        Dim lUow As UnitOfWorkEcoSun
        ' The unit of work type comes from TypUow in the shared application data and is built with
        ' the application data as its constructor argument.
        lUow = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        ' These are the same tIstenieRozvadzaca records that KonverziaV1118 walks. This pass fills
        ' a different reference on them.
        Dim lIsteniaRozvadzaca As New XPCollectionSun(Of tIstenieRozvadzaca)(lUow, True)

        Dim lDI As tDruhVypinacejCharakteristiky
        Dim lHodnotaEnumu As Integer = eVypinaciaCharakteristika.NonSpecified
        Dim lHodnotaStrVariable As String
        Dim lSlovnik = GetListEnumVypinaciaCharakteristika()

        For Each lIstenieRozvadzaca As tIstenieRozvadzaca In lIsteniaRozvadzaca
            lHodnotaEnumu = lIstenieRozvadzaca.VypinaciaCharakteristika
            ' A record left on NonSpecified keeps an empty DruhVypinacejCharakteristiky.
            If lHodnotaEnumu <> eVypinaciaCharakteristika.NonSpecified Then
                If lSlovnik(lHodnotaEnumu) IsNot Nothing Then
                    lHodnotaStrVariable = lSlovnik(lHodnotaEnumu).ToString()
                    If lHodnotaStrVariable IsNot Nothing Then
                        ' Traced example: a record with C_Rychla yields the name "C". The first
                        ' such record creates the row "C", and every later one finds and reuses
                        ' it.
                        lDI = lUow.FindObject(Of tDruhVypinacejCharakteristiky)(CriteriaOperator.Parse("Nazov = ?", lHodnotaStrVariable))
                        If lDI Is Nothing Then
                            lDI = New tDruhVypinacejCharakteristiky(lUow)
                            lDI.Nazov = lHodnotaStrVariable
                            ' The commit happens before the loop moves on, so the next search by
                            ' the same letter sees this row.
                            lDI.SaveAndCommit()
                        End If
                        'prerobenie
                        lIstenieRozvadzaca.DruhVypinacejCharakteristiky = lDI
                        ' Every linked record is committed individually as the loop goes.
                        lIstenieRozvadzaca.SaveAndCommit()
                    End If
                End If
            End If
        Next


        Return lUspech
    End Function

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = False

            ' The rule succeeds exactly when the shared method returns True.
            If PrepisHodnotuDruhVypinacejCharakteristiky(oAplikaciaData) Then lUspech = True

            Return lUspech
        End Function

    End Class
End Class
