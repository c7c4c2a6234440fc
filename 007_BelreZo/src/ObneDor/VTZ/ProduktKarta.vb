' Catalog card for a product type, referenced by Produkt.ProduktKarta, holding a number, name,
' group, price and a short code.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class ProduktKarta
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <ShowInGrid()>
    <Size(35)>
    <DisplayName("Číslo")>
    Public Cislo As String
    <ShowInGrid()>
    <DisplayName("Názov")>
    <Size(50)>
    Public Nazov As String
    Public Skupina As ProduktSkupina
    Public Cena As Decimal
    <Size(8)>
    Public Z_cmat As String

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The & operator turns Nothing into empty text, so a card without a name logs as "K7,
            ' ".
            Return Me.Cislo & ", " & Me.Nazov
        End Get
    End Property

End Class
End Namespace
