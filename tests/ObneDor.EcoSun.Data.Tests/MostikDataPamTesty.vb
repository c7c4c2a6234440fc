''' <summary>
''' The payroll data bridge (MostikDataPamDll) as the payroll menu calls it through MostikyDataEcoSun.Instance.MostikPam:
''' option 9 points every employee at the parameters of the current period, 11 and 12 repair the parameters,
''' 1300 gives the trade unions' collection for the statistics form.
''' </summary>
Public Class MostikDataPamTesty

    ''' <summary>
    ''' Adds an unsaved employee to the caller's unit of work; the caller's CommitChanges stores it
    ''' together with the parameter rows made next to it.
    ''' </summary>
    Private Shared Function NovyZamestnanec(uow As UnitOfWorkEcoSun) As tPamKmen
        Return New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Kováč", .RodneCislo = "1001010010"}
    End Function

    <Fact>
    Public Sub Volba9NastaviParametreAktualnehoObdobia()
        Using p As New T041bProstredie()
            Dim kmenOid, aktualneOid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim z = NovyZamestnanec(uow)
                ' Two rows for the same month, last year's and this year's, with the employee
                ' pointing at last year's. The test passes only if option 9 moves the pointer to
                ' the row whose Rok is Now.Year: in March 2026 that is 2026/3 from 1 March 2026,
                ' not 2025/3.
                Dim minule As New tPamKmenParametre(uow) With {.Rodic = z, .Rok = Now.Year - 1, .Mesiac = Now.Month, .Od = New Date(Now.Year - 1, Now.Month, 1)}
                Dim aktualne As New tPamKmenParametre(uow) With {.Rodic = z, .Rok = Now.Year, .Mesiac = Now.Month, .Od = New Date(Now.Year, Now.Month, 1)}
                z.PamKmenParametre = minule
                uow.CommitChanges()
                ' Only the keys leave this unit of work; the check reloads both objects in a new
                ' one, so it sees what option 9 stored.
                kmenOid = z.Oid : aktualneOid = aktualne.Oid
            End Using

            ' Option 9 uses no parameter object, so Nothing is passed.
            MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(p.App, 9, Nothing)

            Using uow As New UnitOfWorkEcoSun(p.App)
                Assert.Equal(aktualneOid, uow.GetObjectByKey(Of tPamKmen)(kmenOid).PamKmenParametre.Oid)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Volba11OpraviDatumOdPodlaObdobia()
        Using p As New T041bProstredie()
            Dim oid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim z = NovyZamestnanec(uow)
                ' Od disagrees with the period on purpose: the row is for March 2024, but Od is 17
                ' May 2024.
                Dim par As New tPamKmenParametre(uow) With {.Rodic = z, .Rok = 2024, .Mesiac = 3, .Od = New Date(2024, 5, 17)}
                uow.CommitChanges()
                oid = par.Oid
            End Using

            MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(p.App, 11, Nothing)

            Using uow As New UnitOfWorkEcoSun(p.App)
                ' Expected is the first day of the row's own Rok and Mesiac, 1 March 2024, so
                ' option 11 must rebuild Od from the period.
                Assert.Equal(New Date(2024, 3, 1), uow.GetObjectByKey(Of tPamKmenParametre)(oid).Od)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Volba12NechaJedenZDuplicitnychParametrov()
        Using p As New T041bProstredie()
            Dim kmenOid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim z = NovyZamestnanec(uow)
                ' Both rows have the same Rok, Mesiac and Od, and the employee points at the
                ' first.
                Dim prvy As New tPamKmenParametre(uow) With {.Rodic = z, .Rok = Now.Year, .Mesiac = Now.Month, .Od = New Date(Now.Year, Now.Month, 1)}
                Dim druhy As New tPamKmenParametre(uow) With {.Rodic = z, .Rok = Now.Year, .Mesiac = Now.Month, .Od = New Date(Now.Year, Now.Month, 1)}
                z.PamKmenParametre = prvy
                uow.CommitChanges()
                kmenOid = z.Oid
            End Using

            MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(p.App, 12, Nothing)

            Using uow As New UnitOfWorkEcoSun(p.App)
                ' Exactly one parameter row may remain in the whole table. The next line requires
                ' the employee to point at that survivor, whichever one option 12 kept.
                Dim zostal = Assert.Single(New XPCollectionSun(Of tPamKmenParametre)(uow))
                Assert.Equal(zostal.Oid, uow.GetObjectByKey(Of tPamKmen)(kmenOid).PamKmenParametre.Oid)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Volba1300DaKolekciuOdborovychZvazov()
        Using p As New T041bProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                ' One union row, committed in its own unit of work before option 1300 reads it.
                Dim oz As New tOdborovyZvaz(uow) With {.OzKod = "OZ1", .PercentoPrispevku = 1D}
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkEcoSun(p.App)
                ' The parameter object carries the caller's unit of work in and the answer out:
                ' option 1300 fills GetObjectTab and XPKolekcia on it.
                Dim param As New MostikDataParams With {.UnitOfWorkSun = uow}

                MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(p.App, 1300, param)

                Assert.Equal(GetType(tOdborovyZvaz), param.GetObjectTab)
                Assert.Equal("OZ1", Assert.Single(param.XPKolekcia.Cast(Of tOdborovyZvaz)()).OzKod)
            End Using
        End Using
    End Sub
End Class
