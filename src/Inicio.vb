''' <summary>
''' Splash form that steps a progress bar through four loading messages on successive Timer1 ticks,
''' then opens form1 and closes itself. The counter T keeps the step between ticks. inicio_Load sets
''' the bar's maximum to 100, so the four 25-point steps end with the bar full.
''' </summary>
Public Class Inicio

    Private Sub version_Click(sender As Object, e As EventArgs) Handles version.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub inicio_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    Private Sub inicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ProgressBar1.Maximum = 100

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    Private T As Integer
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


        ' T only reaches 5 on the fifth tick, and 5 matches no Case, so form1 opens on the sixth
        ' tick.
        If T = 5 Then
            form1.Show()

            Close()
            ' The timer is stopped so that no later tick runs this handler again.
            Timer1.Enabled = False
        Else
            With ProgressBar1
                T += 1
                Select Case T
                    Case 1
                        Label8.Text = "Cargando base de datos"
                        .Value = 25
                    Case 2
                        Label8.Text = "Cargando Configuracion"
                        .Value = 50
                    Case 3
                        Label8.Text = "Cargando  CALRAZO-Ges "
                        .Value = 75
                    Case 4
                        Label8.Text = "Iniciando aplicacion"
                        .Value = 100

                End Select
            End With
        End If
    End Sub
End Class
