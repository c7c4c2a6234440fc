' Defines a persisted XPO discount record and its validator. The record holds a percentage (Zlava)
' that applies either to a product group (KartaSkupina) or to a catalog item (Katalog), chosen by
' TypZlavy. The target customer is either an Organizacia or a Skupina, chosen by TypOdberatela, or
' alternatively a Kategoria. Each new instance builds its own tTovarOdberatelZlavaValidator, which
' checks the following: the references required by the two type switches are present; at least one
' of Organizacia, Skupina or Kategoria is set; there are no duplicates for the same target; and
' Zlava is non-zero, at most 99 and within the product group's cap when that cap is enforced.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(CType(11, eAplikaciaTyp))>
<TypTabulky(CType(1, TypTabulkyAttribute.Ciselnik))>
<NazovTabulky("Tovarovo-odberateľská zľava", "Tovarovo-odberateľské zľavy")>
Public Class tTovarOdberatelZlava
    Inherits XpoEcoSunRocna

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _organizacia As tOrganizacia
    Private _typZlavy As eTypZlavy
    Private _typOdberatela As eTypOdberatela
    Private _skupina As tSkupinaPartnerov
    Private _kartaSkupina As tKartaSkupina
    Private _katalog As tKatalog
    Private _zlava As Decimal
    Private _cenovaHladina As eCenovaHladina
    Private _kategoria As tKategoriaZlava

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each instance builds a validator from the session's AplikaciaData, passes it through
        ' ValidatorGlobal.PridajValidator, and hands the returned validator to InitValidator.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tTovarOdberatelZlavaValidator(session.AplikaciaData))
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' The Association name pairs this reference with a collection on tOrganizacia; both sides must
    ''' use the same name for XPO to link them.
    ''' </summary>
    <Association("Org-TOZlava")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            ' Every setter goes through SetPropertyValue with the property name, which in XPO
            ' stores the field and raises the change notification.
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "TypZlavy", "Typ zľavy")>
    Public Property TypZlavy As eTypZlavy
        Get
            Return _typZlavy
        End Get
        Set(value As eTypZlavy)
            SetPropertyValue("TypZlavy", _typZlavy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "TypOdberatela", "Typ odberateľa")>
    Public Property TypOdberatela As eTypOdberatela
        Get
            Return _typOdberatela
        End Get
        Set(value As eTypOdberatela)
            SetPropertyValue("TypOdberatela", _typOdberatela, value)
        End Set
    End Property

    <Association("SK-TOZlava")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina As tSkupinaPartnerov
        Get
            Return _skupina
        End Get
        Set(value As tSkupinaPartnerov)
            SetPropertyValue("Skupina", _skupina, value)
        End Set
    End Property

    <Association("TS-TOZlava")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "KartaSkupina", "Karta skupina")>
    Public Property KartaSkupina As tKartaSkupina
        Get
            Return _kartaSkupina
        End Get
        Set(value As tKartaSkupina)
            SetPropertyValue("KartaSkupina", _kartaSkupina, value)
        End Set
    End Property

    <Association("TS-KaZlava")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue("Katalog", _katalog, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this criteria expression. TypOdberatela 0 shows Organizacia.Nazov and any
    ''' other value shows Skupina.SkupOd; a missing reference gives an empty string. For example,
    ''' TypOdberatela 1 with no Skupina yields ''.
    ''' </summary>
    <PersistentAlias("Iif(TypOdberatela = 0, Iif(IsNull(Organizacia), '', Organizacia.Nazov), Iif(IsNull(Skupina), '', Skupina.SkupOd))")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "OrganizaciaSkupina", "Organizácia/Skupina")>
    Public ReadOnly Property OrganizaciaSkupina As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above, so the text is derived from
            ' the current references rather than stored in a field.
            Return DirectCast(EvaluateAlias("OrganizaciaSkupina"), String)
        End Get
    End Property

    ''' <summary>
    ''' This follows the same pattern keyed on TypZlavy: 0 shows KartaSkupina.Nazov and any other
    ''' value shows Katalog.CisloNazov. The validator's duplicate criteria use the same 0 and 1
    ''' meanings.
    ''' </summary>
    <PersistentAlias("Iif(TypZlavy = 0, Iif(IsNull(KartaSkupina), '', KartaSkupina.Nazov), Iif(IsNull(Katalog), '', Katalog.CisloNazov))")>
    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Popis", "Tovarová skupina/Karta")>
    Public ReadOnly Property Popis As String
        Get
            Return DirectCast(EvaluateAlias("Popis"), String)
        End Get
    End Property

    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Zlava", "Zľava")>
    Public Property Zlava As Decimal
        Get
            Return _zlava
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zlava", _zlava, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "CenovaHladina", "Cenová hladina")>
    Public Property CenovaHladina As eCenovaHladina
        Get
            Return _cenovaHladina
        End Get
        Set(value As eCenovaHladina)
            SetPropertyValue("CenovaHladina", _cenovaHladina, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTovarOdberatelZlava), "EcoSunDataRes", "Kategoria", "Kategória")>
    Public Property Kategoria As tKategoriaZlava
        Get
            Return _kategoria
        End Get
        Set(value As tKategoriaZlava)
            SetPropertyValue("Kategoria", _kategoria, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Either reference may be Nothing; ?. then yields Nothing, which & joins as empty
            ' text. For example, a KartaSkupina with Skupina "A" and no Organizacia gives "A - ".
            Return KartaSkupina?.Skupina & " - " & Organizacia?.Nazov
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' Only TypZlavy Katalog shows the catalog; every other value shows the product group. A
        ' missing reference leaves nothing after the label.
        Dim popisZlavy As String = If(TypZlavy = eTypZlavy.Katalog, String.Format("Pre katalóg: {0}", Katalog?.CisloNazov), String.Format("Pre tovarovú skupinu: {0}", KartaSkupina?.Nazov))
        Dim kategoriaText As String = If(Kategoria Is Nothing, String.Empty, String.Format("{0}Kategória: {1}", vbCrLf, Kategoria.Nazov))
        Dim odberatelText As String = ""
        ' Organizacia takes precedence over Skupina regardless of TypOdberatela; when neither is
        ' set, the customer line is empty.
        If Organizacia IsNot Nothing Then
            odberatelText = String.Format("Odberateľa: {0} - {1}", Organizacia.ICO, Organizacia.Nazov)
        ElseIf Skupina IsNot Nothing Then
            odberatelText = String.Format("Skupinu: {0}", Skupina.SkupOd)
        End If
        ' The text starts with a line break. For example, Zlava 5.5 gives "Percento zľavy: 5.50%",
        ' then a blank line, the target line, the customer line and, when Kategoria is set, a
        ' Kategória line.
        Return String.Format("{0}Percento zľavy: {1:f2}%{2}{3}{4}{5}{6}{7}", vbCrLf, Zlava, vbCrLf, vbCrLf, popisZlavy, vbCrLf, odberatelText, kategoriaText)
    End Function

End Class

''' <summary>
''' The AplikaciaData passed to the constructor is kept in oAplikaciaData for this validator.
''' </summary>
Public Class tTovarOdberatelZlavaValidator
    Inherits ValidatorBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaOdberatel(), Me)
        PridajPravidlo(New ValidaciaSkupina(), Me)
        PridajPravidlo(New ValidaciaKatalog(), Me)
        PridajPravidlo(New ValidaciaKategoria(), Me)
        PridajPravidlo(New ValidaciaZlava(), Me)
        PridajPravidlo(New ValidaciaSkupinaPartnetov(), Me)
    End Sub

    Public Class ValidaciaOdberatel
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Organizacia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana & " (Organizácia)"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' When a Kategoria is set, the customer is optional and the rule passes at once.
        ''' Otherwise, for TypOdberatela Organizacia, an Organizacia with a non-empty Nazov is
        ''' required.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            If zaznam.Kategoria IsNot Nothing Then
                Return True
            Else
                If zaznam.TypOdberatela = eTypOdberatela.Organizacia Then
                    If zaznam.Organizacia Is Nothing OrElse String.IsNullOrEmpty(zaznam.Organizacia.Nazov) Then Return False
                End If
                ' The Organizacia column is checked for duplicates among records with the same
                ' target: the same Katalog when TypZlavy is 1, or the same KartaSkupina when it is
                ' 0. This check runs for either TypOdberatela.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca("Organizacia", CriteriaOperator.Parse(" (TypZlavy=1 and Katalog=?) or (TypZlavy=0 and KartaSkupina=?)", zaznam.Katalog, zaznam.KartaSkupina), False, Nothing) Then
                    Sprava = "Duplicitná TO zľava"
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    TypChyby = ErrorType.Critical
                    Return True
                End If
            End If
        End Function

    End Class

    Public Class ValidaciaSkupinaPartnetov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Skupina"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana & " (Skupina)"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' This mirrors the Organizacia rule for the Skupina column: a Kategoria passes at once,
        ''' and TypOdberatela SkupinaOdberatelov requires a Skupina.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            If zaznam.Kategoria IsNot Nothing Then
                Return True
            Else
                If zaznam.TypOdberatela = eTypOdberatela.SkupinaOdberatelov Then
                    If zaznam.Skupina Is Nothing OrElse String.IsNullOrEmpty(zaznam.Popis) Then Return False
                End If
                ' This uses the same target criteria as the Organizacia rule, but tests duplicity
                ' on the Skupina column.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca("Skupina", CriteriaOperator.Parse(" (TypZlavy=1 and Katalog=?) or (TypZlavy=0 and KartaSkupina=?)", zaznam.Katalog, zaznam.KartaSkupina), False, Nothing) Then
                    Sprava = "Duplicitná TO zľava"
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    TypChyby = ErrorType.Critical
                    Return True
                End If
            End If
        End Function

    End Class

    Public Class ValidaciaKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kategoria"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana & " (Kategória)"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            ' The rule passes whenever either customer reference is set; the non-short-circuit Or
            ' reads both. Only when neither is set must a Kategoria with a non-empty Nazov exist,
            ' so a record passes only with at least one of the three.
            If zaznam.Organizacia IsNot Nothing Or zaznam.Skupina IsNot Nothing Then
                Return True
            Else
                If zaznam.Kategoria Is Nothing OrElse String.IsNullOrEmpty(zaznam.Kategoria.Nazov) Then
                    Return False
                Else
                    TypChyby = ErrorType.Critical
                    Return True
                End If
            End If
        End Function

    End Class

    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "KartaSkupina"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana & " (Skupina)"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            ' This applies only to TypZlavy TovarovaSkupina. The OrElse inside the parentheses
            ' keeps KartaSkupina.Skupina from being read when KartaSkupina is Nothing, even though
            ' the outer And evaluates both sides.
            If zaznam.TypZlavy = eTypZlavy.TovarovaSkupina And (zaznam.KartaSkupina Is Nothing OrElse String.IsNullOrEmpty(zaznam.KartaSkupina.Skupina)) Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function

    End Class

    Public Class ValidaciaKatalog
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Katalog"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana & " (Katalog)"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            ' Katalog is required only when TypZlavy is Katalog; any other type passes here.
            If zaznam.TypZlavy = eTypZlavy.Katalog And zaznam.Katalog Is Nothing Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function

    End Class

    Public Class ValidaciaZlava
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Zlava"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Zľava by nemala byť nulová"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tTovarOdberatelZlava = CType(BussinessObjekt, tTovarOdberatelZlava)
            ' A zero Zlava fails only as a Warning. Any non-zero value switches TypChyby to
            ' Critical for all the checks that follow.
            If zaznam.Zlava = 0D Then
                TypChyby = ErrorType.Warning
                Return False
            Else
                TypChyby = ErrorType.Critical
                ' Values above 99 fail. For example, 99 goes on to the other checks, while 99.5 is
                ' rejected with the 99% message.
                If Not zaznam.Zlava > 99D Then
                    ' Each duplicate check runs only for the reference that is set. Both run when
                    ' Organizacia and Kategoria are both set, and the Organizacia message wins if
                    ' both match.
                    If zaznam.Organizacia IsNot Nothing Then
                        If DuplicitaNaZlavy(zaznam, True) Then
                            Sprava = "Na vybranú organizáciu už existuje zľava s takouto výškou"
                            Return False
                        End If
                    End If
                    If zaznam.Kategoria IsNot Nothing Then
                        If DuplicitaNaZlavy(zaznam, False) Then
                            Sprava = "Na vybranú kategóriu už existuje zľava s takouto výškou"
                            Return False
                        End If
                    End If
                    ' The cap applies only when SpolocneAppData.Samtek is set and the current
                    ' user's level for OPR_FENREVEL_ZmenaMaxTOZlavy is not 1.
                    If zaznam.AplikaciaDataEcoSun.SpolocneAppData.Samtek AndAlso zaznam.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaMaxTOZlavy") <> CType(1, ePristup) Then
                        ' A MaximalnaTOZlava of 0 means no cap. For example, a cap of 10 rejects a
                        ' Zlava of 12 with a message showing 10, but accepts 10.
                        If zaznam.KartaSkupina IsNot Nothing AndAlso zaznam.KartaSkupina.MaximalnaTOZlava <> 0D AndAlso zaznam.Zlava > zaznam.KartaSkupina.MaximalnaTOZlava Then
                            Sprava = String.Format("Maximálna TO zľava môže byť {0}.", zaznam.KartaSkupina.MaximalnaTOZlava)
                            Return False
                        End If
                    End If
                Else
                    Sprava = "Výška zľavy nesmie presahovať 99%"
                    Return False
                End If
                TypChyby = ErrorType.None
                Return True
            End If
        End Function

        ''' <summary>
        ''' Scans KartaSkupina.OdberatelskeZlavy for another record (a different instance) with
        ''' equal Zlava and the same Organizacia when zlavaOrg is True, or the same Kategoria
        ''' otherwise. The references are compared with Is. Without a KartaSkupina, a duplicate is
        ''' never reported.
        ''' </summary>
        Private Function DuplicitaNaZlavy(lZaznam As tTovarOdberatelZlava, zlavaOrg As Boolean) As Boolean
            Dim duplicita As Boolean = False
            If lZaznam.KartaSkupina IsNot Nothing Then
                If zlavaOrg Then
                    duplicita = lZaznam.KartaSkupina.OdberatelskeZlavy.Cast(Of tTovarOdberatelZlava)().Where(Function(x) x IsNot lZaznam And x.Organizacia Is lZaznam.Organizacia And x.Zlava = lZaznam.Zlava).Any()
                Else
                    duplicita = lZaznam.KartaSkupina.OdberatelskeZlavy.Cast(Of tTovarOdberatelZlava)().Where(Function(x) x IsNot lZaznam And x.Kategoria Is lZaznam.Kategoria And x.Zlava = lZaznam.Zlava).Any()
                End If
            End If
            Return duplicita
        End Function

    End Class

End Class
