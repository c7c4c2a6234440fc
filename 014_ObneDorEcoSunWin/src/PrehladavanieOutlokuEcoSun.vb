' Overrides NajdiaVyrobZapis so that the file at lcestaVysledku is stored as a tPriloha on the
' record passed in. The attachment is filled from the file, added to the record's Prilohy
' collection and saved with a single commit on the record's own session.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class PrehladavanieOutlokuEcoSun
    Inherits PrehladavanieOutloku
    Dim opalikaciadata As AplikaciaDataEcosun

    Private myAssemblyStr As String
    Private myNamespaceStr As String
    Private myClassInfo As DevExpress.Xpo.Metadata.XPClassInfo

    Dim aaa As Type
    Dim obj As Guid
    Dim ltEmailOutlook As tEmailOutlook

    ''' <summary>
    ''' uow holds the session of the last record handled. Each call that has a record replaces it.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun = Nothing

    Public Sub New(laplikcaiadata As AplikaciaDataEcosun)
        MyBase.New(laplikcaiadata)
        opalikaciadata = laplikcaiadata
    End Sub

    ''' <summary>
    ''' Nothing is done for an empty path or a null record, and every path returns False.
    ''' </summary>
    Public Overrides Function NajdiaVyrobZapis(ByVal NadpisPrilohy As String, ByVal lcestaVysledku As String, ByVal zaznam As Object) As Boolean
        If Not String.IsNullOrEmpty(lcestaVysledku) Then
            If zaznam IsNot Nothing Then
                ' The attachment must be created in the record's own session so that one commit
                ' saves both. A record that is not an XPObjectObneDor, or whose session is not a
                ' UnitOfWorkEcoSun, fails this cast.
                uow = CType(CType(zaznam, XPObjectObneDor).Session, UnitOfWorkEcoSun)
                Dim Priloha = New tPriloha(uow)
                Dim targetfileinfo = New IO.FileInfo(lcestaVysledku)
                PridajPrilohu.NaplnPrilohuZoSuboru(targetfileinfo.FullName, NadpisPrilohy, targetfileinfo.CreationTime, False, Priloha, targetfileinfo, opalikaciadata, False, False)
                ' Prilohy is read through GetMemberValue to confirm the record has such a
                ' collection. The Add below goes through late binding, because zaznam is typed
                ' Object.
                Dim Prilohy As XPCollectionSun = CType(CType(zaznam, XPObjectObneDor).GetMemberValue("Prilohy"), XPCollectionSun)
                If Prilohy IsNot Nothing Then
                    zaznam.Prilohy.Add(Priloha)
                End If
                uow.CommitChanges()
            End If
        End If
        Return False
    End Function

End Class
