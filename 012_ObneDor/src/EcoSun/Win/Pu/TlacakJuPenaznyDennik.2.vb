' Supplies a form's parameter controls: it sets up the form's data session and builds the
' checklist items for filtering by movement kind, by HS number and by movement column. The
' parameterized constructor creates one unit of work that serves both the EcoSun and SelneRix
' sides. Each list builder opens its own short-lived unit of work and returns items that carry
' plain values only.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Xpo


Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region "Variables"
#End Region


#Region "Constructors"
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'Tento kód volá Windows Form Designer
        InitializeComponent()

        ' Vloz kód inicializace po volání InitializeComponent().
        UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        UnitOfWorkSelneRix = UnitOfWorkEcoSun ' s14 g012g: the SelneRix half's unit of work is this one

        ' The panel must be assigned before the radio-selection object is built from it.
        panelPokladne = lParamParEcoSun.Panel
        lObjektRadiaVybery = New ObjektRadioVybery(panelPokladne)

    End Sub

#End Region

#Region "Ziskaj vybrane druhy uctu z gridu"

    Public Function DajDruhPohybu() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Using UOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaDataEcoSun)
            Dim lqQuery As XPQuery(Of tPohybCleneniePenaznyDennik) = New XPQuery(Of tPohybCleneniePenaznyDennik)(UOW)
            ' Distinct and ordering run in the database query, and the first ToArray fetches the
            ' rows before the unit of work is disposed. The items are then built in memory, one
            ' per distinct DruhPohybu.
            Return (From d In lqQuery Select New With {d.DruhPohybu}).Distinct.OrderBy(Function(x) x.DruhPohybu).ToArray.Select(Function(x) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(x.DruhPohybu)).ToArray
        End Using
    End Function

    Public Function DajHScislo() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Using UOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaDataEcoSun)
            Dim lqQuery As XPQuery(Of tHS) = New XPQuery(Of tHS)(UOW)
            ' Same pattern as DajDruhPohybu, over the distinct tHS.Cislo values.
            Return (From d In lqQuery Select New With {d.Cislo}).Distinct.OrderBy(Function(x) x.Cislo).ToArray.Select(Function(x) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(x.Cislo)).ToArray
        End Using

    End Function

    Public Function DajStlpecPohybu() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()

        Dim llist As System.Collections.Generic.List(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem) = New System.Collections.Generic.List(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)
        '''naplni zoznam hodnotami
        For Each item As eJUpohyb In [Enum].GetValues(GetType(eJUpohyb))
            Dim pos As Integer = CInt(item)
            Dim str As String = ObneDor.Fw.Data.EnumHelper.GetDescription(item)
            llist.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(str))
        Next
        ' Value holds the description text, so items are sorted alphabetically by description, not
        ' by enum order.
        Return llist.OrderBy(Function(x) x.Value).ToArray

    End Function

#End Region

End Class
End Namespace
