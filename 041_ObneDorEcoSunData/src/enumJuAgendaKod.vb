' Written from its caller (DatoveFunkcieEcosun.VytvorJuAgendy): the codes of the cash-book agendas as
' the code list takes them, i.e. as the numbers of eJUagenda (TabulkaCiselnika turns an enum column's
' text into its number): PDH the main cash desk, PDOSS the other-income/expense agenda.
Public NotInheritable Class enumJuAgendaKod
    Public Const PDH As Integer = eJUagenda.Pokladna
    Public Const PDOSS As Integer = eJUagenda.InyPrijem_InyVydaj
End Class
