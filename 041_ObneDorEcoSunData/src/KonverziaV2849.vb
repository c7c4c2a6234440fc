' Copies the printer of the global settings row into PredvolenaTlaciaren of every per-computer
' settings record, but only when the Ellarel flag of the shared application data is set. The read,
' the updates and a single commit all happen in one unit of work. Every path that does not throw
' reports success.
Imports DevExpress.Xpo

''' <summary>
''' Nastavenie predvolenej tlačiarne v lokálnych nastaveniach počítačov
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV2849 : Inherits KonverzBase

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
            Dim lUspech As Boolean = True

            ' This runs only for Ellarel installations. All others leave the computer settings
            ' untouched and report success.
            If oAplikaciaData.SpolocneAppData.Ellarel Then
                Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                    ' FirstOrDefault combined with ?. gives Nothing when there is no global row,
                    ' instead of throwing.
                    Dim lDefTlaciarenELLAREL As String = (From n In New XPQuery(Of tNastaveniaOasisGlobal)(lUow)
                                                       Select n).FirstOrDefault?.Tlaciaren

                    ' All computer records are loaded into a list before any of them is changed.
                    Dim lListLokalnenastavenie = (From n In New XPQuery(Of tNastaveniaEcoSunPocitac)(lUow)
                                                  Select n).ToList

                    ' The copy happens only when IsNotEmpty holds for the global printer and at
                    ' least one computer record exists. Otherwise nothing is changed or committed.
                    If lDefTlaciarenELLAREL.IsNotEmpty AndAlso lListLokalnenastavenie.Count > 0 Then
                        For Each item In lListLokalnenastavenie
                            ' Any printer a computer already had is replaced by the global one.
                            item.PredvolenaTlaciaren = lDefTlaciarenELLAREL
                        Next

                        ' One commit stores the new printer for all computer records together.
                        lUow.CommitChanges()
                    End If
                End Using
            End If


            Return lUspech
        End Function

    End Class
End Class
