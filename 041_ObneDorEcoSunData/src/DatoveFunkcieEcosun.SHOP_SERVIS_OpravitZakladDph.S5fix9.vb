' Written from its callers (KonverziaV3138, 2025 data conversion, and 002 uPanelGridShopPredaj.4,
' menu SERVIS > Opraviť základ DPH) and the shop receipt's own summation (tParagon.Prepocet).
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Repairs the stored VAT bases, VAT and totals of the shop receipts (tParagon) by summing
    ''' them again from their items with the receipt's own rule (tParagon.Prepocet). Only receipts
    ''' whose stored values differ are written. pLenUzatvorene = True (the shop screen) takes only
    ''' receipts already in a daily closing, as the screen's other repairs do; Nothing/False (the
    ''' data conversion) takes all receipts of the year.
    ''' </summary>
    Public Shared Function SHOP_SERVIS_OpravitZakladDph(ByVal lAplikaciaData As AplikaciaData, ByVal pLenUzatvorene As Boolean?) As Boolean
        Using pUow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim Paragony As List(Of tParagon) = New XPQuery(Of tParagon)(pUow).ToList()
            If pLenUzatvorene.GetValueOrDefault() Then Paragony = Paragony.Where(Function(bl) bl.DokladDennejUzavierkyExistuje).ToList()

            For Each Paragon As tParagon In Paragony
                ' SetPropertyValue marks only values that really change, so only receipts whose stored
                ' values differ are written on commit.
                Paragon.Prepocet()
            Next
            pUow.CommitChanges()
        End Using
        Return True
    End Function

End Class
