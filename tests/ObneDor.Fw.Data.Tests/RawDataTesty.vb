' Round-trips one table row through RawDataHelper on a fresh SQLite environment. A user saved
' through a unit of work is loaded into a DataTable by table name and Oid string. Its LoginMeno is
' changed in the DataRow and written back with Update. A new unit of work then reads the stored
' value.
Imports System.Data
Public Class RawDataTesty
    <Fact>
    Public Sub RawDataHelperNacitaAZapiseRiadokTabulky()
        Using p As New Prostredie()
            Dim oid As Guid
            Using uow As New UnitOfWorkSun(p.App)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "raw"}
                uow.CommitChanges()
                oid = u.Oid
            End Using
            Assert.Contains("tUzivatelBase", New SqlDataHelper(p.App).GetAllTables())
            Using raw As New RawDataHelper(p.App, "tUzivatelBase", oid.ToString())
                ' As the raw editor does with "all rows" chosen.
                raw.rozsahVsetky = 1
                raw.PripravDataTable()
                Dim riadok = Assert.Single(raw.oDataTable.Rows.Cast(Of DataRow)())
                Assert.Equal("raw", riadok("LoginMeno"))
                riadok("LoginMeno") = "raw2"
                raw.Update()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                Assert.Equal("raw2", uow.GetObjectByKey(Of tUzivatel)(oid).LoginMeno)
            End Using
        End Using
    End Sub
End Class
