' Defines a persisted record with a code of up to 20 characters and an HS reference, together with
' its validator. The constructor registers the validator through ValidatorGlobal.PridajValidator
' before binding it with InitValidator. The validator requires a unique, non-empty Kod and, unless
' the VeldeTro flag is set, an HS.
Option Strict On
Imports DevExpress.Xpo
Imports System.ComponentModel

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

<Aplikacia(eAplikaciaTyp.EcoZam)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Zmena", "Zmeny")>
Public Class tZmena
    Inherits XpoEcoSunRocna

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase
        ' Every construction registers the validator again and binds whatever PridajValidator
        ' returns.
        validator = ValidatorGlobal.PridajValidator(New tZmenaValidator)
        InitValidator(validator)
    End Sub

    Dim _kod As String
    <ShowInGrid(InGrid.Zobrazit)>
    <Size(20)>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property

    Dim _hs As tHS
    <DXDisplayName(GetType(tZmena), "EcoSunDataRes", "HS", "HS")>
    Public Property [HS] As tHS
        Get
            Return _hs
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf([HS]), _hs, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZmena), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property [LogString] As String
        Get
            ' The Kod is used as this record's log text.
            Return Kod
        End Get
    End Property

End Class

Public Class tZmenaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKod, Me)
        PridajPravidlo(New ValidaciaHS, Me)
    End Sub

    Private Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód zmeny musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zmena = CType(BussinessObjekt, tZmena)
            ' The duplicate check runs only once Kod is non-empty, and it replaces the default
            ' message when it fails.
            If String.IsNullOrEmpty(zmena.Kod) Then Return False
            If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód zmeny") Then Return False
            Return True
        End Function

    End Class

    Private Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Stredisko musí byť vybrané"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zmena = CType(BussinessObjekt, tZmena)
            ' When VeldeTro is set, a cost centre is not required at all.
            If BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.VeldeTro Then Return True
            ' The check fails when HS is Nothing and also when its ToString() returns an empty
            ' string.
            If zmena.HS Is Nothing OrElse String.IsNullOrEmpty(zmena.HS.ToString()) Then Return False
            Return True
        End Function

    End Class

End Class
