' Stand-in for the outside screen-logging library (ScreenShot.ScreenLogger): saves a picture of the
' form as a PNG in the temp folder and prints its path with who did what.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace ScreenShot
    Public Class ScreenLogger
        Public Sub ScreenLog(form As Form, usuario As String, titulo As String, accion As String)
            Dim file = Path.Combine(Path.GetTempPath(), "screenlog-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & ".png")
            Using bmp As New Bitmap(form.Width, form.Height)
                form.DrawToBitmap(bmp, New Rectangle(0, 0, form.Width, form.Height))
                bmp.Save(file, Imaging.ImageFormat.Png)
            End Using
            Console.WriteLine(file & vbTab & usuario & vbTab & titulo & vbTab & accion)
        End Sub
    End Class
End Namespace
