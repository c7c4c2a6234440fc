' Abstract base for year-bound EcoSun objects that passes every save and delete through
' ManualnaKontaciaSluzba.OverZapis, with different flags for each. Saving is also refused when the
' application's year is locked, unless application logic is off or the unit of work ignores locked
' periods.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Utils

<NonPersistentAttribute()>
Public MustInherit Class XpoEcoSunRocna
    Inherits XpoEcoSun


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Protected Overrides Sub OnSaving()

        ManualnaKontaciaSluzba.OverZapis(Me, False, False)

        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If


        ' Throwing before MyBase.OnSaving aborts the save; the message gives the singular table
        ' name, the application and the locked year.
        If Not Uow.IgnorovatZamknuteObdobie AndAlso Uow.AplikaciaData.JeZamknutyRokPreAplikaciu(Me.ClassInfo) Then
            Dim nazov As String = Uow.AplikaciaData.NazovTabulky(Uow, Me.ClassInfo.ClassType, eTypSlova.Jednotne)
            Throw New ExceptionValidaciaCommit($"{nazov}: Aplikácia {Uow.AplikaciaData.ROT.Aplikacia} má zamknutý rok {Uow.AplikaciaData.ROT.AppRok.Rok}")
        End If

        MyBase.OnSaving()
    End Sub


    Protected Overrides Sub OnDeleting()
        ' The first flag is True here and False in OnSaving, so OverZapis can tell a delete from a
        ' save.
        ManualnaKontaciaSluzba.OverZapis(Me, True, False)
        MyBase.OnDeleting()
    End Sub


End Class
