Imports DevExpress.Xpo

' s14g021e: the other data version's "last exported card" that 021's Shoptet card export keeps for the hidden choice
' eTypVyberu.Posledny (there KartyPoslednyExport held the card's Oid; here it is the date of the last export). Nothing in
' this version sets it, and no window offers Posledny for a web shop.
Partial Public Class tWebObchod
    <NonPersistent>
    Public KartyPoslednaExportovanaKarta As Guid
End Class
