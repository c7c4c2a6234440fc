' Recomputes the ERP and ZjednodusenyDoklad flags on every tPredkontaciaPU record from the
' record's PV value and its DphSadzba. The class registers a single rule. That rule's Konvertuj
' loads all records in its own unit of work, sets both flags on each one, and commits once at the
' end.
Imports System.Data.SqlClient
Imports System.Runtime.Caching
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2287
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is added only when the base initialization left Pravidla empty, so running
        ' initialization again does not register it twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaRocnaV2287.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lKniha = From dok In New XPQuery(Of tPredkontaciaPU)(lUow) Select dok
                For Each dok In lKniha
                    ' The null case must be tested first, because the other branch reads
                    ' DphSadzba.TypDph.
                    If dok.DphSadzba Is Nothing Then
                        dok.ERP = False
                        dok.ZjednodusenyDoklad = False
                    Else
                        ' Example: PV = Príjem with a TypDph other than Nulová gives ERP = True,
                        ' and the next test then gives ZjednodusenyDoklad = False.
                        If dok.PV = ePoklPohyb.Príjem AndAlso dok.DphSadzba.TypDph <> eDphTyp.Nulová Then
                            dok.ERP = True
                        Else
                            dok.ERP = False
                        End If
                        If dok.PV = ePoklPohyb.Výdaj AndAlso dok.DphSadzba.TypDph <> eDphTyp.Nulová Then
                            dok.ZjednodusenyDoklad = True
                        Else
                            dok.ZjednodusenyDoklad = False
                        End If
                    End If
                Next
                ' One commit after the loop writes all changes together; an exception inside the
                ' loop leaves the Using block before this line is reached.
                lUow.CommitChanges()
            End Using
            Return True
        End Function

    End Class
End Class
