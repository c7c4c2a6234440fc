' Dialog in which the user picks a selection type (eTypVyberu), a date, optionally a document type
' and, in some setups, a from/to number range. The constructor stores its flags and then runs
' InitValues, which fills the editors once. ContentVisible reruns on each change of the selection
' type to show or hide the range fields. Callers read the results through DatumDokl,
' VybranyTypDokladu and the lOd/lDo fields, and the last two are filled only when the form closes.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Class FormVyberZGridu2
    Private ReadOnly uow As UnitOfWorkSun
    Private ReadOnly pouziAjVvolbu As Boolean
    Private ReadOnly pouziIbaAktualne As Boolean
    Private ReadOnly pouziAjVolbuVsetky As Boolean
    Private ReadOnly OdDo As Boolean

    ''' <summary>
    ''' Filled from the range editors in the Closing handler, so they hold 0 until the form closes.
    ''' </summary>
    Public lOd As Long
    Public lDo As Long
    Private ReadOnly defaultVolba As eTypVyberu
    Private lDatum As Date
    Private ReadOnly lTypDokladu As Type
    ''' <summary>
    ''' Prefers the editor's value. Because BDateEdit1_EditValueChanged copies every change into
    ''' lDatum, a cleared editor makes this return Date's default value rather than the date passed
    ''' in.
    ''' </summary>
    Public ReadOnly Property DatumDokl() As DateTime
        Get
            If BDateEdit1.EditValue IsNot Nothing Then
                Return CDate(BDateEdit1.EditValue)
            Else
                Return lDatum
            End If
        End Get
    End Property
    Private ReadOnly prveCisloTypuDokladu As Integer

    Public ReadOnly Property VybranyTypDokladu() As Object
        Get
            Return BLookUpTypDokladu.EditValue
        End Get
    End Property

    Public Sub New(ByVal uow As UnitOfWorkSun, ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form,
        ByVal pNadpisOkna As String, ByVal pTextTlacitka As String, Optional ByVal pouziAjVvolbu As Boolean = False, Optional ByVal pouziIbaAktualne As Boolean = False, Optional ByVal pouziAjVolbuVsetky As Boolean = False, Optional ByVal OdDo As Boolean = False, Optional ByVal defaultVolba As eTypVyberu = Nothing, Optional ByVal lDatum As Date = Nothing, Optional ByVal lTypDokladu As Type = Nothing, Optional ByVal prveCisloTypuDokladu As Integer = 0)
        MyBase.New(lAplikaciaWin)
        Me.uow = uow
        Me.pouziAjVvolbu = pouziAjVvolbu
        Me.pouziIbaAktualne = pouziIbaAktualne
        Me.pouziAjVolbuVsetky = pouziAjVolbuVsetky
        Me.OdDo = OdDo
        Me.defaultVolba = defaultVolba
        Me.lDatum = lDatum
        Me.lTypDokladu = lTypDokladu
        Me.prveCisloTypuDokladu = prveCisloTypuDokladu

        InitializeComponent()
        ' InitValues must follow InitializeComponent because it writes to the designer-created
        ' editors.
        InitValues()
        btnOK.Text = pTextTlacitka
        Icon = pParentForm.Icon
        Text = pNadpisOkna
    End Sub

    Private Sub InitValues()
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), "", Nothing, False)
        ' An omitted lDatum arrives as Date's default and fails both tests, so the editor falls
        ' back to the current date and time.
        If Not lDatum.Equals(Nothing) AndAlso lDatum <> Nothing Then
            BDateEdit1.EditValue = lDatum
        Else
            BDateEdit1.EditValue = Date.Now
        End If
        If lTypDokladu IsNot Nothing Then
            Dim xpc As New XPCollectionSun(uow, lTypDokladu)
            If prveCisloTypuDokladu > 0 Then
                ' With prveCisloTypuDokladu = 5 the criterion becomes Kod Like '5%', which matches
                ' codes such as 5, 51 or 512. A value of 0 or less sets no criterion.
                xpc.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Kod Like '{0}%'", prveCisloTypuDokladu))
            Else
                xpc.Criteria = Nothing
            End If
            SpolFun.BindXpoLookup(BLookUpTypDokladu, "KodNazov", xpc, "", {"Kod", "Nazov"}, Nothing, 0)
        End If

        ' lZoznam collects the values handed to OdstranItem. Each flag below takes its value out
        ' of the list, so that value is left out of the call.
        Dim lZoznam As New List(Of [Enum])
        lZoznam.AddRange({eTypVyberu.Aktualne, eTypVyberu.Vsetky, eTypVyberu.Od_Do})

        If pouziAjVvolbu = True Then
            lZoznam.Remove(eTypVyberu.Aktualne)
        End If

        If pouziAjVolbuVsetky = True Then
            lZoznam.Remove(eTypVyberu.Vsetky)
        End If

        If pouziIbaAktualne = True Then
            ' This flag overrides the two above: the list is rebuilt with all four values,
            ' including Iba_aktualneGridFiltr.
            lZoznam.Clear()
            lZoznam.AddRange({eTypVyberu.Aktualne, eTypVyberu.Vsetky, eTypVyberu.Od_Do, eTypVyberu.Iba_aktualneGridFiltr})
        End If

        BLookUpEditTypVyberu.OdstranItem(lZoznam.ToArray)
        ' An omitted defaultVolba arrives as the enum's zero value.
        BLookUpEditTypVyberu.EditValue = defaultVolba

        ' The range fields appear only when both Baz and OdDo are true. In that case the Aktualne
        ' item is renamed to the number-range caption, and the fields' contents follow the current
        ' selection.
        If Not AplikaciaData.SpolocneAppData.Baz OrElse Not OdDo Then
            BLayoutControlItemDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemOd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Aktualne}, {"Od čísla po číslo"})
            ContentVisible()
        End If
    End Sub

    Private Sub BLookUpEditTypVyberu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypVyberu.EditValueChanged
        ContentVisible()
    End Sub

    Private Sub ContentVisible()
        ' AndAlso keeps an empty selection from reaching CInt, and that case leaves both fields'
        ' contents hidden.
        BLayoutControlItemDo.ContentVisible = BLookUpEditTypVyberu.EditValue IsNot Nothing AndAlso CInt(BLookUpEditTypVyberu.EditValue) = eTypVyberu.Aktualne
        BLayoutControlItemOd.ContentVisible = BLookUpEditTypVyberu.EditValue IsNot Nothing AndAlso CInt(BLookUpEditTypVyberu.EditValue) = eTypVyberu.Aktualne
    End Sub

    Private Sub FormVyberZGridu2_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' CLng turns an empty editor (Nothing) into 0, so an unset bound reads as 0.
        lOd = CLng(BCalcEditOd.EditValue)
        lDo = CLng(BCalcEditDo.EditValue)
    End Sub

    Private Sub BDateEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEdit1.EditValueChanged
        If BDateEdit1.EditValue IsNot Nothing Then
            lDatum = CDate(BDateEdit1.EditValue)
        Else
            lDatum = Nothing
        End If
    End Sub
End Class
