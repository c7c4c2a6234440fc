' Supplies the panel with a lazily created XpViewSun over tPrevadzka objects, built from the
' catalog editor's unit of work.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKatalogDoplUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Public ReadOnly Property PrevadzkyAll As XpViewSun
        Get
            ' The view is built on first read and cached, so later reads reuse it, tied to
            ' whatever EditUnitOfWork oEditKatalog held then; oEditKatalog must be set beforehand.
            If _PrevadzkyAll Is Nothing Then
                _PrevadzkyAll = New XpViewSun(Me.oEditKatalog.EditUnitOfWork, GetType(tPrevadzka))
            End If
            Return _PrevadzkyAll
        End Get
    End Property

End Class
End Namespace
