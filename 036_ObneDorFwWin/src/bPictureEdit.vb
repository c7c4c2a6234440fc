Imports DevExpress.XtraEditors

''' <summary>
''' PictureEdit. Predstavlje ovladanie zobrazenie obrazka s niektorymi uzitocnymi metodami
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmap(GetType(PictureEdit))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bPictureEdit
  Inherits DevExpress.XtraEditors.PictureEdit

  ''' <summary>
  ''' Default look: borderless, transparent, 48x48.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    Me.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.BackColor = Color.Transparent
    Me.Size = New Size(48, 48)
  End Sub

  ''' <summary>
  ''' Zmensi obrazok, ak je sirsi alebo vyssi ako zadana velkost
  ''' </summary>
  ''' <param name="pVelkost">Nova velkost obrazku</param>
  ''' <remarks></remarks>
  Public Sub ZmensitVelkost(ByVal pVelkost As Size)
    ' v inom pripade sa obrazok nezdari zmensit
    If Me.Image Is Nothing Then Exit Sub
    ' Resizes only when either side exceeds the limit; smaller images are never enlarged.
    If (Me.Image.Size.Width > pVelkost.Width Or Me.Image.Size.Height > pVelkost.Height) Then
      Me.Image = ObneDor.Fw.Base.Graficke.ResizeImage(Me.Image, pVelkost)
    End If
  End Sub

End Class
