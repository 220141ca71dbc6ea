<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registro
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.version = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.registradoa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.anmaquina = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nmaquina = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nserie = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "Versión:"
        '
        'version
        '
        Me.version.Location = New System.Drawing.Point(140, 12)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(220, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "Empresa:"
        '
        'registradoa
        '
        Me.registradoa.Location = New System.Drawing.Point(140, 37)
        Me.registradoa.Name = "registradoa"
        Me.registradoa.Size = New System.Drawing.Size(220, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "E-mail:"
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(140, 65)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(220, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "Máquina registrada:"
        '
        'anmaquina
        '
        Me.anmaquina.Location = New System.Drawing.Point(140, 96)
        Me.anmaquina.Name = "anmaquina"
        Me.anmaquina.Size = New System.Drawing.Size(220, 20)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.Text = "Nº de máquina:"
        '
        'nmaquina
        '
        Me.nmaquina.Location = New System.Drawing.Point(140, 124)
        Me.nmaquina.Name = "nmaquina"
        Me.nmaquina.Size = New System.Drawing.Size(220, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.Text = "Nº de serie:"
        '
        'nserie
        '
        Me.nserie.Location = New System.Drawing.Point(140, 149)
        Me.nserie.Name = "nserie"
        Me.nserie.Size = New System.Drawing.Size(220, 20)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(220, 20)
        Me.Label9.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(140, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 25)
        Me.Button1.Text = "Registrar"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(255, 180)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 25)
        Me.Button3.Text = "Prueba 30 días"
        '
        'registro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 217)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.registradoa)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.anmaquina)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.nmaquina)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nserie)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents registradoa As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents anmaquina As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nmaquina As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nserie As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
