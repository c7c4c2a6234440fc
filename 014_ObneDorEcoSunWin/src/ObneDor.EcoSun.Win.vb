' Sets the base type tag to Fenrevel and declares overridable hooks for building the fiscal cash
' register, payment type and document type grids, for creating advance invoices, and for
' receiving, importing and sending e-invoices. In the defaults the grid factories return no
' control and the actions report False, so callers must accept those results whenever no subclass
' replaces them.
Imports System.Runtime.CompilerServices
Imports DevExpress.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

''' <summary>
''' Bridge for the Fenrevel application type. Every member is an empty hook that returns Nothing or False
''' until a derived class overrides it.
''' </summary>
Public Class MostikWinFenrevel
    Inherits MostikWin

    Public Sub New()
        ' The typ field on MostikWin is set here, so every instance reports Fenrevel without any
        ' override.
        MyBase.typ = eAplikaciaTyp.Fenrevel
    End Sub

    ''' <summary>
    ''' Callers must handle Nothing, because no control is built unless a subclass overrides this.
    ''' </summary>
    Overridable Function VytvorGridFiskalnePokladne(aplikaciaWin As AplikaciaWin) As System.Windows.Forms.Control
        Return Nothing
    End Function


    Overridable Function VytvorGridDruhyPlatidiel(aplikaciaWin As AplikaciaWin) As System.Windows.Forms.Control
        Return Nothing
    End Function

    Overridable Function VytvorGridTypDokladu(aplikaciaWin As AplikaciaWin) As System.Windows.Forms.Control
        Return Nothing
    End Function

    ''' <summary>
    ''' Without an override the result is always False, so a caller cannot tell an unimplemented
    ''' hook from a failed attempt.
    ''' </summary>
    Overridable Function VytvorPreddavkovuFakturu(aplikaciaWin As AplikaciaWin, uhrada As tSaldoPol, typPDF As eTpoh, vlastnik As System.Windows.Forms.Control) As Boolean
        Return False
    End Function

    Overridable Function PosliMiMailAkMamPrijateEFaktury(aplikaciaData As AplikaciaDataEcosun) As Boolean
        Return False
    End Function

    Overridable Function SpustiPrijatieEFaktur(aplikaciaData As AplikaciaDataEcosun) As Boolean
        Return False
    End Function

    Overridable Function ImportujEFakturyDoFaDoslych(aplikaciaData As AplikaciaDataEcosun) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This default does not call SpustiPrijatieEFaktur or ImportujEFakturyDoFaDoslych. Overriding
    ''' only those two still leaves this combined hook returning False.
    ''' </summary>
    Overridable Function SpustiPrijatieAImportEFakturDoFaDoslych(aplikaciaData As AplikaciaDataEcosun) As Boolean
        Return False
    End Function

    Overridable Function SpustiOdosielanieEFaktur(aplikaciaData As AplikaciaDataEcosun) As Boolean
        Return False
    End Function

End Class
