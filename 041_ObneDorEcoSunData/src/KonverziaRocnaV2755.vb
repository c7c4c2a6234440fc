' Registers one conversion rule that walks every class in oAplikaciaData.DictionarySun and calls
' DataSpolFun.OpravStlpcomDefaultHodnoty with the type of each class that passes the filter. All
' calls share one UnitOfWorkEcoSun, which is opened before the loop and disposed after it. On
' PostgreSQL the rule does nothing and reports success.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2755
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo


        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.LenVAktualnomRoku

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then Return True

            Dim uspech As Boolean = True

            Using lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                For Each itm As Metadata.ReflectionClassInfo In oAplikaciaData.DictionarySun.Classes
                    ' A class is skipped if any one of the three tests holds, so, for example, a
                    ' persistent class marked with MapInheritanceAttribute is not passed on even
                    ' though IsPersistent is True.
                    If itm.IsPersistent = False OrElse itm.HasAttribute(GetType(MapInheritanceAttribute)) OrElse itm.HasAttribute(GetType(NonPersistentAttribute)) Then
                        Continue For
                    End If
                    DataSpolFun.OpravStlpcomDefaultHodnoty(oAplikaciaData, lUnitOfWork, itm.ClassType)
                Next
            End Using

            ' uspech is never changed, so every run that completes returns True.
            Return uspech
        End Function

    End Class

End Class
