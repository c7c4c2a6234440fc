' Defines a tKarta subclass stored in the parent table that adds a persisted JeON flag. On save it
' turns a Tovar type into Neskladová and leaves other types as they are. When UcetNeskladovy
' changes, it copies that account's HS onto the card. Both steps are skipped while application
' logic is switched off.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<MapInheritance(MapInheritanceType.ParentTable), NazovTabulky("Neskladová karta", "Neskladové karty"), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.Export_aj_Import), AplikaciaAttribute(eAplikaciaTyp.Sargon), KeyPropertyForImport("Katalog.Cislo", "Sklad.Cislo")>
Public Class tKartaNeskladova
    Inherits tKarta

    ' ParadoxDevExpres2 alebo XtraReports definuje
    <NonPersistent()> Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tKartaValidator))
    End Sub


    Protected Overrides Sub OnSaving()
        If MyBase.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        If Me.Typ = eTypKarty.Tovar Then
            Me.Typ = eTypKarty.Neskladová
        End If
        MyBase.OnSaving()
    End Sub

    Private _jeON As Boolean
    Public Property JeON As Boolean
        Get
            Return _jeON
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(JeON), _jeON, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If MyBase.AplikacnaLogikaVypnuta Then Return
        If propertyName = NameOf(UcetNeskladovy) Then
            ' An account with no HS leaves the card's current HS in place.
            If UcetNeskladovy.HS IsNot Nothing Then Me.HS = UcetNeskladovy.HS
        End If
        ' EndEdit runs after every change, including changes to other properties, but not while
        ' application logic is off.
        EndEdit()
    End Sub

End Class
