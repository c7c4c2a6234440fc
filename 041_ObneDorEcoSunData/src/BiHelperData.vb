' Runs BI reports into Excel pivot tables and maps a report type to its definition object.
' SpustiExcelKT rejects a missing report with an error. A combined report has each child run
' through VykonajExcelPrehlad, with the parent passed as master; any other report runs on its own.
' VykonajExcelPrehlad takes the SQL, then either recreates the report's view or compares its hash
' to get a fake command. It then hands everything to BiExcelHelper and copies that helper's error
' into Chyba.
Imports ObneDor.Fw

Public Class BiHelperData
    ''' <summary>
    ''' Reset to False at the start of every VykonajExcelPrehlad run.
    ''' </summary>
    Public MaZmenenySql As Boolean
    ''' <summary>
    ''' Last error text. An empty value counts as success, which is what VykonajExcelPrehlad
    ''' returns.
    ''' </summary>
    Public Chyba As String = String.Empty

    Public Function SpustiExcelKT(prehlad As tBiPrehlad, Funkcia As Win.eBiExcelFunkcia) As Boolean
        If prehlad Is Nothing Then
            Chyba = My.Resources.BiNeurcenyPrehlad
            Return False
        End If

        ' Each child is passed the combined report as master, so all children write to the
        ' parent's Excel file and the parent definition's default Excel.
        If prehlad.Typ = Data.eBiPrehladTyp.Zdruzeny Then
            For Each zdruzprehlad In prehlad.Prehlady
                MaZmenenySql = VykonajExcelPrehlad(zdruzprehlad.BiPrehlad, Funkcia, prehlad)
            Next
            Return False
        Else
            Return VykonajExcelPrehlad(prehlad, Funkcia)
        End If
    End Function

    ''' <summary>
    ''' Without a master, the report acts as its own master and uses its own Excel file and
    ''' definition.
    ''' </summary>
    Private Function VykonajExcelPrehlad(prehlad As tBiPrehlad, Funkcia As Win.eBiExcelFunkcia, Optional master As tBiPrehlad = Nothing) As Boolean
        If master Is Nothing Then
            master = prehlad
        End If

        MaZmenenySql = False
        Dim sqlx As String
        Dim sqlcmdFAKE As String = String.Empty

        ' The real SQL always goes to the pivot table. The fake command is filled only when the
        ' hash comparison reports a change; otherwise it stays empty.
        sqlx = prehlad.DajSQLCommand(False)

        ' View-backed reports recreate their view instead of comparing hashes, so MaZmenenySql
        ' stays False for them.
        If prehlad.SQLview Then
            prehlad.VykonajCreateView()
        Else
            MaZmenenySql = prehlad.PorovnajHashKod()
            If MaZmenenySql Then sqlcmdFAKE = prehlad.DajSQLCommandFake()
        End If

        Dim bieh As New Win.BiExcelHelper(prehlad.Uow)
        bieh.SavePassword = prehlad.ExcelUkladatHeslo
        bieh.PivotTable(Funkcia, master.ExcelSubor, master.Definicia.DefaultExcel, prehlad.Popis, prehlad.BIExcelKod,
                        sqlx, sqlcmdFAKE, prehlad.Stlpce)
        ' The helper's error is copied so the caller can read it, and an empty text makes the
        ' result True.
        Chyba = bieh.Chyba
        Return chyba.IsEmpty
    End Function

    ''' <summary>
    ''' Factory from report type to its definition class. A type not listed here gives Nothing, so
    ''' callers must check the result.
    ''' </summary>
    Public Shared Function DajBiPrehlad(typ As eBiPrehladTyp, Prehlad As tBiPrehlad) As BiPrehladDefinicia
        Select Case typ
            Case eBiPrehladTyp.Zdruzeny
                Return New BiZdruzeny(Prehlad)
            Case eBiPrehladTyp.User
                Return New BiUser(Prehlad)
            Case eBiPrehladTyp.Oasis1
                Return New BiOasis1(Prehlad)
            Case eBiPrehladTyp.Oasis2
                Return New BiOasis2(Prehlad)
            Case eBiPrehladTyp.Oasis3
                Return New BiOasis3(Prehlad)
            Case eBiPrehladTyp.Oasis4
                Return New BiOasis4(Prehlad)
            Case eBiPrehladTyp.Oasis7
                Return New BiOasis7(Prehlad)
            Case eBiPrehladTyp.Oasis8
                Return New BiOasis8(Prehlad)
            Case eBiPrehladTyp.DPH1
                Return New BiDph1(Prehlad)
            Case eBiPrehladTyp.EcoSun1
                Return New BiEcoSun1(Prehlad)
            Case eBiPrehladTyp.EcoSun2
                Return New BiEcoSun2(Prehlad)
            Case eBiPrehladTyp.EcoSun3
                Return New BiEcoSun3(Prehlad)
            Case eBiPrehladTyp.Pam9
                Return New BiPam9(Prehlad)
            Case Else
                Return Nothing
        End Select
    End Function
End Class

''' <summary>
''' Definition for combined reports. It has no table, criteria or application of its own, because
''' SpustiExcelKT runs its child reports instead.
''' </summary>
Public Class BiZdruzeny
    Inherits BiPrehladDefinicia

    Public Overrides ReadOnly Property Nazov As String = "Združený prehľad"
    Public Overrides ReadOnly Property Tabulka As Type = Nothing
    Public Overrides ReadOnly Property Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Public Overrides ReadOnly Property Aplikacia As Fw.Base.eAplikaciaTyp = Nothing
    Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Zdruzeny

    Public Sub New(Prehlad As tBiPrehlad)
        MyBase.New(Prehlad)
    End Sub

End Class
