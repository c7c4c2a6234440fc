Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        Public ReadOnly Property BiExcelSuborVInomProcese() As String
            Get
                Return ResourceManager.GetString("BiExcelSuborVInomProcese", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelVyzaduje2007() As String
            Get
                Return ResourceManager.GetString("BiExcelVyzaduje2007", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelVyzaduje32Bit() As String
            Get
                Return ResourceManager.GetString("BiExcelVyzaduje32Bit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiDokoncenieZapisuHistorie() As String
            Get
                Return ResourceManager.GetString("MdiDokoncenieZapisuHistorie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiChybaBezZaznamuNaOtvorenie() As String
            Get
                Return ResourceManager.GetString("MdiChybaBezZaznamuNaOtvorenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiInyDatabazovyServer() As String
            Get
                Return ResourceManager.GetString("MdiInyDatabazovyServer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiNaplnenieCiselnikov() As String
            Get
                Return ResourceManager.GetString("MdiNaplnenieCiselnikov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiNasledujucaSkupinaZaloziek() As String
            Get
                Return ResourceManager.GetString("MdiNasledujucaSkupinaZaloziek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiNespravneOpravnenia() As String
            Get
                Return ResourceManager.GetString("MdiNespravneOpravnenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiNovaHorizontalnaSkupina() As String
            Get
                Return ResourceManager.GetString("MdiNovaHorizontalnaSkupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiNovaVertikalnaSkupina() As String
            Get
                Return ResourceManager.GetString("MdiNovaVertikalnaSkupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiOdpojitZalozku() As String
            Get
                Return ResourceManager.GetString("MdiOdpojitZalozku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiPredoslaSkupinaZaloziek() As String
            Get
                Return ResourceManager.GetString("MdiPredoslaSkupinaZaloziek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiResetProstrediaPotvrdenie() As String
            Get
                Return ResourceManager.GetString("MdiResetProstrediaPotvrdenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiResetProstrediaZatvorteOkna() As String
            Get
                Return ResourceManager.GetString("MdiResetProstrediaZatvorteOkna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiSposobNaplneniaCiselnikov() As String
            Get
                Return ResourceManager.GetString("MdiSposobNaplneniaCiselnikov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiZastupovanieSpatNa() As String
            Get
                Return ResourceManager.GetString("MdiZastupovanieSpatNa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiZatvoritOstatneZalozky() As String
            Get
                Return ResourceManager.GetString("MdiZatvoritOstatneZalozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MdiZatvoritZalozku() As String
            Get
                Return ResourceManager.GetString("MdiZatvoritZalozku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrihlasenieInfoDatabazy() As String
            Get
                Return ResourceManager.GetString("PrihlasenieInfoDatabazy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrihlaseniePomalyDatabazovyPristup() As String
            Get
                Return ResourceManager.GetString("PrihlaseniePomalyDatabazovyPristup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrihlaseniePoslednyLoginNeulozeny() As String
            Get
                Return ResourceManager.GetString("PrihlaseniePoslednyLoginNeulozeny", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
