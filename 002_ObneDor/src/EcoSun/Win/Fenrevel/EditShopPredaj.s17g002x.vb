Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    ''' <summary>
    ''' The sale window's unit of work (written, s17 g002x: no half of the class declares it). DataInicializacia sets
    ''' it: the unit of work of another year passed to the constructor, else a new one over AplikaciaDataEcoSun; the
    ''' receipt, its lines and the lookups load through it. Protected: EditShopPredajTouch reads it too.
    ''' </summary>
    Protected Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    ' s17 g002x: the row-search button and the split container of the current item that the window mode (OknoMod)
    ' enables and colours. Neither the Klasik nor the Touch designer of this version places them, so they are plain
    ' instances that nothing shows (the customer-card button of the same setter is this version's status item).
    Protected WithEvents pbBarButtonItemVyhladajRadu As New DevExpress.XtraBars.BarButtonItem
    Protected pbSplitContainerControlCurrentParagonPolozka As New DevExpress.XtraEditors.SplitContainerControl

    ''' <summary>
    ''' s17 g002x: the receipt total as the sum label shows it, a currency amount with two decimals (as the status
    ''' texts of this window format sums with {0:C2}).
    ''' </summary>
    Private Shared Function Format2Currency(pSuma As Decimal) As String
        Return pSuma.ToString("C2")
    End Function

    ''' <summary>
    ''' s17 g002x: the filter GenerujObalPolozku applies to the catalogue's units when a package unit has no packaging
    ''' of its own: the units that apply to the receipt's direction (receipt "P" / issue "V" of eUplatnitMJ), of which
    ''' the first is taken.
    ''' </summary>
    Private ReadOnly Property VratFunkciaMJtypPV As Func(Of tMjPV, Boolean)
        Get
            Return Function(m As tMjPV) m.UplatnitNa = eUplatnitMJ.PríjemVýdaj OrElse
                                        (Paragon.TpohPrijem AndAlso m.UplatnitNa = eUplatnitMJ.Príjem) OrElse
                                        (Paragon.TpohVydaj AndAlso m.UplatnitNa = eUplatnitMJ.Výdaj)
        End Get
    End Property
End Class
End Namespace
