' Validates web-shop records. Init registers six rules in order: type, code, name, warehouses,
' address book and deletion. Each field rule resets its default message and then decides by the
' shop's Typ and TypSpracovania. The deletion rule refuses to remove a shop that catalogs or
' organizations still reference, with the checks chosen by the processing type.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class tWebObchodValidator
    Inherits ValidatorBase

    Public Sub New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaTyp(), Me)
        Me.PridajPravidlo(New ValidaciaKod(), Me)
        Me.PridajPravidlo(New ValidaciaNazov(), Me)
        Me.PridajPravidlo(New ValidaciaSklady(), Me)
        Me.PridajPravidlo(New ValidaciaAdresar(), Me)
        Me.PridajPravidlo(New ValidaciaDeleteWebObchod(), Me)
    End Sub
    ''' <summary>
    ''' Checks the export warehouses. Only shops that process stock cards need them, and even then
    ''' AlzaFeed shops are exempt.
    ''' </summary>
    Public Class ValidaciaSklady
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "KartyExpSklady"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Sklad musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim wo As tWebObchod = DirectCast(BussinessObjekt, tWebObchod)
            If wo.TypSpracovania = tWebObchod.eTypSpracovania.SkladoveKarty Then
                ' And evaluates both sides. For example, a SkladoveKarty shop of type AlzaFeed
                ' with no warehouses passes, while any other type with none fails.
                If wo.KartyExpSklady.IsEmpty And wo.Typ <> tWebObchod.eTyp.AlzaFeed Then Return False
            End If
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Checks the communication address book. REST API shops and ClickEshop shops are exempt.
    ''' </summary>
    Public Class ValidaciaAdresar
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "KomunikacnyAdresar"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Adresár musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim o As tWebObchod = DirectCast(BussinessObjekt, tWebObchod)
            If o.JeRestApi Or o.Typ = tWebObchod.eTyp.ClickEshop Then Return True
            If o.KomunikacnyAdresar.IsEmpty Then Return False
            Return True


        End Function
    End Class
    ''' <summary>
    ''' Typ must be set to a defined value; Nedefinovany counts as missing.
    ''' </summary>
    Public Class ValidaciaTyp
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Typ"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim o As tWebObchod = DirectCast(BussinessObjekt, tWebObchod)

            If o.Typ = tWebObchod.eTyp.Nedefinovany Then Return False

            Return True
        End Function
    End Class
    ''' <summary>
    ''' The code must be non-empty and unique. Uniqueness is checked through the base
    ''' ValidaciaDuplicity with its own message.
    ''' </summary>
    Public Class ValidaciaKod
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Kod"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim o As tWebObchod = DirectCast(BussinessObjekt, tWebObchod)
            ' An empty code fails here with the default "must be entered" message, before the
            ' duplicate lookup runs.
            If o.Kod.IsEmpty Then Return False
            If Me.ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód webového obchodu") = False Then Return False
            Return True
        End Function
    End Class
    ''' <summary>
    ''' A missing name is reported only at Warning level, unlike the Critical rules above.
    ''' </summary>
    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Nazov"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov by mal byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim o As tWebObchod = DirectCast(BussinessObjekt, tWebObchod)
            If o.Nazov.IsEmpty Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Blocks deletion of a web shop while other records still reference it. The checks run
    ''' according to TypSpracovania: SkladoveKarty checks catalogs, Organizacie checks
    ''' organizations, and PodlaSluzby checks both.
    ''' </summary>
    Public Class ValidaciaDeleteWebObchod
        Inherits ValidaciaDelete

        Public Sub New()
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            Dim umxBll As New bll
            Dim c As Boolean
            NastavDefaultChybu()
            umxBll.umx = DirectCast(BussinessObjekt, tWebObchod)

            If umxBll.umx.TypSpracovania = tWebObchod.eTypSpracovania.SkladoveKarty Or umxBll.umx.TypSpracovania = tWebObchod.eTypSpracovania.PodlaSluzby Then
                'kontrola prepojenia s katalogom
                Dim Katalogy = DirectCast(BussinessObjekt.Uow, Session).Query(Of tKatalog)()
                ' A catalog counts as using the shop when its WebObchody value contains the shop's
                ' Oid as text.
                c = Katalogy.Where(Function(k) k.WebObchody.Contains(umxBll.umx.Oid.ToString)).Any()
                If c = True Then
                    Sprava = "Tento záznam je použitý v katalógu, nie je možné ho vymazať"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            If umxBll.umx.TypSpracovania = tWebObchod.eTypSpracovania.Organizacie Or umxBll.umx.TypSpracovania = tWebObchod.eTypSpracovania.PodlaSluzby Then
                'kontrola prepojenia so zakazníkmi
                Dim zakaznici = DirectCast(BussinessObjekt.Uow, Session).Query(Of tOrganizacia)()
                ' The same test on organizations. This check runs after the catalog check, so a
                ' PodlaSluzby shop used by both reports the catalog message.
                c = zakaznici.Where(Function(k) k.WebObchody.Contains(umxBll.umx.Oid.ToString)).Any()
                If c = True Then
                    Sprava = "Tento záznam je použitý v organizáciách, nie je možné ho vymazať"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            ' Processing types other than those three skip both checks and may always be deleted.
            Return True
        End Function

        ''' <summary>
        ''' A small holder that keeps the cast shop for the lambdas above.
        ''' </summary>
        Friend NotInheritable Class bll
            Public umx As tWebObchod
        End Class
    End Class

End Class
