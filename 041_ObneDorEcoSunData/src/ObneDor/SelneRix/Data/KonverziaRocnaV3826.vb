' Registers one automatic, critical conversion rule that moves manual postings stored in the old
' versioned format onto their current headers. The rule runs
' ManualnaKontaciaKonverzia.PrevedZVerzii in its own unit of work, and that call commits the
' changes itself.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

Public Class KonverziaRocnaV3826
    Inherits KonverzBase

    Public Sub New(app As AplikaciaData)
        MyBase.New(app)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is added only when base initialization left Pravidla empty, so a repeated call
        ' does not register it twice.
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New PrevodManualnejKontacie(Me.oAplikaciaData), Me)
        End If
    End Sub

    Public Class PrevodManualnejKontacie
        Inherits KonverznePravidlo

        Public Sub New(app As AplikaciaData)
            MyBase.New(app)
            Me.Druh = eDruhKonverzie.Automaticka
            Me.Sprava = "Prevod aktuálnej manuálnej kontácie FA neprebehol."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Konvertuj() As Boolean
            ' Application logic and the locked-period check are turned off so the reassigned items
            ' can be saved; Using disposes the unit of work after the conversion.
            Using lUoW = New UnitOfWorkSelneRix(Me.oAplikaciaData)
                lUoW.AplikacnaLogikaVypnuta = True
                lUoW.IgnorovatZamknuteObdobie = True

                ManualnaKontaciaKonverzia.PrevedZVerzii(lUoW)
            End Using

            ' The item count from PrevedZVerzii is dropped; failures reach the caller as
            ' exceptions, not as False.
            Return True
        End Function

    End Class

End Class
End Namespace
