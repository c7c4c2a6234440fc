''' <summary>
''' The point of sale's payment means rights (041 OasisOpravnenia): 002 ShopPredajKVydaniu5c takes a gastro ticket, a
''' voucher or a coupon, and 041 FiscalEcoSun a QR payment, only when the current user's right is Povolené.
''' </summary>
Public Class ShopPlatidloTesty

    ''' <summary>
    ''' The rights catalogue made as the conversion makes it; a group of cashiers with its defaults and two cashiers in it,
    ''' one given the payment means' rights (as the user-rights screen sets them). Each is asked as the sale screen asks the
    ''' logged-in user (Pristup): the one given the rights is allowed, the other refused.
    ''' </summary>
    <Fact>
    Public Sub PlatidloLenSOpravnenim()
        Dim prava = {"SHOP_PlatidloGastro", "SHOP_PlatidloPoukazka", "SHOP_PlatidloKupon", "SHOP_PlatidloQrKod"}
        Using p As New EcoSunProstredie()
            OasisOpravnenia.VytvorCiselnikOpravneni(p.App)
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim skupina As New tUzivatelSkupina(uow) With {.LoginMeno = "Pokladníci", .Meno = "Pokladníci", .TypUzivatel = eTypUzivatel.UzivatelSkupinaUroven0}
                Opravnenie.InicializujOpravneniaSolo(skupina, uow)
                Dim povoleny As New tUzivatel(uow) With {.LoginMeno = "eva", .Skupina = skupina}
                Dim bez As New tUzivatel(uow) With {.LoginMeno = "jan", .Skupina = skupina}
                uow.CommitChanges()
                For Each id In prava
                    povoleny.NastavOpravnenie(id, ePristup.Povolené)
                Next
                uow.CommitChanges()
            End Using
            For Each meno In {"eva", "jan"}
                Dim uzivatel = New UnitOfWorkEcoSun(p.App).FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", meno))
                For Each id In prava
                    Assert.True(uzivatel.Pristup(id) = If(meno = "eva", ePristup.Povoleny, ePristup.Zakázané), meno & ": " & id)
                Next
            Next
        End Using
    End Sub
End Class
