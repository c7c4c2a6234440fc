' Persistent XPO link record that joins one tDokladFS to one tDokladOPF through two associations,
' and exposes the item collection of each side. Both references are set through SetPropertyValue,
' so the session tracks the change.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Väzba FA/DL-OBJ/PF", "Väzby FA/DL-OBJ/PF")>
Public Class tDokladOPF2FS
    Inherits XpoEcoSunRocna
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The association name must match the one declared on the tDokladFS side, or XPO cannot pair
    ''' the two ends.
    ''' </summary>
    <Association("FS-OPF2FS")>
    Public Property DokladFS As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue(Of tDokladFS)("DokladFS", _dokladFS, value)
        End Set
    End Property
    Dim _dokladFS As tDokladFS


    Public ReadOnly Property PolozkyFS As XPCollectionSun
        Get
            ' With no DokladFS yet, this returns a new empty tPolFS collection instead of Nothing,
            ' so callers always get a collection.
            If DokladFS IsNot Nothing Then
                Return DokladFS.Polozky
            Else
                Return New XPCollectionSun(Uow, GetType(tPolFS), False)
            End If
        End Get
    End Property

    <Association("OPF-OPF2FS")>
    Public Property Objednavka As tDokladOPF
        Get
            Return _objednavka
        End Get
        Set(ByVal value As tDokladOPF)
            SetPropertyValue(Of tDokladOPF)("Objednavka", _objednavka, value)
        End Set
    End Property
    Dim _objednavka As tDokladOPF
    Public ReadOnly Property PolozkyOPF As XPCollectionSun
        Get
            ' Same fallback as PolozkyFS: this gives an empty tPolOPF collection until an
            ' Objednavka is set.
            If Objednavka IsNot Nothing Then
                Return Objednavka.Polozky
            Else
                Return New XPCollectionSun(Uow, GetType(tPolOPF), False)
            End If
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' This override does nothing beyond the base class deletion handling.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub
End Class
