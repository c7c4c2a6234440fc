' Synthetic ledger account record: a code of up to three characters, a name plus two more language
' variants, an account type and an owned collection of analytic accounts. Every instance registers
' a tUcetSyntetikaValidator whose Init adds a single rule bound to Ucet. That rule resets its
' message, then checks in turn for an empty code, the code length and, for changed records only, a
' duplicate code. It leaves Sprava and TypChyby describing the outcome it returns.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Uctovnictvo), Aplikacia(eAplikaciaTyp.Majetok), Aplikacia(eAplikaciaTyp.Mzdy), TypTabulky(TypTabulkyAttribute.Ciselnik.BezCiselnika), NazovTabulky("Syntetický účet", "Syntetické účty"), ZachovatPriCisteni(eZachovat.FinMajMzd)>
<KeyPropertyForImport("Ucet")>
Public Class tUcetSyntetika
    Inherits XpoEcoSun

    Public Shared EditForm As Type

#Region "Public Properties"
    <Size(3), DXDisplayName(GetType(tUcetSyntetika), "EcoSunDataRes", "Ucet", "Ucet")>
    Public Property Ucet As String

    <DXDisplayName(GetType(tUcetSyntetika), "EcoSunDataRes", "Nazov", "Nazov")>
    Public Property Nazov As String

    <Size(255), DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk1", "Názov EN")>
    Public Property NazovJazyk1 As String

    <Size(255), DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk2", "Názov DE")>
    Public Property NazovJazyk2 As String

    <DXDisplayName(GetType(tUcetSyntetika), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypUctu

    ''' <summary>
    ''' The association is Aggregated, so XPO treats the analytic accounts as owned by this account
    ''' and deletes them together with it.
    ''' </summary>
    <Association("ana-Syn", GetType(tUcetAnalytika)), Aggregated, DXDisplayName(GetType(tUcetSyntetika), "EcoSunDataRes", "Analytiky", "Analytiky")>
    Public ReadOnly Property Analytiky As XPCollectionSun
        Get
            Return CType(GetCollection("Analytiky"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tUcetSyntetika), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is created and initialised per instance, so its rule is in place before
        ' any validation call.
        InitValidator(PridajValidator(New tUcetSyntetikaValidator))
    End Sub

End Class

Public Class tUcetSyntetikaValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaUcetS, Me)
    End Sub

    Class ValidaciaUcetS
        Inherits ValidacnePravidlo


        Public Sub New()
            PropertyName = "Ucet"
        End Sub

        ''' <summary>
        ''' Validacia calls this first, so the message and severity from an earlier failed run do
        ''' not carry over into the new result.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            MyBase.NastavDefaultChybu()
            Sprava = My.Resources.Syntetický_účet
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
        End Sub
        ''' <summary>
        ''' The first failing check decides the message: empty gives a warning, a bad length gives a
        ''' warning, and a duplicate among changed records gives a critical error.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lUcet As tUcetSyntetika = CType(BussinessObjekt, tUcetSyntetika)
            If String.IsNullOrEmpty(lUcet.Ucet) Then
                Sprava = My.Resources.Syntetický_účet_musí_byť_vypln
                TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            Else
                ' For example, "3111" has four characters and fails here with the
                ' class/group/account length hint.
                If lUcet.Ucet.Length < 1 Or lUcet.Ucet.Length > 3 Then
                    Sprava = "Účtovná trieda 1 znak, Účtovná skupina 2 znaky, Syntetický účet 3 znaky"
                    TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                Else
                    ' Unchanged records return True at once, which skips the OK message below and
                    ' leaves the default information text set by NastavDefaultChybu.
                    If lUcet.MaZmeny Then
                        Dim uw As UnitOfWorkEcoSun

                        uw = New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

                        '<<< Validacia duplicity syntetického účtu
                        If Not BussinessObjekt.ValidaciaDuplicityStlpca("Ucet", Nothing, False, Nothing) Then
                            Sprava = My.Resources.Duplicitný_syntetický_účet
                            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                            Return False
                        End If
                    Else
                        Return True
                    End If

                End If
            End If

            ' This is reached only for a changed record whose code passed every check.
            Sprava = My.Resources.Syntetický_účet_OK
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information

            Return True
        End Function

    End Class
End Class
