' Persisted info-text entry with an order number, a write date, an image enum, a short description
' and a long note. It derives from XPObjectBase rather than XPObjectObneDor, and this class
' declares no table-name attribute and no LogString.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(Base.eAplikaciaTyp.Vsetky)>
Public Class tInfoText
    Inherits XPObjectBase

    Private _porCislo As Integer
    Private _datumZapisu As Date
    Private _Obrazok As EnumObrazok
    Private _popis As String
    Private _Poznamka As String

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkSun.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Property PorCislo As Integer
        Get
            Return _porCislo
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PorCislo), _porCislo, value)
        End Set
    End Property

    Public Property DatumZapisu As Date
        Get
            Return _datumZapisu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumZapisu), _datumZapisu, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Visible)> Public Property Obrazok As EnumObrazok
        Get
            Return _Obrazok
        End Get
        Set(value As EnumObrazok)
            SetPropertyValue(NameOf(Obrazok), _Obrazok, value)
        End Set
    End Property

    ''' <summary>
    ''' Has no Size attribute, so XPO applies its default string length of 100.
    ''' </summary>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the note to an unlimited-length text column.
    ''' </summary>
    <Size(-1)> Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property

End Class
