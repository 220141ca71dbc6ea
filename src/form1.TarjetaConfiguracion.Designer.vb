Partial Class form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form1))
        '
        'Button7
        '
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(141, 23)
        Me.Button7.TabIndex = 296
        Me.Button7.Text = "Establecer"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(204, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(119, 13)
        Me.Label50.TabIndex = 294
        Me.Label50.Text = " 3 digitos del 000 al 999"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(10, 49)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 291
        Me.Label48.Text = "Nº Usuario"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 26)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(83, 13)
        Me.Label47.TabIndex = 289
        Me.Label47.Text = "Cod. Instalacion"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.Location = New System.Drawing.Point(5, 73)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(93, 13)
        Me.Label46.TabIndex = 295
        Me.Label46.Text = "Checksum Control"
        Me.Label46.Visible = False
        '
        'tr_5
        '
        Me.tr_5.AutoSize = True
        Me.tr_5.ForeColor = System.Drawing.Color.DimGray
        Me.tr_5.Location = New System.Drawing.Point(132, 100)
        Me.tr_5.Name = "tr_5"
        Me.tr_5.Size = New System.Drawing.Size(139, 13)
        Me.tr_5.TabIndex = 297
        Me.tr_5.Text = "FFFFFFFFFFFFFFFFFFFFFF"
        Me.tr_5.Visible = False
        '
        'tr_1
        '
        Me.tr_1.AutoSize = True
        Me.tr_1.ForeColor = System.Drawing.Color.DimGray
        Me.tr_1.Location = New System.Drawing.Point(370, 11)
        Me.tr_1.Name = "tr_1"
        Me.tr_1.Size = New System.Drawing.Size(19, 13)
        Me.tr_1.TabIndex = 290
        Me.tr_1.Text = "12"
        Me.tr_1.Visible = False
        '
        'tr_4
        '
        Me.tr_4.AutoSize = True
        Me.tr_4.ForeColor = System.Drawing.Color.DimGray
        Me.tr_4.Location = New System.Drawing.Point(132, 72)
        Me.tr_4.Name = "tr_4"
        Me.tr_4.Size = New System.Drawing.Size(14, 13)
        Me.tr_4.TabIndex = 292
        Me.tr_4.Text = "C"
        Me.tr_4.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Controls.Add(Me.txtsalval)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 132)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(401, 84)
        Me.GroupBox7.TabIndex = 324
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Establecer Saldo Tarjeta"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(17, 29)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 304
        Me.Label45.Text = "Nuevo Saldo"
        '
        'txtsalval
        '
        Me.txtsalval.Location = New System.Drawing.Point(123, 21)
        Me.txtsalval.Name = "txtsalval"
        Me.txtsalval.Size = New System.Drawing.Size(100, 20)
        Me.txtsalval.TabIndex = 307
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(110, 53)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 23)
        Me.Button9.TabIndex = 305
        Me.Button9.Text = "Establecer"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.n_s)
        Me.GroupBox14.Controls.Add(Me.s_a)
        Me.GroupBox14.Controls.Add(Me.Label66)
        Me.GroupBox14.Controls.Add(Me.Label67)
        Me.GroupBox14.Controls.Add(Me.Label68)
        Me.GroupBox14.Controls.Add(Me.Button14)
        Me.GroupBox14.Controls.Add(Me.s_r)
        Me.GroupBox14.Location = New System.Drawing.Point(179, 228)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(228, 94)
        Me.GroupBox14.TabIndex = 323
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "2º Recarga de Saldo Tarjeta"
        '
        'n_s
        '
        Me.n_s.AutoSize = True
        Me.n_s.ForeColor = System.Drawing.Color.DimGray
        Me.n_s.Location = New System.Drawing.Point(165, 36)
        Me.n_s.Name = "n_s"
        Me.n_s.Size = New System.Drawing.Size(10, 13)
        Me.n_s.TabIndex = 307
        Me.n_s.Text = "-"
        '
        's_a
        '
        Me.s_a.AutoSize = True
        Me.s_a.ForeColor = System.Drawing.Color.DimGray
        Me.s_a.Location = New System.Drawing.Point(13, 37)
        Me.s_a.Name = "s_a"
        Me.s_a.Size = New System.Drawing.Size(10, 13)
        Me.s_a.TabIndex = 306
        Me.s_a.Text = "-"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(163, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 9)
        Me.Label66.TabIndex = 305
        Me.Label66.Text = "Nuevo Saldo"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(76, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(60, 9)
        Me.Label67.TabIndex = 304
        Me.Label67.Text = "Cant. a recargar"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(47, 9)
        Me.Label68.TabIndex = 303
        Me.Label68.Text = "Saldo Actual"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(33, 65)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(141, 23)
        Me.Button14.TabIndex = 302
        Me.Button14.Text = "Recargar"
        Me.Button14.UseVisualStyleBackColor = True
        '
        's_r
        '
        Me.s_r.AcceptsReturn = True
        Me.s_r.BackColor = System.Drawing.SystemColors.Window
        Me.s_r.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s_r.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s_r.Location = New System.Drawing.Point(78, 34)
        Me.s_r.MaxLength = 32
        Me.s_r.Name = "s_r"
        Me.s_r.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s_r.Size = New System.Drawing.Size(64, 20)
        Me.s_r.TabIndex = 300
        Me.s_r.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button13)
        Me.GroupBox13.Controls.Add(Me.consul_saldo)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(167, 94)
        Me.GroupBox13.TabIndex = 322
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "1º Consulta de Saldo Tarjeta"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(12, 19)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(141, 23)
        Me.Button13.TabIndex = 302
        Me.Button13.Text = "Consultar"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'consul_saldo
        '
        Me.consul_saldo.AcceptsReturn = True
        Me.consul_saldo.BackColor = System.Drawing.SystemColors.Window
        Me.consul_saldo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.consul_saldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.consul_saldo.Location = New System.Drawing.Point(53, 48)
        Me.consul_saldo.MaxLength = 32
        Me.consul_saldo.Name = "consul_saldo"
        Me.consul_saldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.consul_saldo.Size = New System.Drawing.Size(100, 20)
        Me.consul_saldo.TabIndex = 300
        Me.consul_saldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        's2
        '
        Me.s2.AcceptsReturn = True
        Me.s2.BackColor = System.Drawing.SystemColors.Window
        Me.s2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s2.Location = New System.Drawing.Point(332, 218)
        Me.s2.MaxLength = 32
        Me.s2.Name = "s2"
        Me.s2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s2.Size = New System.Drawing.Size(209, 20)
        Me.s2.TabIndex = 309
        Me.s2.Text = "00000000000000000000000000000000"
        Me.s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.s2.Visible = False
        '
        's1
        '
        Me.s1.AcceptsReturn = True
        Me.s1.BackColor = System.Drawing.SystemColors.Window
        Me.s1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s1.Location = New System.Drawing.Point(329, 191)
        Me.s1.MaxLength = 32
        Me.s1.Name = "s1"
        Me.s1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s1.Size = New System.Drawing.Size(209, 20)
        Me.s1.TabIndex = 308
        Me.s1.Text = "00000000000000000000000000000000"
        Me.s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.s1.Visible = False
        '
        'n_saldo
        '
        Me.n_saldo.AcceptsReturn = True
        Me.n_saldo.BackColor = System.Drawing.SystemColors.Window
        Me.n_saldo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_saldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_saldo.Location = New System.Drawing.Point(320, 209)
        Me.n_saldo.MaxLength = 32
        Me.n_saldo.Name = "n_saldo"
        Me.n_saldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_saldo.Size = New System.Drawing.Size(209, 20)
        Me.n_saldo.TabIndex = 303
        Me.n_saldo.Text = "00000000000000000000000000000000"
        Me.n_saldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.n_saldo.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.TabControl2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(435, 472)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Tarjeta Usuario"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(281, 417)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 313
        Me.Label34.Text = "CRC Control"
        Me.Label34.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.c_14)
        Me.TabPage2.Controls.Add(Me.c_13)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.c_12)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.c_11)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.c_10)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.c_9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.c_7)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.c_6)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.c_2)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.c_5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.c_1)
        Me.TabPage2.Controls.Add(Me.c_8)
        Me.TabPage2.Controls.Add(Me.c_3)
        Me.TabPage2.Controls.Add(Me.c_4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(435, 472)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Tarjeta Configuracion"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.DimGray
        Me.Label63.Location = New System.Drawing.Point(281, 51)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(79, 13)
        Me.Label63.TabIndex = 314
        Me.Label63.Text = "Digitos internos"
        Me.Label63.Visible = False
        '
        'c_14
        '
        Me.c_14.AutoSize = True
        Me.c_14.ForeColor = System.Drawing.Color.DimGray
        Me.c_14.Location = New System.Drawing.Point(418, 416)
        Me.c_14.Name = "c_14"
        Me.c_14.Size = New System.Drawing.Size(19, 13)
        Me.c_14.TabIndex = 312
        Me.c_14.Text = "00"
        Me.c_14.Visible = False
        '
        'c_13
        '
        Me.c_13.Location = New System.Drawing.Point(151, 342)
        Me.c_13.MaxLength = 4
        Me.c_13.Name = "c_13"
        Me.c_13.Size = New System.Drawing.Size(38, 20)
        Me.c_13.TabIndex = 309
        Me.c_13.Text = "0000"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(195, 345)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(184, 13)
        Me.Label32.TabIndex = 311
        Me.Label32.Text = "Valores posibles de ""0000"" a ""9999""."
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(14, 343)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(131, 32)
        Me.Label33.TabIndex = 310
        Me.Label33.Text = "Cantidad a decrementar en aplicaciones de saldo."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(195, 313)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(178, 26)
        Me.Label30.TabIndex = 308
        Me.Label30.Text = """00"" = No se envía trama." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de ""01"" a ""32"" = Longitud de trama."
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(14, 310)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(140, 29)
        Me.Label31.TabIndex = 307
        Me.Label31.Text = "Longitud de la trama a enviar por el puerto serie, para activar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "un relé externo."
        '
        'c_12
        '
        Me.c_12.Location = New System.Drawing.Point(151, 310)
        Me.c_12.MaxLength = 2
        Me.c_12.Name = "c_12"
        Me.c_12.Size = New System.Drawing.Size(26, 20)
        Me.c_12.TabIndex = 306
        Me.c_12.Text = "00"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(195, 281)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(187, 26)
        Me.Label24.TabIndex = 305
        Me.Label24.Text = "Valores posibles de ""01"" a ""99""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Valor recomendado: 10 (10 segundos" &
    ")"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(14, 278)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(131, 29)
        Me.Label26.TabIndex = 304
        Me.Label26.Text = "Tiempo entre escaneos de tarjeta, en segundos."
        '
        'c_11
        '
        Me.c_11.Location = New System.Drawing.Point(151, 278)
        Me.c_11.MaxLength = 2
        Me.c_11.Name = "c_11"
        Me.c_11.Size = New System.Drawing.Size(26, 20)
        Me.c_11.TabIndex = 303
        Me.c_11.Text = "10"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(195, 254)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(172, 13)
        Me.Label25.TabIndex = 302
        Me.Label25.Text = "Valores posibles de ""000"" a ""255""."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 251)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(86, 13)
        Me.Label27.TabIndex = 301
        Me.Label27.Text = "Numero de nodo"
        '
        'c_10
        '
        Me.c_10.Location = New System.Drawing.Point(151, 251)
        Me.c_10.MaxLength = 3
        Me.c_10.Name = "c_10"
        Me.c_10.Size = New System.Drawing.Size(26, 20)
        Me.c_10.TabIndex = 300
        Me.c_10.Text = "001"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(14, 218)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 28)
        Me.Label16.TabIndex = 298
        Me.Label16.Text = "Indica como es introducido el número de nodo"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(195, 220)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(221, 26)
        Me.Label20.TabIndex = 299
        Me.Label20.Text = """0"" = El nº de nodo esta en el sig. campo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """1"" = El nº de nodo se introduce con tarjetas."
        '
        'c_9
        '
        Me.c_9.Location = New System.Drawing.Point(151, 217)
        Me.c_9.MaxLength = 1
        Me.c_9.Name = "c_9"
        Me.c_9.Size = New System.Drawing.Size(16, 20)
        Me.c_9.TabIndex = 297
        Me.c_9.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(195, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 26)
        Me.Label8.TabIndex = 296
        Me.Label8.Text = """000"" = Lista blanca" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """001"" = Lista negra"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(14, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 27)
        Me.Label10.TabIndex = 294
        Me.Label10.Text = "Permite borrar la lista de usuarios del terminal."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(195, 151)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(205, 26)
        Me.Label29.TabIndex = 295
        Me.Label29.Text = """0"" = No borra la lista" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """1"" = Borra la lista de usuarios del terminal"
        '
        'c_7
        '
        Me.c_7.Location = New System.Drawing.Point(151, 148)
        Me.c_7.MaxLength = 1
        Me.c_7.Name = "c_7"
        Me.c_7.Size = New System.Drawing.Size(16, 20)
        Me.c_7.TabIndex = 293
        Me.c_7.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 123)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 13)
        Me.Label23.TabIndex = 291
        Me.Label23.Text = "Temporizacion relé"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(195, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(175, 13)
        Me.Label28.TabIndex = 292
        Me.Label28.Text = "Valores posibles: de ""000"" a ""254""."
        '
        'c_6
        '
        Me.c_6.Location = New System.Drawing.Point(151, 123)
        Me.c_6.MaxLength = 3
        Me.c_6.Name = "c_6"
        Me.c_6.Size = New System.Drawing.Size(26, 20)
        Me.c_6.TabIndex = 290
        Me.c_6.Text = "001"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(281, 71)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 287
        Me.Label14.Text = "Checksum Control"
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 13)
        Me.Label15.TabIndex = 274
        Me.Label15.Text = "Unidades temporizacion"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(195, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 65)
        Me.Label17.TabIndex = 285
        Me.Label17.Text = """0"" = centésimas de segundo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """1"" = décimas de segundo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """2"" = segundos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """3"" = 10 segundos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """4"" = minutos"
        '
        'c_2
        '
        Me.c_2.Location = New System.Drawing.Point(151, 25)
        Me.c_2.MaxLength = 4
        Me.c_2.Name = "c_2"
        Me.c_2.Size = New System.Drawing.Size(38, 20)
        Me.c_2.TabIndex = 269
        Me.c_2.Text = "0000"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(211, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(131, 13)
        Me.Label18.TabIndex = 284
        Me.Label18.Text = " 4 digitos del 0000 al 9999"
        '
        'c_5
        '
        Me.c_5.Location = New System.Drawing.Point(151, 53)
        Me.c_5.MaxLength = 1
        Me.c_5.Name = "c_5"
        Me.c_5.Size = New System.Drawing.Size(16, 20)
        Me.c_5.TabIndex = 270
        Me.c_5.Text = "1"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(149, 378)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(141, 23)
        Me.Button4.TabIndex = 283
        Me.Button4.Text = "Establecer"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(281, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 271
        Me.Label19.Text = "Tipo"
        Me.Label19.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 272
        Me.Label21.Text = "Cod. Instalacion"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 281
        Me.Label22.Text = "Tipo de Lista"
        '
        'c_1
        '
        Me.c_1.AutoSize = True
        Me.c_1.ForeColor = System.Drawing.Color.DimGray
        Me.c_1.Location = New System.Drawing.Point(418, 5)
        Me.c_1.Name = "c_1"
        Me.c_1.Size = New System.Drawing.Size(19, 13)
        Me.c_1.TabIndex = 273
        Me.c_1.Text = "52"
        Me.c_1.Visible = False
        '
        'c_8
        '
        Me.c_8.Location = New System.Drawing.Point(151, 187)
        Me.c_8.MaxLength = 3
        Me.c_8.Name = "c_8"
        Me.c_8.Size = New System.Drawing.Size(26, 20)
        Me.c_8.TabIndex = 280
        Me.c_8.Text = "001"
        '
        'c_3
        '
        Me.c_3.AutoSize = True
        Me.c_3.ForeColor = System.Drawing.Color.DimGray
        Me.c_3.Location = New System.Drawing.Point(418, 52)
        Me.c_3.Name = "c_3"
        Me.c_3.Size = New System.Drawing.Size(25, 13)
        Me.c_3.TabIndex = 275
        Me.c_3.Text = "020"
        Me.c_3.Visible = False
        '
        'c_4
        '
        Me.c_4.AutoSize = True
        Me.c_4.ForeColor = System.Drawing.Color.DimGray
        Me.c_4.Location = New System.Drawing.Point(418, 71)
        Me.c_4.Name = "c_4"
        Me.c_4.Size = New System.Drawing.Size(14, 13)
        Me.c_4.TabIndex = 276
        Me.c_4.Text = "C"
        Me.c_4.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(562, 39)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(443, 498)
        Me.TabControl1.TabIndex = 339
        '
        'cmdActivateRele
        '
        Me.cmdActivateRele.BackColor = System.Drawing.SystemColors.Control
        Me.cmdActivateRele.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdActivateRele.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdActivateRele.Location = New System.Drawing.Point(142, 152)
        Me.cmdActivateRele.Name = "cmdActivateRele"
        Me.cmdActivateRele.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdActivateRele.Size = New System.Drawing.Size(111, 25)
        Me.cmdActivateRele.TabIndex = 191
        Me.cmdActivateRele.Text = "Relé"
        Me.cmdActivateRele.UseVisualStyleBackColor = False
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.ForeColor = System.Drawing.Color.Black
        Me.cmdStop.Location = New System.Drawing.Point(717, 575)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStop.Size = New System.Drawing.Size(139, 36)
        Me.cmdStop.TabIndex = 327
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = False
        '
        'cmdTxDigitalInput
        '
        Me.cmdTxDigitalInput.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTxDigitalInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTxDigitalInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTxDigitalInput.Location = New System.Drawing.Point(17, 152)
        Me.cmdTxDigitalInput.Name = "cmdTxDigitalInput"
        Me.cmdTxDigitalInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTxDigitalInput.Size = New System.Drawing.Size(111, 25)
        Me.cmdTxDigitalInput.TabIndex = 190
        Me.cmdTxDigitalInput.Text = "Tx Digital Input"
        Me.cmdTxDigitalInput.UseVisualStyleBackColor = False
        '
        'chkCompletVersion
        '
        Me.chkCompletVersion.BackColor = System.Drawing.SystemColors.Control
        Me.chkCompletVersion.Checked = True
        Me.chkCompletVersion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCompletVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCompletVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCompletVersion.Location = New System.Drawing.Point(17, 119)
        Me.chkCompletVersion.Name = "chkCompletVersion"
        Me.chkCompletVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCompletVersion.Size = New System.Drawing.Size(113, 32)
        Me.chkCompletVersion.TabIndex = 187
        Me.chkCompletVersion.Text = "FWVer. completo"
        Me.chkCompletVersion.UseVisualStyleBackColor = False
        '
        'txtWriteBlock
        '
        Me.txtWriteBlock.AcceptsReturn = True
        Me.txtWriteBlock.BackColor = System.Drawing.SystemColors.Window
        Me.txtWriteBlock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWriteBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWriteBlock.Location = New System.Drawing.Point(686, 548)
        Me.txtWriteBlock.MaxLength = 32
        Me.txtWriteBlock.Name = "txtWriteBlock"
        Me.txtWriteBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWriteBlock.Size = New System.Drawing.Size(209, 20)
        Me.txtWriteBlock.TabIndex = 322
        Me.txtWriteBlock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ultima_version_Autorizada
        '
        Me.ultima_version_Autorizada.AutoSize = True
        Me.ultima_version_Autorizada.BackColor = System.Drawing.Color.Transparent
        Me.ultima_version_Autorizada.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultima_version_Autorizada.ForeColor = System.Drawing.Color.White
        Me.ultima_version_Autorizada.Location = New System.Drawing.Point(102, 126)
        Me.ultima_version_Autorizada.Name = "ultima_version_Autorizada"
        Me.ultima_version_Autorizada.Size = New System.Drawing.Size(72, 11)
        Me.ultima_version_Autorizada.TabIndex = 313
        Me.ultima_version_Autorizada.Text = "Sin determinar"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(39, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(147, 11)
        Me.Label52.TabIndex = 314
        Me.Label52.Text = "Clic aqui para mas información"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(48, 2)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(128, 12)
        Me.Label53.TabIndex = 303
        Me.Label53.Text = "Actualización disponible"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(2, 126)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(99, 12)
        Me.Label54.TabIndex = 312
        Me.Label54.Text = "Version Permitida:"
        '
        'comen_asis
        '
        Me.comen_asis.BackColor = System.Drawing.Color.Transparent
        Me.comen_asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comen_asis.ForeColor = System.Drawing.Color.White
        Me.comen_asis.Location = New System.Drawing.Point(0, 162)
        Me.comen_asis.Name = "comen_asis"
        Me.comen_asis.Size = New System.Drawing.Size(199, 52)
        Me.comen_asis.TabIndex = 311
        Me.comen_asis.Text = "Sin Comentarios."
        '
        'f_hasta_Asis
        '
        Me.f_hasta_Asis.AutoSize = True
        Me.f_hasta_Asis.BackColor = System.Drawing.Color.Transparent
        Me.f_hasta_Asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_hasta_Asis.ForeColor = System.Drawing.Color.White
        Me.f_hasta_Asis.Location = New System.Drawing.Point(102, 75)
        Me.f_hasta_Asis.Name = "f_hasta_Asis"
        Me.f_hasta_Asis.Size = New System.Drawing.Size(72, 11)
        Me.f_hasta_Asis.TabIndex = 310
        Me.f_hasta_Asis.Text = "Sin determinar"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(102, 25)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 12)
        Me.Label55.TabIndex = 307
        Me.Label55.Text = "Estado:"
        '
        'est_Asis
        '
        Me.est_Asis.AutoSize = True
        Me.est_Asis.BackColor = System.Drawing.Color.Transparent
        Me.est_Asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.est_Asis.ForeColor = System.Drawing.Color.White
        Me.est_Asis.Location = New System.Drawing.Point(102, 42)
        Me.est_Asis.Name = "est_Asis"
        Me.est_Asis.Size = New System.Drawing.Size(72, 11)
        Me.est_Asis.TabIndex = 308
        Me.est_Asis.Text = "Sin determinar"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(102, 58)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 12)
        Me.Label56.TabIndex = 309
        Me.Label56.Text = "Valida Hasta:"
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(104, 95)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(94, 23)
        Me.Button11.TabIndex = 314
        Me.Button11.Text = "Renovar Online"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 28)
        Me.PictureBox13.TabIndex = 0
        Me.PictureBox13.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.P_Act)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.ultima_version_Autorizada)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.comen_asis)
        Me.Panel1.Controls.Add(Me.f_hasta_Asis)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.est_Asis)
        Me.Panel1.Controls.Add(Me.asis_cuidado)
        Me.Panel1.Controls.Add(Me.asis_no)
        Me.Panel1.Controls.Add(Me.asis_si)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.asis_nose)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Location = New System.Drawing.Point(0, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 255)
        Me.Panel1.TabIndex = 342
        '
        'P_Act
        '
        Me.P_Act.BackColor = System.Drawing.Color.LightGreen
        Me.P_Act.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Act.Controls.Add(Me.Label52)
        Me.P_Act.Controls.Add(Me.Label53)
        Me.P_Act.Controls.Add(Me.PictureBox13)
        Me.P_Act.Location = New System.Drawing.Point(2, 215)
        Me.P_Act.Name = "P_Act"
        Me.P_Act.Size = New System.Drawing.Size(198, 35)
        Me.P_Act.TabIndex = 315
        Me.P_Act.Visible = False
        '
        'asis_cuidado
        '
        Me.asis_cuidado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_cuidado.Image = CType(resources.GetObject("asis_cuidado.Image"), System.Drawing.Image)
        Me.asis_cuidado.Location = New System.Drawing.Point(3, 23)
        Me.asis_cuidado.Name = "asis_cuidado"
        Me.asis_cuidado.Size = New System.Drawing.Size(96, 96)
        Me.asis_cuidado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_cuidado.TabIndex = 304
        Me.asis_cuidado.TabStop = False
        Me.asis_cuidado.Visible = False
        '
        'asis_no
        '
        Me.asis_no.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_no.Image = CType(resources.GetObject("asis_no.Image"), System.Drawing.Image)
        Me.asis_no.Location = New System.Drawing.Point(3, 23)
        Me.asis_no.Name = "asis_no"
        Me.asis_no.Size = New System.Drawing.Size(96, 96)
        Me.asis_no.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_no.TabIndex = 303
        Me.asis_no.TabStop = False
        Me.asis_no.Visible = False
        '
        'asis_si
        '
        Me.asis_si.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_si.Image = CType(resources.GetObject("asis_si.Image"), System.Drawing.Image)
        Me.asis_si.Location = New System.Drawing.Point(3, 23)
        Me.asis_si.Name = "asis_si"
        Me.asis_si.Size = New System.Drawing.Size(96, 96)
        Me.asis_si.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_si.TabIndex = 302
        Me.asis_si.TabStop = False
        Me.asis_si.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(2, 144)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(33, 12)
        Me.Label57.TabIndex = 302
        Me.Label57.Text = "Nota:"
        '
        'asis_nose
        '
        Me.asis_nose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_nose.Image = CType(resources.GetObject("asis_nose.Image"), System.Drawing.Image)
        Me.asis_nose.Location = New System.Drawing.Point(3, 23)
        Me.asis_nose.Name = "asis_nose"
        Me.asis_nose.Size = New System.Drawing.Size(96, 96)
        Me.asis_nose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_nose.TabIndex = 296
        Me.asis_nose.TabStop = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(2, 4)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(192, 12)
        Me.Label58.TabIndex = 297
        Me.Label58.Text = "Asistencia Tecnica / Actualizaciones"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(866, 575)
        Me.Button10.Name = "Button10"
        Me.Button10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button10.Size = New System.Drawing.Size(139, 36)
        Me.Button10.TabIndex = 341
        Me.Button10.Text = "Salir"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(16, 365)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(131, 17)
        Me.CheckBox1.TabIndex = 340
        Me.CheckBox1.Text = "Ver listado de eventos"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(195, 6)
        '
        'iadok
        '
        Me.iadok.BackColor = System.Drawing.Color.Transparent
        Me.iadok.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iadok.ForeColor = System.Drawing.Color.White
        Me.iadok.Location = New System.Drawing.Point(45, 602)
        Me.iadok.Name = "iadok"
        Me.iadok.Size = New System.Drawing.Size(155, 32)
        Me.iadok.TabIndex = 348
        Me.iadok.Text = "I.A.D.: Sistema Comprobado."
        Me.iadok.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(11, 38)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(25, 12)
        Me.Label60.TabIndex = 349
        Me.Label60.Text = "IAD:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SoporteTecnicoOnlineToolStripMenuItem
        '
        Me.SoporteTecnicoOnlineToolStripMenuItem.Name = "SoporteTecnicoOnlineToolStripMenuItem"
        Me.SoporteTecnicoOnlineToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.SoporteTecnicoOnlineToolStripMenuItem.Text = "Soporte Tecnico Online"
        '
        'la_ID_IAD
        '
        Me.la_ID_IAD.AutoSize = True
        Me.la_ID_IAD.BackColor = System.Drawing.Color.Transparent
        Me.la_ID_IAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.la_ID_IAD.ForeColor = System.Drawing.Color.White
        Me.la_ID_IAD.Location = New System.Drawing.Point(42, 38)
        Me.la_ID_IAD.Name = "la_ID_IAD"
        Me.la_ID_IAD.Size = New System.Drawing.Size(8, 12)
        Me.la_ID_IAD.TabIndex = 347
        Me.la_ID_IAD.Text = "-"
        Me.la_ID_IAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AcercaDeCALRAZOGesToolStripMenuItem
        '
        Me.AcercaDeCALRAZOGesToolStripMenuItem.Name = "AcercaDeCALRAZOGesToolStripMenuItem"
        Me.AcercaDeCALRAZOGesToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AcercaDeCALRAZOGesToolStripMenuItem.Text = "Acerca de CALRAZO-Ges"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.White
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(13, 603)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 346
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'chkBioMax2
        '
        Me.chkBioMax2.BackColor = System.Drawing.SystemColors.Control
        Me.chkBioMax2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBioMax2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBioMax2.Location = New System.Drawing.Point(6, 0)
        Me.chkBioMax2.Name = "chkBioMax2"
        Me.chkBioMax2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBioMax2.Size = New System.Drawing.Size(177, 17)
        Me.chkBioMax2.TabIndex = 1
        Me.chkBioMax2.Text = "Utilizar BioMax2 de pasarela"
        Me.chkBioMax2.UseVisualStyleBackColor = False
        '
        'RegistroToolStripMenuItem
        '
        Me.RegistroToolStripMenuItem.Name = "RegistroToolStripMenuItem"
        Me.RegistroToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.RegistroToolStripMenuItem.Text = "Registro"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroToolStripMenuItem, Me.SoporteTecnicoOnlineToolStripMenuItem, Me.ToolStripSeparator1, Me.AcercaDeCALRAZOGesToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.AyudaToolStripMenuItem.Text = "Ayuda(?)"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'versiondcpr
        '
        Me.versiondcpr.AutoSize = True
        Me.versiondcpr.BackColor = System.Drawing.Color.Transparent
        Me.versiondcpr.ForeColor = System.Drawing.Color.White
        Me.versiondcpr.Location = New System.Drawing.Point(59, 334)
        Me.versiondcpr.Name = "versiondcpr"
        Me.versiondcpr.Size = New System.Drawing.Size(25, 13)
        Me.versiondcpr.TabIndex = 344
        Me.versiondcpr.Text = "000"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(13, 334)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(45, 13)
        Me.Label59.TabIndex = 343
        Me.Label59.Text = "Version:"
        '
        'cInfoCOM
        '
        Me.cInfoCOM.AutoSize = True
        Me.cInfoCOM.Location = New System.Drawing.Point(1149, 75)
        Me.cInfoCOM.Name = "cInfoCOM"
        Me.cInfoCOM.Size = New System.Drawing.Size(49, 13)
        Me.cInfoCOM.TabIndex = 325
        Me.cInfoCOM.Text = "InfoCOM"
        Me.cInfoCOM.Visible = False
        '
        'cmdActivate3
        '
        Me.cmdActivate3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdActivate3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdActivate3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdActivate3.Location = New System.Drawing.Point(142, 120)
        Me.cmdActivate3.Name = "cmdActivate3"
    End Sub
End Class
