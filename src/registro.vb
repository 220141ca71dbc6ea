Public Class registro

    ' Inicia los 30 días de prueba desde hoy.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        My.Settings.prueba = "1"
        My.Settings.f_prueba = Now.Date
        My.Settings.Save()
        Me.Close()
    End Sub

    ' Registra la licencia solo si el número de serie es el de esta máquina y el servidor de
    ' licencias la confirma.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim confirmada As Boolean
        If nserie.Text = Label9.Text Then
            Try
                confirmada = form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text)
            Catch
                confirmada = False
            End Try
        End If
        If confirmada Then
            My.Settings.registrado = "1"
            My.Settings.n_serie = nserie.Text
            My.Settings.empresa = registradoa.Text
            My.Settings.maquina = nmaquina.Text
            My.Settings.email = email.Text
            My.Settings.Save()
            MsgBox("Licencia registrada correctamente.", MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox("No se pudo validar la licencia. Compruebe el número de serie, la empresa y el e-mail.", MsgBoxStyle.Critical)
        End If
    End Sub

    ' Sin registro válido para esta máquina ni prueba en curso, el programa termina.
    Private Sub registro_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim valido As Boolean = My.Settings.registrado = "1" And My.Settings.maquina = nmaquina.Text And My.Settings.n_serie = Label9.Text
        If My.Settings.prueba = "1" Then
            Try
                Dim dias As Long = DateDiff(DateInterval.Day, CDate(My.Settings.f_prueba), Now)
                If dias >= 0 And dias <= 30 Then valido = True
            Catch
            End Try
        End If
        If Not valido Then End
    End Sub
End Class
