''' <summary>
''' Offers an update. Clicking Button1 downloads an installer package to a fixed local path, hides
''' both forms, warns that the application will close, starts the package and closes form1. Download
''' errors are shown in a message box and stop the sequence.
''' </summary>
Public Class Actualizacion

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PictureBox1.Visible = True
        Me.Height = 444
        Label7.Visible = True
        ' DoEvents and Refresh let the enlarged form and progress image paint before the download
        ' blocks the UI thread.
        Application.DoEvents()
        Me.Refresh()
        Descargar_Archivo("https://www.vendor-updates.example/files/actualizaciones/krdges/setup.msi", "c:\infokrdges\actualizaciones\setup.msi")

    End Sub
    Public Function Descargar_Archivo(ByVal Url As String, ByVal Path_Destino As String) As Boolean
        ' With either argument empty, the function returns its default False.
        If Url = Nothing Or Path_Destino = Nothing Then Exit Function
        ' Any existing file at the destination is deleted before downloading.
        If Len(Dir(Path_Destino)) Then Kill(Path_Destino) Else
        ' The call shows the framework's progress dialog, times out after 500 ms, and overwrites
        ' the target. On Error Resume Next turns failures into Err, which the next line checks.
        On Error Resume Next : My.Computer.Network.DownloadFile(Url, Path_Destino, "", "", True, 500, True)
        ' A failed download is reported here; the program stays open and runs no installer.
        If Err.Number <> 0 Then PictureBox1.Visible = False : MsgBox(Err.Description) : Err.Clear() : Exit Function
        PictureBox1.Visible = False
        form1.Hide()
        Me.Hide()
        Application.DoEvents()
        MsgBox("Se va a cerrar la aplicacion para instalar la actualizacion")
        Process.Start("c:\infokrdges\actualizaciones\setup.msi")
        form1.Close()
        ' Returns True only if starting the installer and closing form1 raised no error.
        If Err.Number = 0 Then Descargar_Archivo = True Else MsgBox(Err.Description)
        Err.Clear()
    End Function

    Private Sub Actualizacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
