' Replaces the numeric TypPoruchy code on each tPorucha with a reference to a tDruhPoruchy record
' named after that code. The registered rule's Konvertuj calls the shared PrepisHodnotuPoruchy.
' That method builds a unit of work of the type held in SpolocneAppData.TypUow and looks up each
' code's name in a fixed table. It then finds or creates the matching tDruhPoruchy by Nazov and
' assigns it.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class KonverziaV321
    Inherits KonverzBase


    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If (Me.Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub

    ''' <summary>
    ''' Fixed code-to-name table where 10, 20 and 30 map to the three names below. It is returned as
    ''' Object, so the lookups on it in PrepisHodnotuPoruchy are late-bound.
    ''' </summary>
    Private Shared Function GetListEnumDruhPoruchy() As Object
        Dim ld = New Dictionary(Of Integer, String)()
        ld.Add(10, "Záručná")
        ld.Add(20, "Pozáručná")
        ld.Add(30, "Realizácia")
        Return ld
    End Function

    Public Shared Function PrepisHodnotuPoruchy(ByVal lAplikaciaData As AplikaciaData) As Boolean
        Dim vysl As Boolean = False
        Dim uow As UnitOfWorkEcoSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData})
        Dim lzoznam As New XPCollectionSun(Of tPorucha)(uow, True)
        Dim newDruh As tDruhPoruchy
        Dim startTyp As Integer = 0
        Dim newTyp As String
        Dim rEnumDruhPoruchy = GetListEnumDruhPoruchy()
        For Each lpoloz As tPorucha In lzoznam
            startTyp = lpoloz.TypPoruchy
            ' A TypPoruchy of zero means no type, and the record is skipped unchanged. For
            ' example, every record with code 20 gets the second name and ends up sharing one
            ' tDruhPoruchy.
            If startTyp <> 0 Then
                If rEnumDruhPoruchy(startTyp) IsNot Nothing Then
                    newTyp = rEnumDruhPoruchy(startTyp).ToString
                    If newTyp IsNot Nothing Then
                        newDruh = uow.FindObject(Of tDruhPoruchy)(CriteriaOperator.Parse("Nazov = ?", newTyp))
                        ' A new tDruhPoruchy is saved through SaveAndCommit before it is assigned,
                        ' so later records with the same code can find it by Nazov instead of
                        ' creating another one.
                        If newDruh Is Nothing Then
                            newDruh = New tDruhPoruchy(uow)
                            newDruh.Nazov = newTyp
                            newDruh.SaveAndCommit()
                        End If
                        lpoloz.DruhPoruchy = newDruh
                        lpoloz.SaveAndCommit()
                    End If
                End If
            End If
        Next
        Return vysl
    End Function


    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = 0
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim vysl As Boolean = False
            If (PrepisHodnotuPoruchy(oAplikaciaData) = True) Then vysl = True
            Return vysl
        End Function

    End Class

End Class
