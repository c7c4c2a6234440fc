' Declares plain data classes whose properties are all strings: price parts and surcharges for an
' item inside the nested Shoptet order types, and a separate record holding an order's
' identifiers.
Imports ObneDor.Fw.Base.ExtensionsString
Imports System.Xml.Serialization
Imports DevExpress.Utils.CommonDialogs.DialogSetters
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.TextEditController
Imports System.Net.Http
Imports System.Text.Json
Imports System.Net.Http.Json

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

#Region "Sub Classes"

    Partial Public Class ShoptetObjednavka

        Partial Public Class ORDER

            Partial Public Class ItemClass

                ''' <summary>
                ''' Keeps the with-VAT and without-VAT amounts, the VAT amount and the VAT rate as
                ''' text, with no numeric conversion here.
                ''' </summary>
                Public Class PriceClass
                    Public Property WITH_VAT As String
                    Public Property WITHOUT_VAT As String
                    Public Property VAT As String
                    Public Property VAT_RATE As String
                End Class

                ''' <summary>
                ''' Describes one surcharge on an item by its name, value and price.
                ''' </summary>
                Public Class Surcharge
                    Public Property NAME As String
                    Public Property VALUE As String
                    Public Property PRICE As String
                End Class

            End Class

        End Class

    End Class

    ''' <summary>
    ''' Declared directly in WebObchodShoptet, outside the ShoptetObjednavka hierarchy; pairs oid,
    ''' order_id and code with a stav value.
    ''' </summary>
    Public Class WebObchodShoptetStavObjednavky

        'vlastnosti
        Public Property oid As String
        Public Property order_id As String
        Public Property code As String
        Public Property stav As String

    End Class

#End Region

End Class
