' Turns a toolbar combo choice into a filter on the Saldo.Typ property path of the panel's rows.
' NaplnZoznam fills the combo with one entry per member of the private eTypZavazku enum, keyed by
' the member's integer value. When an entry is chosen, NastavCriteria switches on that key and
' stores the matching CriteriaOperator in CriteriaVyber.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Public Class VyberTypZavazkuHelper
  Inherits ObneDor.Fw.Win.ToolbarComboHelper

  Public Sub New(ByVal lPanel As ObneDor.Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
    MyBase.New(lPanel, lBarEditItemVyber)
  End Sub

  Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
    MyBase.NastavCriteria(lToolbarComboItem)
    ' Kluc is converted with CDec before the comparison, so an integer key such as -3 matches the
    ' Dobropisy case by its numeric value.
    Select Case CDec(lToolbarComboItem.Kluc)
      Case 0
        CriteriaVyber = Nothing
      Case eTypZavazku.PohladavkyFVIne 'eTyp pre VyberTypZavazkov
        ' String.Format only builds the property paths, giving "Saldo.Typ =? OR Saldo.Typ =?".
        ' Each ? is then filled in order from the trailing arguments, here Pohľadávky and
        ' PredfaktúryPohľadávky.
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                    "{0}.{1} =? OR 
                    {2}.{3} =?", "Saldo", "Typ", "Saldo", "Typ"), eTypNorritec.Pohľadávky, eTypNorritec.PredfaktúryPohľadávky)

      Case eTypZavazku.PohladavkyZFaktur
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                    "{0}.{1} = ?", "Saldo", "Typ"), eTypNorritec.Pohľadávky)

      Case eTypZavazku.Dobropisy
        ' The parentheses make the Dobropis = True test apply to both types, not only to the
        ' second one.
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                    "({0}.{1} =? OR 
                    {2}.{3} =?) AND {4}.{5} = ?",
                    "Saldo", "Typ", "Saldo", "Typ", "Saldo", "Dobropis"), eTypNorritec.Pohľadávky, eTypNorritec.PredfaktúryPohľadávky, True)

      Case eTypZavazku.Zavazok
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                   "{0}.{1} = ? OR 
                    {2}.{3} = ? AND 
                    {4}.{5} = ?", "Saldo", "Typ", "Saldo", "Typ", "Saldo", "Nevyrovnane"),
                    eTypNorritec.Záväzky, eTypNorritec.PredfaktúryZáväzky, True)

      Case eTypZavazku.ZavazokDopropisy
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                    "({0}.{1} = ? OR 
                    {2}.{3} = ? ) AND
                    {4}.{5} = ?", "Saldo", "Typ", "Saldo", "Typ", "Saldo", "Dobropis"),
                    eTypNorritec.Záväzky, eTypNorritec.PredfaktúryZáväzky, True)

      Case eTypZavazku.ZavazokBezDobrAPreuhrad
        ' The four parameters fill the ? marks in order: Záväzky, PredfaktúryZáväzky, False for
        ' Dobropis and "+" for Saldo.U. The IsNull branch lets rows with an empty U pass alongside
        ' those whose U differs from "+".
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                    "({0}.{1} = ? OR
                {2}.{3} = ?) AND 
                {4}.{5} = ? AND
                ({6}.{7} <> ? OR 
                IsNull({8}.{9}))", "Saldo", "Typ", "Saldo", "Typ", "Saldo", "Dobropis",
                               "Saldo", "U", "Saldo", "U"),
                              eTypNorritec.Záväzky, eTypNorritec.PredfaktúryZáväzky, False, "+")
      ' Keys with no own Case (2, -1, -2) are compared with Saldo.Typ as they stand, so those enum
      ' values double as eTypNorritec values.
      Case Else
        ' Kluc itself is the parameter here, so key -1 gives the filter Saldo.Typ = -1.
        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(
                      "{0}.{1} = ?", "Saldo", "Typ"),
                      lToolbarComboItem.Kluc)
    End Select

  End Sub

  ''' <summary>
  ''' Each member becomes one combo entry whose integer value is the key that NastavCriteria
  ''' switches on. Labels with leading spaces mark sub-entries under the group entry above them.
  ''' </summary>
  Private Enum eTypZavazku
    <Description("Všetky typy")>
    Ziadny = 0
    <Description("Pohľadávky (FV, PFV)")>
    PohladavkyFVIne = 3
    <Description("  Pohľadávky z faktúr")>
    PohladavkyZFaktur = 4 'kedze kombinator zatial len stale pola porovnava
    <Description("  Pohľadávky z predfaktúr")>
    PredfaktúryPohľadávky = 2
    <Description("  Pohľadávky dobropisy")>
    Dobropisy = -3
    <Description("Záväzky (FD, PFD)")>
    Zavazok = -4
    <Description("  Záväzky z faktúr")>
    ZavazokZFaktur = -1
    <Description("  Záväzky z predfaktúr")>
    ZavazokPredfaktury = -2
    <Description("  Záväzky dobropisy")>
    ZavazokDopropisy = -5
    <Description("  Záväzky (FD, PFD, bez dobropisov a preuhradených)")>
    ZavazokBezDobrAPreuhrad = -6
  End Enum

  Public Overrides Sub NaplnZoznam()
    MyBase.NaplnZoznam()

    Dim TypZavazkuItem As TypZavazkuItem

    Dim eTypeZavazku As Type = GetType(eTypZavazku)
    ' Public Or Static picks out only the enum's members and skips the instance field that holds
    ' an enum's underlying value, so each loop pass handles exactly one member.
    Dim infos() As System.Reflection.FieldInfo = eTypeZavazku.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
    For Each _field As System.Reflection.FieldInfo In infos

      Dim velkostBufferu As eTypZavazku = CType(_field.GetValue(Nothing), eTypZavazku)
      Dim popisBufferu As String = Retazce.GetEnumDescription(velkostBufferu)
      TypZavazkuItem = New TypZavazkuItem
      TypZavazkuItem.Nazov = popisBufferu
      TypZavazkuItem.Kluc = CInt(velkostBufferu)

      ' Zoznam is keyed by Kluc, the same integer that is later handed back to NastavCriteria
      ' through the chosen item.
      Me.Zoznam.Add(TypZavazkuItem.Kluc, TypZavazkuItem)
    Next
  End Sub

  ''' <summary>
  ''' Combo entry whose ToString returns Nazov, so the label is its text form.
  ''' </summary>
  Private Class TypZavazkuItem
    Inherits ToolbarComboItem
    Public Nazov As String = String.Empty

    Public Overrides Function ToString() As String
      Return Nazov
    End Function
  End Class


End Class
