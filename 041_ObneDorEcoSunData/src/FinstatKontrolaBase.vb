' Adapts a Finstat client to the FinstatSdKontrola base: Inicializacia creates and starts the
' client, and GetCompanyDetails turns its company lookup into a FinstatKontrolaVysledok. Before
' Inicializacia, Fin is Nothing, so the properties report no access and an empty message.
Imports FinstatApi


Public Class FinstatKontrolaBase
    Inherits FinstatSdKontrola

    Protected Fin As Finstat

    Public Overrides ReadOnly Property FinstatPristupPovoleny As Boolean
        Get
            If Fin Is Nothing Then
                Return False
            Else
                Return Fin.PristupPovoleny
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property FinstatPristupPovolenySprava As String
        Get
            If Fin Is Nothing Then
                Return String.Empty
            Else
                Return Fin.PristupPovolenySprava
            End If
        End Get
    End Property

    Public Sub New(ADE As AplikaciaDataEcosun)
        MyBase.New(ADE)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Function Inicializacia(ADE As AplikaciaDataEcosun) As Boolean
        Fin = New Finstat(ADE)
        ' MozemInit must pass before Init is tried; if either returns False, OK stays unset while
        ' Fin keeps the new instance.
        If Not Fin.MozemInit() Then
            Return False
        End If
        If Not Fin.Init() Then
            Return False
        End If

        OK = True
        Return True
    End Function

    Public Overrides Function GetCompanyDetails(ICO As String) As FinstatKontrolaVysledok
        ' Inicializacia must have run first. Only Item1 of the returned tuple is used.
        Dim hFirm As DetailResult = Fin.GetCompanyDetails(ICO).Item1
        ' When no detail comes back, callers get Nothing rather than an empty result.
        If hFirm Is Nothing Then
            Return Nothing
        End If

        Dim hVysledok As FinstatKontrolaVysledok = New FinstatKontrolaVysledok

        ' Only ICO, ICDPH and Name are copied into the result.
        hVysledok.ICO = hFirm.Ico

        hVysledok.ICDPH = hFirm.IcDPH
        hVysledok.Name = hFirm.Name

        Return hVysledok
    End Function


End Class
