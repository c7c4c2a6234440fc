' Written from its caller (014 ImportExcelJu, the import of a cash-book document's items from Excel): the running
' totals of a cash-book document that an import keeps on its unit of work. NastavPomocneSuctyMena sets the currency
' of the book (Nothing: the domestic currency); PrepocetSumyPD recalculates the document's totals from its items
' (tPenaznyDennikDoklad.Sumcen) and keeps the receipts and expenses in that currency.
Partial Public Class UnitOfWorkEcoSun

    Private _PomocneSucty As PomocneSuctyEcoSun

    Public ReadOnly Property PomocneSucty As PomocneSuctyEcoSun
        Get
            If _PomocneSucty Is Nothing Then _PomocneSucty = New PomocneSuctyEcoSun()
            Return _PomocneSucty
        End Get
    End Property

End Class

Public Class PomocneSuctyEcoSun

    ''' <summary> Currency of the totals; Nothing for the domestic currency. </summary>
    Public ReadOnly Property Mena As tMena
    Public ReadOnly Property Prijem As Decimal
    Public ReadOnly Property Vydaj As Decimal

    Public Sub NastavPomocneSuctyMena(ByVal pMena As tMena)
        _Mena = pMena
    End Sub

    Public Sub PrepocetSumyPD(ByVal pd As tPenaznyDennikDoklad)
        pd.Sumcen()
        _Prijem = If(Mena Is Nothing, pd.Prijem, pd.PrijemCM)
        _Vydaj = If(Mena Is Nothing, pd.Vydaj, pd.VydajCM)
    End Sub

End Class
