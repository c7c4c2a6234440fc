Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' obalová karta
''' Od verzie servera Aso151 zmena hierarchie: doterajši potomok typKartyObal je prevzatý ako dedenie
''' obalovej karty z TypkartyObal na tKartyObal: vypusteny objekt typKartyObal a vazba z kykarta na neho.
''' tKartaObal teraz dedi:
''' - vsetky vlastnosti tovarovej karty
''' - konstrukciu skriptu pre katalog a pre sklad
''' - definovanu vazbu na potomkov tovarovej karty
''' obalova karta teraz ma:
''' - combo pre vyber skladu
''' - vazbu na obalovu Kartu v Kykarta.
''' Pre dokladovy ISkSS: podobny kusovnik, po zadani obalovej karty sa vsetky rozklady a mnozstvo 1 prenesu do dokladu automaticky na povel
''' zo spodnej tabulky ISkSS.  Podtabulka ktora je tu, kde sa zapisuje rozklad sa na ISkSS skryva a umoznuje len pridat stav z dokladu ulozeny do ISkSS sa uz neda zmenit.
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable), NazovTabulky("Obalová karta", "Obalové karty"), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.Export_aj_Import), AplikaciaAttribute(eAplikaciaTyp.Sargon), KeyPropertyForImport("Katalog.Cislo", "Sklad.Cislo")>
Public Class tKartaObal
    Inherits tKarta


    ' ParadoxDevExpres2 alebo XtraReports definuje
    <NonPersistent()> Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Packaging cards get tKartaObalValidator, which holds the common card rules plus the
        ' two packaging rules.
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tKartaObalValidator))
    End Sub


    Private _fiscalVratnyObal As Boolean
    Public Property FiscalVratnyObal As Boolean
        Get
            Return _fiscalVratnyObal
        End Get
        Set(value As Boolean)
            SetPropertyValue("FiscalVratnyObal", _fiscalVratnyObal, value)
        End Set
    End Property

    ''' <summary>
    ''' Every save forces Typ to Obal unless application logic is switched off.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If MyBase.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        Me.Typ = eTypKarty.Obal
        MyBase.OnSaving()
    End Sub
End Class
Public Class tKartaObalValidator
    Inherits tKartaValidator

    ''' <summary>
    ''' Fails only when FiscalVratnyObal is set and the card has a VAT rate with a non-zero
    ''' percentage. With no rate, the rule passes.
    ''' </summary>
    Public Class ValidaciaFiscalVratnyObal
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "FiscalVratnyObal"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Vratný obal DPH § 19 ods. 10 musí mať nulovú sadzbu DPH"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Message and Critical severity are set before each check, because the constructor
            ' sets only PropertyName.
            Me.NastavDefaultChybu()
            Dim kartaobj As tKartaObal = CType(BussinessObjekt, tKartaObal)
            Dim s As tDphSadzba = kartaobj.DajDphSadzba
            If s IsNot Nothing Then
                If s.Percento <> 0 Then
                    If kartaobj.FiscalVratnyObal = True Then Return False
                End If
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Overrides NastavDefaultHodnotu without calling the base, so the inherited default for
    ''' Katalog is not applied to packaging cards.
    ''' </summary>
    Public Class ValidaciaObalKatalog
        Inherits tKartaValidator.ValidaciaKatalog

        Public Sub New()

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim obal As tKartaObal = CType(BussinessObjekt, tKartaObal)
                If obal.Katalog Is Nothing Then
                End If
            End If
        End Sub

    End Class

    ''' <summary>
    ''' The common card rules are registered first, then the packaging rules.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaObalKatalog, Me)
        Me.PridajPravidlo(New ValidaciaFiscalVratnyObal, Me)

    End Sub
End Class
