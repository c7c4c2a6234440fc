' Declares two persistent classes used for printing. tParTlacInventarizacia holds parameters for
' an account inventory printout: a date, three free-text fields and a linked user. It is kept on
' data cleanup as a parameter table and can prefill its date. tTlacakInventurnySupis exposes a
' reusable collection of depreciated-asset records for a report.
Imports ObneDor.Fw.base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Parametre tlače inventarizácia účtov", "Parametre tlače inventarizácia účtov"),
ZachovatPriCisteni(eZachovat.Parameter)>
Public Class tParTlacInventarizacia
    Inherits XpoEcoSun

    Public Property DatumInventarizacie As Date

    Public Property Vyhotovil As String

    Public Property Zodpovedny As String

    Public Property Schvalil As String

    Public Property Uzivatel As tUzivatel

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub ' New


    Public Sub DoplnPrednastaveneHodnoty()
        ' Prefills the date with the current day; passing the value through a day.month.year
        ' string drops the time part.
        DatumInventarizacie = System.DateTime.Now.ToString("dd.MM.yyyy")
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class


<Aplikacia(eAplikaciaTyp.Obrarel),
TypTabulky(TypTabulkyAttribute.Ciselnik.False),
NazovTabulky("Inventúrny súpis", "Inventúrny súpis")>
Public Class tTlacakInventurnySupis
    Inherits XPObjectObneDor

    <VisibleForReport> Public ReadOnly Property ZaznamyOdpisovanyMajetok As XPCollectionSun(Of tOdpisovanyMajetok)
        Get
            ' Created once on first read over this object's unit of work; every later read calls
            ' RemoveAll on that same instance before returning it.
            If _zaznamyOdpisovanyMajetok Is Nothing Then
                _zaznamyOdpisovanyMajetok = New XPCollectionSun(Of tOdpisovanyMajetok)(Uow, False)

            Else
                _zaznamyOdpisovanyMajetok.RemoveAll()
            End If
            Return _zaznamyOdpisovanyMajetok
        End Get
    End Property


    <DevExpress.Xpo.Size(100)>
    Public Property Skuska As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _zaznamyOdpisovanyMajetok As XPCollectionSun(Of tOdpisovanyMajetok)

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' A second constructor accepts the general UnitOfWorkSun as well as the EcoSun one.
    ''' </summary>
    Public Sub New(session As Fw.Data.UnitOfWorkSun)
        MyBase.New(session)
    End Sub

End Class
