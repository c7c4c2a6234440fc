' Copies values from older tPorucha fields into newer ones for every record. The single rule is
' registered on first initialization. Its Konvertuj opens a new UnitOfWorkEcoSun and loads all
' tPorucha objects. For each record it moves Nazov to Zadanie, Odstranil to Vykonal, Odstranene to
' Dokoncene and OdstraneneDatum to Datum.
Imports ObneDor.Fw.Data

Public Class KonverziaV313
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
            ZmenNazovPolaVDruhejTabulke(oAplikaciaData)
        End Function

        Private Sub ZmenNazovPolaVDruhejTabulke(lAplikaciaData As AplikaciaData)
            Dim uowUpdate = New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lzoznam = New XPCollectionSun(Of tPorucha)(uowUpdate, True)
            For Each lpoloz As tPorucha In lzoznam
                ' An empty or null Nazov, a null Odstranil and a DateTime.MinValue date count as
                ' unset, so they leave the target field untouched and any value already there
                ' survives.
                If Not String.IsNullOrEmpty(lpoloz.Nazov) Then
                    lpoloz.Zadanie = lpoloz.Nazov
                End If
                If lpoloz.Odstranil IsNot Nothing Then
                    lpoloz.Vykonal = lpoloz.Odstranil
                End If
                If lpoloz.Dokoncene <> lpoloz.Odstranene Then
                    lpoloz.Dokoncene = lpoloz.Odstranene
                End If
                If lpoloz.OdstraneneDatum <> DateTime.MinValue Then
                    lpoloz.Datum = lpoloz.OdstraneneDatum
                End If
                ' Each record is saved inside the loop, so if a later record fails, the earlier
                ' ones are already persisted.
                lpoloz.SaveAndCommit()
            Next
        End Sub

    End Class

End Class
