' Defines a tKarta subclass stored in the parent table. On save it sets Typ to Komis unless
' application logic is switched off, in which case the base save runs untouched.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<MapInheritance(MapInheritanceType.ParentTable), NazovTabulky("Komisná karta", "Komisné karty"), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.Export_aj_Import), AplikaciaAttribute(eAplikaciaTyp.Sargon), KeyPropertyForImport("Katalog.Cislo", "Sklad.Cislo")>
Public Class tKartaKomis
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
        ' Typ is set before MyBase.OnSaving so that the base save sees the Komis type.
        Me.Typ = eTypKarty.Komis
        MyBase.OnSaving()
    End Sub

End Class
