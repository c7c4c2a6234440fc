' Declares tVtzZariadenieRozvadzaca as a persistent partial subclass of tVtzZariadenie, tagged
' with application and table attributes. Its only code here is a constructor that takes the
' session.
Imports ObneDor.EcoSun.Data
#Disable Warning IDE0021
#Disable Warning IDE0040
#Disable Warning IDE0059
#Disable Warning BC42105
#Disable Warning BC42106

Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
<Aplikacia(eAplikaciaTyp.RozvadzacoveSkrine), NazovTabulky("Rozvádzač", "Rozvádzače", DefinovatVazbuProNavrhDlacidiek:=False), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), Persistent>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1063:ImplementIDisposableCorrectly")>
    Partial Public Class tVtzZariadenieRozvadzaca
        Inherits tVtzZariadenie

        ''' <summary>
        ''' Hands the session straight to tVtzZariadenie; unlike tVtzZariadenieElektricke, it
        ''' registers no validator and sets no defaults.
        ''' </summary>
        Public Sub New(ByVal session As UnitOfWorkSelneRix)
            MyBase.New(session)
        End Sub
    End Class
End Namespace

#Enable Warning BC42106
#Enable Warning BC42105
#Enable Warning IDE0059
#Enable Warning IDE0040
#Enable Warning IDE0021
