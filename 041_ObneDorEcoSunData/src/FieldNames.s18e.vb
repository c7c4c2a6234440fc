Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

' s18e: written from its callers, 002's imports from other systems (ImportIneObsalia: tX.FIELD.Y;
' ImportIneEdiFakturyVystavene: tX.Property_Y; ImportIneMoney, ImportIneSeldaria: tX.FN_Y;
' ImportIneEdiFakturyDosle: tX.Fields.Y.PropertyName). Other versions of the tables name the same
' property names these ways; each constant is the name of the persistent member it is named after,
' and each Fields member is the path of that member, as the criteria of those imports build them.

Partial Public Class tOrganizaciaBase
    Partial Public Class FieldsClass
        Public ReadOnly Property EAN As OperandProperty = New OperandProperty(GetNestedName(NameOf(EAN)))
    End Class
End Class

Partial Public Class tOrganizacia
    Public Const Property_IdOrganizacie As String = NameOf(tOrganizacia.IdOrganizacie)
    Public Const Property_EAN As String = NameOf(tOrganizacia.EAN)
    Public Const FN_DIC As String = NameOf(tOrganizacia.DIC)
    Public NotInheritable Class FIELD
        Public Const IdOrganizacie As String = NameOf(tOrganizacia.IdOrganizacie)
    End Class
End Class

Partial Public Class tPrevadzka
    Public Const Property_EAN As String = NameOf(tPrevadzka.EAN)
    Public Const Property_Organizacia As String = NameOf(tPrevadzka.Organizacia)
End Class

Partial Public Class tDoklad
    Public Const FN_CisloOP As String = NameOf(tDoklad.CisloOP)
End Class

Partial Public Class tDokladFS
    Public Const FN_CisloFa As String = NameOf(tDokladFS.CisloFa)
End Class

Partial Public Class tDokladVE
    Public Const Property_CisloFa As String = NameOf(tDokladVE.CisloFa)
    Public Const Property_Organizacia As String = NameOf(tDokladVE.Organizacia)
End Class

Partial Public Class tDokladPE
    Public NotInheritable Class FIELD
        Public Const VS As String = NameOf(tDokladPE.VS)
    End Class

    Private Shared _FieldsS18e As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsS18e Is Nothing Then _FieldsS18e = New FieldsClass()
            Return _FieldsS18e
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunObdobie.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property VS As OperandProperty = New OperandProperty(GetNestedName(NameOf(VS)))
        Public ReadOnly Property VS_DL As OperandProperty = New OperandProperty(GetNestedName(NameOf(VS_DL)))
        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass = New tOrganizacia.FieldsClass(GetNestedName(NameOf(Organizacia)))
    End Class
End Class

Partial Public Class tDokladTyp
    Public Const Property_Kod As String = NameOf(tDokladTyp.Kod)
    Public Const FN_Oid As String = NameOf(tDokladTyp.Oid)
    Public Const FN_Kod As String = NameOf(tDokladTyp.Kod)
    Public Const FN_Nazov As String = NameOf(tDokladTyp.Nazov)
    Public NotInheritable Class FIELD
        Public Const Kod As String = NameOf(tDokladTyp.Kod)
    End Class
End Class

Partial Public Class tSklad
    Public Const Property_Cislo As String = NameOf(tSklad.Cislo)
    Public Const FN_Oid As String = NameOf(tSklad.Oid)
    Public Const FN_Cislo As String = NameOf(tSklad.Cislo)
    Public Const FN_Nazov As String = NameOf(tSklad.Nazov)
    Public NotInheritable Class FIELD
        Public Const Cislo As String = NameOf(tSklad.Cislo)
    End Class
End Class

Partial Public Class tKarta
    Public Const Property_Katalog As String = NameOf(tKarta.Katalog)
    Public Const Property_Sklad As String = NameOf(tKarta.Sklad)
    Public Const FN_Katalog As String = NameOf(tKarta.Katalog)
    Public Const FN_Sklad As String = NameOf(tKarta.Sklad)
    Public NotInheritable Class FIELD
        Public Const Katalog As String = NameOf(tKarta.Katalog)
        Public Const Sklad As String = NameOf(tKarta.Sklad)
    End Class
    Partial Public Class FieldsClass
        Public ReadOnly Property Katalog As tKatalog.FieldsClass = New tKatalog.FieldsClass(GetNestedName(NameOf(Katalog)))
    End Class
End Class

Partial Public Class tKatalog
    Public Const Property_Cislo As String = NameOf(tKatalog.Cislo)
    Public Const Property_EAN As String = NameOf(tKatalog.EAN)
    Public Const FN_Cislo As String = NameOf(tKatalog.Cislo)
    Public NotInheritable Class FIELD
        Public Const Cislo As String = NameOf(tKatalog.Cislo)
    End Class

    Private Shared _FieldsS18e As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsS18e Is Nothing Then _FieldsS18e = New FieldsClass()
            Return _FieldsS18e
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunStav.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Cislo As OperandProperty = New OperandProperty(GetNestedName(NameOf(Cislo)))
        Public ReadOnly Property EAN As OperandProperty = New OperandProperty(GetNestedName(NameOf(EAN)))
        Public ReadOnly Property KatalogoveCislo As OperandProperty = New OperandProperty(GetNestedName(NameOf(KatalogoveCislo)))
    End Class
End Class

Partial Public Class tDphSadzba
    Public Const Property_Percento As String = NameOf(tDphSadzba.Percento)
    Public Const FN_Percento As String = NameOf(tDphSadzba.Percento)
    Public NotInheritable Class FIELD
        Public Const Percento As String = NameOf(tDphSadzba.Percento)
    End Class
End Class

Partial Public Class tMJ
    Public Const Property_Kod As String = NameOf(tMJ.Kod)
End Class

Partial Public Class tMena
    Public Const FN_KodMeny As String = NameOf(tMena.KodMeny)
End Class

Partial Public Class tStat
    Public Const FN_Skratka2 As String = NameOf(tStat.Skratka2)
End Class

Partial Public Class tDoprava
    Public Const FN_Nazov As String = NameOf(tDoprava.Nazov)
End Class

Partial Public Class tDopravaIntrastat
    Public Const FN_Kod As String = NameOf(tDopravaIntrastat.Kod)
End Class
