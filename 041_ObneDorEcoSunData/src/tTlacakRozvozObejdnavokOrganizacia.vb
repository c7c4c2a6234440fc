' Groups delivery summary rows under one customer organization, together with a total goods
' quantity. The object only holds values, which the caller assigns, including the list itself.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pomocná tabuľka pre tlač Nepohyblivých zásob
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pomocná tabuľka pre tlač Nepohyblivých zásob", "Pomocná tabuľka pre tlač Nepohyblivých zásob")>
<NonPersistent>
Public Class tTlacakRozvozObejdnavokOrganizacia
    Inherits XPObjectObneDor

#Region "Properties"



#Region "### Konstruktor objektu ###"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region

#Region "Odberateľ"
    <Persistent>
    Public Property Odberatel() As tOrganizacia
#End Region

#Region "--- Polozka"
    <Persistent>
    Public Property Polozky() As List(Of tTlacakRozvozObjednavokSumar)
#End Region


    <Persistent>
    Public Property CelkoveMnozstvoTovaru As Decimal

    ''' <summary>
    ''' Reads Odberatel.Nazov directly, so Odberatel must be set before the log text is requested.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return [Odberatel].Nazov
        End Get
    End Property

#End Region
End Class
