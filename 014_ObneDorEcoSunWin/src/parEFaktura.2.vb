' Settings form whose Validator override gates saving in three steps. First it runs
' ObnovDemoPoverenia when TrebaObnovitDemoPoverenia is set. Next it checks the semicolon-separated
' notification e-mail list. Only if both pass does it call UlozNastaveniaImportuZLookupov.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class parEFaktura
    Inherits _parEcoSun

#Region " Windows Form Designer generated code "

#End Region

#Region " Sub New and Dispose"
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Needed for Windows Form Designer support
        InitializeComponent()
    End Sub


    Public Overrides Function Validator() As Boolean
        If Me.TrebaObnovitDemoPoverenia Then
            If Me.ObnovDemoPoverenia = False Then Return False
        End If
        ' The address check is skipped when the field is empty or still holds the hint text, in
        ' either the literal or the resource form.
        If Me.BTextEditNotifikacneMaily.Text.IsNotEmpty AndAlso Me.BTextEditNotifikacneMaily.Text.Contains("viac adries oddeľte pomocou ;") = False AndAlso Me.BTextEditNotifikacneMaily.Text.Contains(My.Resources.Resources.NastaveniaparEFakturaViacAdriesOddeltePomocou) = False Then
            Dim lAdresy = (Me.BTextEditNotifikacneMaily.Text).Split(";"c).Select(Function(adresa As String)
                                                                                     Return adresa.Trim
                                                                                 End Function).Where(Function(adresa As String)
                                                                                                         Return adresa.IsNotEmpty
                                                                                                     End Function).ToList
            Dim lNeplatneAdresy = lAdresy.Where(Function(adresa As String)
                                                    Return Retazce.EmailJeSpravny(adresa) = False
                                                End Function).ToList

            ' Every invalid address appears in one message, joined by "; ", and focus returns to
            ' the field.
            If lNeplatneAdresy.Count > 0 Then
                Info.Zakaz(String.Format(My.Resources.Resources.NastaveniaparEFakturaNeplatneNotifikacneEMailoveAdresy0, String.Join("; ", lNeplatneAdresy)))
                Me.BTextEditNotifikacneMaily.Focus()
                Return False
            End If
        End If

        ' This line is reached only after every check passes, so a rejected form saves nothing.
        UlozNastaveniaImportuZLookupov()
        Return True
    End Function


#End Region

End Class
