' A non-persistent department view for box scans that adds a good-piece count to the inherited
' summary view, plus a defect rate derived from it and the inherited NG count.
Imports System.ComponentModel
Imports DevExpress.Xpo

<ObneDor.Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.BjScanBox)>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Oddelenie)>
<ObneDor.Fw.Data.NazovTabulky("Oddelenie BJ sken krabíc", "Oddelenia na BJ skeny krabíc")>
<NonPersistent>
Public Class tBjScanSumarnyViewKrabice : Inherits tBjScanSumarnyView
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _GoodPcs As Integer?
    <DXDisplayName(GetType(tBjScanSumarnyViewKrabice), "EcoSunDataRes", "GoodPcs", "Good (pcs)")>
    Public Property GoodPcs As Integer?
        Get
            Return _GoodPcs
        End Get
        Set(value As Integer?)
            ' The XPO setter stores the value through the backing field and raises change
            ' notification, so bound views refresh.
            SetPropertyValue("GoodPcs", _GoodPcs, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarnyViewKrabice), "EcoSunDataRes", "DefectRatePcs", "Defect rate (%)")>
    Public ReadOnly Property DefectRatePcs As Decimal?
        Get
            ' If the good count is missing, the rate stays empty rather than being computed.
            If Not GoodPcs.HasValue Then Return Nothing
            Return TorteVanVypocet.Chybovost(GoodPcs.Value, NG)
        End Get
    End Property
End Class
