Imports System.Diagnostics.Debug
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Shows the current user's unread system messages and sends new ones. Reads and saves through the
''' unit of work made in the constructor.
''' </summary>
Public Class SystemoveSpravy
    Implements IDisposable

    Private UowHB As UnitOfWorkSun
    ''' <summary>
    ''' One shared field for all callers; every VytvoritNovu call replaces it.
    ''' </summary>
    Shared OknoSprava As frmDialogSpravaPoslat

    Private oAplikaciaData As AplikaciaData


#Region "Kontrola prijatych sprav"
    Public Sub ZobrazSystemoveSpravy()

        ' tu spracuvam systemove spravy ktore ma dany uzivatel neprecitane.
        Dim Kriteria = CriteriaOperator.Parse("[KomuOid] = ? And [Precitana] = ? And DatumCas >= ? ", oAplikaciaData.AktualnyUzivatel.Oid, False, Now.AddDays(-7))

        Dim ZozNajnovsi = New XPCollection(Of tSystemovaSprava)(UowHB, Kriteria)

        If ZozNajnovsi.Count = 0 Then Exit Sub

        ' Each call shows just one message. The others stay unread for later calls. No sort order
        ' is given, so which message comes first is not fixed here.
        Dim sm As tSystemovaSprava = ZozNajnovsi(0)
        sm.Precitana = True
        sm.Save()

        ' The read flag is committed before the dialog opens, so the message counts as read even
        ' if the dialog fails.
        UowHB.CommitChanges()

        ZobrazitPrichadzajucu(sm.OdKohoOid, sm.Text, sm.DatumCas, sm.Typ)

    End Sub

    Private Sub ZobrazitPrichadzajucu(OdKohoOid As Guid, Text As String, DatumCas As DateTime, Typ As Integer)
        Dim PrijataSprava = New frmDialogSpravaPrijata(OdKohoOid, Text, DatumCas, Typ, oAplikaciaData)
        PrijataSprava.ShowDialog()
    End Sub

#End Region

    Public Sub New(lAplikaciaData As AplikaciaData)

        oAplikaciaData = lAplikaciaData

        UowHB = New UnitOfWorkSun(oAplikaciaData)

    End Sub

    Public Shared Sub VytvoritNovu(Komu As tUzivatel, lAplikaciaData As AplikaciaData, Optional TextSpravy As String = "")
        OknoSprava = New frmDialogSpravaPoslat(Komu, lAplikaciaData, TextSpravy)
        OknoSprava.ShowDialog()
    End Sub

    Public Shared Sub Odoslat(Komu As tUzivatel, TextSpravy As String, lAplikaciaData As AplikaciaData)

        ' co kontrolovat v tejto funkcii
        ' ->Ci je pouzivatel prihlaseny do systemu. Lebo aj ked je odhlaseny tak aj tak mu tato sprava v systeme ostane a
        ' kedze zjavne po odhlaseni dany uzivatel nechce pracovat tak som mu ju odoslal a preto ju v systeme nebudem riesit do toho
        ' splnim to na co sa pouzivatel v tej chvili primaril sustredil a ja to budem riesit niekedy v buducnosti


        Dim oSpravaUOW As New UnitOfWorkSun(lAplikaciaData)

        ' Odoslat is Shared and uses its own unit of work, so the send commits apart from UowHB.
        ' The Finally block disposes it even when saving throws.
        Try
            Dim SystemovaSprava As New tSystemovaSprava(oSpravaUOW)

            SystemovaSprava.KomuOid = Komu.Oid
            SystemovaSprava.Text = TextSpravy
            SystemovaSprava.DatumCas = DataSpolFun.VratServerDatumCas(oSpravaUOW) ' hlavny cas zapisujem zo serverovych hodin aby som nemal problemy a roznymi hodinami na klientoch a serveri
            SystemovaSprava.OdKohoOid = lAplikaciaData.AktualnyUzivatel.Oid
            SystemovaSprava.Precitana = False
            SystemovaSprava.Typ = 1


            SystemovaSprava.Save()
            oSpravaUOW.CommitChanges()

        Finally

            oSpravaUOW?.Dispose()
        End Try


    End Sub


#Region "              IDisposable Support"

    Private disposedValue As Boolean ' Zistit duplicitné volania

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then

            If disposing Then
            End If

        End If

        Me.disposedValue = True
    End Sub

    ' Tento kód pridal Visual Basic, aby sa správne implementoval vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
