Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class PamOpravnenia


 ''' <summary>
 ''' Shared entry point taking the application data; needs no instance.
 ''' </summary>
 Public Shared Sub VytvorCiselnikOpravneni(lAplikaciaData As AplikaciaData)
 End Sub

End Class
