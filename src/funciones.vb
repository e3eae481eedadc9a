' Makes a thumbnail copy of an image file and deletes files, both by joining a folder path and a
' file name.
Imports Microsoft.VisualBasic
Imports System.Web
Imports System.IO
Imports System.Drawing
Public Class funciones
    Public Shared Sub escala(ruta As String, nomImagen As String, ancho As Integer, Optional alto As Integer = 0)
        
        Dim imageT As Image
        Dim img As Image
        img = Image.FromFile(ruta + nomImagen)
        If alto = 0 Then
            ' With no height given, the aspect ratio is kept. For example, width 200 on an 800x600
            ' image gives 200*600/800 = 150.
            alto = ancho * img.Height / img.Width
        End If
        imageT = img.GetThumbnailImage(ancho, alto, Nothing, IntPtr.Zero)
        img.Dispose()

        ' The thumbnail is written under a tumbs subfolder as tumb_ plus the original name.
        imageT.Save(ruta + "/tumbs/tumb_" + nomImagen)
        imageT.Dispose()
    End Sub
    
    Public Shared Sub borrar_archivo(ruta As String, archivo As String)
        ' A missing file is skipped without error.
        If File.Exists(ruta & archivo) Then
            File.Delete(ruta & archivo)
        End If
    End Sub
    
End Class
