' Persists a note template record with an indexed key of up to 16 characters, a name, and a
' template body of unlimited size. XPO loads the key and name with the object but reads the body
' lazily through its delayed-property mechanism. Grids hide the key and template and show only the
' name.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo


<Aplikacia(eAplikaciaTyp.All)>
Public Class tPoznamkaSablona
    Inherits XPObjectObneDor


    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type


    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always returns an empty string rather than any field value.
            Return String.Empty
        End Get
    End Property


    Private _kluc As String
    <Indexed, Size(16), ShowInGrid(InGrid.Never), DXDisplayName(GetType(tPoznamkaSablona), "FwDataRes", "Kluc", "Kľúč")>
    Public Property Kluc As String
        Get
            Return _kluc
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kluc), _kluc, value)
        End Set
    End Property

    Private _nazov As String
    <ShowInGrid(InGrid.Visible), DXDisplayName(GetType(tPoznamkaSablona), "FwDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    <Delayed, ShowInGrid(InGrid.Never), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tPoznamkaSablona), "FwDataRes", "Sablona", "Šablóna")>
    Public Property Sablona As String
        Get
            ' The body is fetched from the database on first access rather than with the record,
            ' so reading it can trigger a separate query.
            Return GetDelayedPropertyValue(Of String)(NameOf(Sablona))
        End Get
        Set(value As String)
            SetDelayedPropertyValue(Of String)(NameOf(Sablona), value)
        End Set
    End Property

End Class
