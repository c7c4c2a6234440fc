' Shows a grid of bank accounts. When the form loads, it builds one OR-combined filter with four
' branches. An account is shown if it belongs to the form's own organization, if its Kmen's full
' name matches a person of that organization, or if its organization is one of six institution
' types. It is also shown if it has neither an organization nor a Kmen. The filter feeds a
' server-mode collection source, and the grid opens EditBankovyUcet for editing.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class GridBankoveUctyPAM

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' GridFormParam is assigned before RezimFormu because the mode is read from those parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridBankoveUctyPAM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim lUnitOfWork As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(AplikaciaData)
        Dim lFilterCriteria As CriteriaOperator = Nothing
        Dim lFilterCriteria2 As CriteriaOperator = Nothing
        Dim lFilterCriteria3 As CriteriaOperator = Nothing

        Dim lOrganizacia As tOrganizacia = CType(lUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        Dim lCmeny As String = String.Empty
        Dim lObjectTypes As String = String.Empty
        Dim lMena As New List(Of Object)

        ' Builds one placeholder per person, paired with that person's name; for two persons
        ' lCmeny becomes "?,?", lMena holds both names, and the criterion reads "Kmen.CeleMeno
        ' IN(?,?)".
        For Each lKmen As tOsoba In lOrganizacia.Osoby
            If Not String.IsNullOrEmpty(lCmeny) Then
                lCmeny &= ","
            End If

            lCmeny &= "?"
            lMena.Add(lKmen.CeleMeno)
        Next

        lFilterCriteria = CriteriaOperator.Parse("Organizacia.Oid=?",
                                                 lOrganizacia.Oid)

        ' With no persons, lFilterCriteria2 stays Nothing, because an empty IN() list would not
        ' parse.
        If Not String.IsNullOrEmpty(lCmeny) Then
            lFilterCriteria2 = CriteriaOperator.Parse(String.Format("Kmen.CeleMeno IN({0})", lCmeny), lMena.ToArray())
        End If

        With CType(Me.AplikaciaData, AplikaciaDataEcosun).DictionarySun

            ' Each class's object type Oid is converted to text and single-quoted, so the six
            ' values form a comma-separated literal list placed directly into the IN criterion
            ' text.
            lObjectTypes = "'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tZdravPoistovna))).Oid, String) & "'"
            lObjectTypes &= ",'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tSocPoistovna))).Oid, String) & "'"
            lObjectTypes &= ",'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tDanovyUrad))).Oid, String) & "'"
            lObjectTypes &= ",'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tSOLLATRA))).Oid, String) & "'"
            lObjectTypes &= ",'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tDDS))).Oid, String) & "'"
            lObjectTypes &= ",'" & CType(lUnitOfWork.GetObjectType(.GetClassInfo(GetType(tOdborovyZvaz))).Oid, String) & "'"

        End With

        ' The OR is built up step by step: the own organization or a person name, then the
        ' institution types, then accounts with no owner at all.
        lFilterCriteria3 = GroupOperator.Combine(GroupOperatorType.Or, lFilterCriteria, lFilterCriteria2)

        lFilterCriteria = CriteriaOperator.Parse(String.Format("Organizacia.ObjectType IN({0})", lObjectTypes))
        lFilterCriteria3 = GroupOperator.Combine(GroupOperatorType.Or, lFilterCriteria3, lFilterCriteria)

        lFilterCriteria = CriteriaOperator.Parse(String.Format("(Organizacia IS NULL AND Kmen IS NULL)"))
        lFilterCriteria3 = GroupOperator.Combine(GroupOperatorType.Or, lFilterCriteria3, lFilterCriteria)

        Dim lXPServerCollectionSourceBankoveUcty As XPServerCollectionSourceSun = _
            New XPServerCollectionSourceSun(lUnitOfWork, GetType(tBankovyUcet), lFilterCriteria3, False)

        Me.UPanelGridBankoveUcty.InitAsParent(lXPServerCollectionSourceBankoveUcty, GetType(EditBankovyUcet), AplikaciaWin, False, False)

        ' The print menu is hidden for this grid.
        Me.UPanelGridBankoveUcty.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

End Class
End Namespace
