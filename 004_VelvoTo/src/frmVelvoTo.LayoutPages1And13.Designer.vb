Partial Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	
	
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar utilizando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelvoTo))
        '
        '_cmb01_1
        '
        Me._cmb01_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb01_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmb01_1.Location = New System.Drawing.Point(187, 48)
        Me._cmb01_1.Name = "_cmb01_1"
        Me._cmb01_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb01_1.Size = New System.Drawing.Size(546, 22)
        Me._cmb01_1.Sorted = True
        Me._cmb01_1.TabIndex = 39
        '
        '_txt01_2
        '
        Me._txt01_2.AcceptsReturn = True
        Me._txt01_2.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me._txt01_2, 2)
        Me._txt01_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt01_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txt01_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt01_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txt01_2.Location = New System.Drawing.Point(187, 83)
        Me._txt01_2.MaxLength = 0
        Me._txt01_2.Name = "_txt01_2"
        Me._txt01_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt01_2.Size = New System.Drawing.Size(646, 20)
        Me._txt01_2.TabIndex = 40
        '
        '_cmd01_0
        '
        Me._cmd01_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd01_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd01_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd01_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd01_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd01_0.Location = New System.Drawing.Point(739, 48)
        Me._cmd01_0.Name = "_cmd01_0"
        Me._cmd01_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd01_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd01_0.TabIndex = 41
        Me._cmd01_0.Text = "Actualizar"
        Me._cmd01_0.UseVisualStyleBackColor = True
        '
        '_txt01_3
        '
        Me._txt01_3.AcceptsReturn = True
        Me._txt01_3.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me._txt01_3, 2)
        Me._txt01_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt01_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txt01_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt01_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txt01_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txt01_3.Location = New System.Drawing.Point(187, 108)
        Me._txt01_3.MaxLength = 0
        Me._txt01_3.Name = "_txt01_3"
        Me._txt01_3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txt01_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt01_3.Size = New System.Drawing.Size(646, 20)
        Me._txt01_3.TabIndex = 42
        '
        '_txt01_1
        '
        Me._txt01_1.AcceptsReturn = True
        Me._txt01_1.BackColor = System.Drawing.SystemColors.Window
        Me._txt01_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt01_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txt01_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt01_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txt01_1.Location = New System.Drawing.Point(187, 133)
        Me._txt01_1.MaxLength = 0
        Me._txt01_1.Name = "_txt01_1"
        Me._txt01_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt01_1.Size = New System.Drawing.Size(546, 20)
        Me._txt01_1.TabIndex = 43
        '
        '_cmd01_1
        '
        Me._cmd01_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd01_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd01_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd01_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd01_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd01_1.Location = New System.Drawing.Point(739, 133)
        Me._cmd01_1.Name = "_cmd01_1"
        Me._cmd01_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd01_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd01_1.TabIndex = 44
        Me._cmd01_1.Text = "Generar"
        Me._cmd01_1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(850, 518)
        Me.TabControl1.TabIndex = 147
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.TableLayoutPanel13)
        Me.TabPage13.Location = New System.Drawing.Point(4, 23)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(842, 491)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 4
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lbl13, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me._txti13_0, 2, 10)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_4, 3, 6)
        Me.TableLayoutPanel13.Controls.Add(Me._txti13_1, 2, 9)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_5, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_8, 0, 10)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_7, 0, 9)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_6, 0, 7)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_3, 3, 5)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_2, 3, 4)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_5, 3, 1)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_0, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_1, 3, 3)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_1, 0, 3)
        Me.TableLayoutPanel13.Controls.Add(Me._cmd13_0, 3, 2)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_2, 0, 4)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_3, 0, 5)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_4, 0, 6)
        Me.TableLayoutPanel13.Controls.Add(Me._lbli13_9, 1, 8)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 12
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel13.TabIndex = 147
        '
        'lbl13
        '
        Me.lbl13.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me.lbl13, 4)
        Me.lbl13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl13.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl13.Location = New System.Drawing.Point(3, 0)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl13.Size = New System.Drawing.Size(830, 20)
        Me.lbl13.TabIndex = 141
        Me.lbl13.Text = "LorvoRo ACC: 13: Creación de cubo."
        '
        '_txti13_0
        '
        Me._txti13_0.AcceptsReturn = True
        Me._txti13_0.BackColor = System.Drawing.SystemColors.Window
        Me._txti13_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txti13_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txti13_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txti13_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txti13_0.Location = New System.Drawing.Point(203, 353)
        Me._txti13_0.MaxLength = 0
        Me._txti13_0.Multiline = True
        Me._txti13_0.Name = "_txti13_0"
        Me._txti13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txti13_0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._txti13_0.Size = New System.Drawing.Size(530, 54)
        Me._txti13_0.TabIndex = 129
        '
        '_cmd13_4
        '
        Me._cmd13_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_4.Location = New System.Drawing.Point(739, 198)
        Me._cmd13_4.Name = "_cmd13_4"
        Me._cmd13_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_4.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_4.TabIndex = 135
        Me._cmd13_4.Text = "Salir"
        Me._cmd13_4.UseVisualStyleBackColor = True
        '
        '_txti13_1
        '
        Me._txti13_1.AcceptsReturn = True
        Me._txti13_1.BackColor = System.Drawing.SystemColors.Window
        Me._txti13_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txti13_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txti13_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txti13_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txti13_1.Location = New System.Drawing.Point(203, 293)
        Me._txti13_1.MaxLength = 0
        Me._txti13_1.Multiline = True
        Me._txti13_1.Name = "_txti13_1"
        Me._txti13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txti13_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._txti13_1.Size = New System.Drawing.Size(530, 54)
        Me._txti13_1.TabIndex = 128
        '
        '_lbli13_5
        '
        Me._lbli13_5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_5, 3)
        Me._lbli13_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_5.Location = New System.Drawing.Point(3, 20)
        Me._lbli13_5.Name = "_lbli13_5"
        Me._lbli13_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_5.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_5.TabIndex = 146
        Me._lbli13_5.Text = "Respuesta a preguntas"
        Me._lbli13_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_8
        '
        Me._lbli13_8.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_8, 2)
        Me._lbli13_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_8.Location = New System.Drawing.Point(3, 350)
        Me._lbli13_8.Name = "_lbli13_8"
        Me._lbli13_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_8.Size = New System.Drawing.Size(194, 60)
        Me._lbli13_8.TabIndex = 137
        Me._lbli13_8.Text = "Empezar en:"
        Me._lbli13_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_7
        '
        Me._lbli13_7.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_7, 2)
        Me._lbli13_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_7.Location = New System.Drawing.Point(3, 290)
        Me._lbli13_7.Name = "_lbli13_7"
        Me._lbli13_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_7.Size = New System.Drawing.Size(194, 60)
        Me._lbli13_7.TabIndex = 138
        Me._lbli13_7.Text = "Linea de comando:"
        Me._lbli13_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_6
        '
        Me._lbli13_6.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_6, 4)
        Me._lbli13_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_6.Location = New System.Drawing.Point(3, 230)
        Me._lbli13_6.Name = "_lbli13_6"
        Me._lbli13_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_6.Size = New System.Drawing.Size(830, 20)
        Me._lbli13_6.TabIndex = 139
        Me._lbli13_6.Text = "Parametros para la actualización automática:"
        Me._lbli13_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cmd13_3
        '
        Me._cmd13_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_3.Location = New System.Drawing.Point(739, 163)
        Me._cmd13_3.Name = "_cmd13_3"
        Me._cmd13_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_3.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_3.TabIndex = 133
        Me._cmd13_3.Text = "Guardar"
        Me._cmd13_3.UseVisualStyleBackColor = True
        '
        '_cmd13_2
        '
        Me._cmd13_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_2.Location = New System.Drawing.Point(739, 128)
        Me._cmd13_2.Name = "_cmd13_2"
        Me._cmd13_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_2.TabIndex = 134
        Me._cmd13_2.Text = "Crear cubo"
        Me._cmd13_2.UseVisualStyleBackColor = True
        '
        '_cmd13_5
        '
        Me._cmd13_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_5.Location = New System.Drawing.Point(739, 23)
        Me._cmd13_5.Name = "_cmd13_5"
        Me._cmd13_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_5.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_5.TabIndex = 130
        Me._cmd13_5.Text = "Preguntas"
        Me._cmd13_5.UseVisualStyleBackColor = True
        '
        '_lbli13_0
        '
        Me._lbli13_0.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_0, 3)
        Me._lbli13_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_0.Location = New System.Drawing.Point(3, 55)
        Me._lbli13_0.Name = "_lbli13_0"
        Me._lbli13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_0.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_0.TabIndex = 142
        Me._lbli13_0.Text = "Este botón genera la instrucción  MDX necesaria para generar el cubo."
        Me._lbli13_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_cmd13_1
        '
        Me._cmd13_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_1.Location = New System.Drawing.Point(739, 93)
        Me._cmd13_1.Name = "_cmd13_1"
        Me._cmd13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_1.TabIndex = 132
        Me._cmd13_1.Text = "MDX"
        Me._cmd13_1.UseVisualStyleBackColor = True
        '
        '_lbli13_1
        '
        Me._lbli13_1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_1, 3)
        Me._lbli13_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_1.Location = New System.Drawing.Point(3, 90)
        Me._lbli13_1.Name = "_lbli13_1"
        Me._lbli13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_1.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_1.TabIndex = 143
        Me._lbli13_1.Text = "Permite modificar la instrucción MDX"
        Me._lbli13_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_cmd13_0
        '
        Me._cmd13_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd13_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd13_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd13_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd13_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd13_0.Location = New System.Drawing.Point(739, 58)
        Me._cmd13_0.Name = "_cmd13_0"
        Me._cmd13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd13_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd13_0.TabIndex = 131
        Me._cmd13_0.Text = "Generar"
        Me._cmd13_0.UseVisualStyleBackColor = True
        '
        '_lbli13_2
        '
        Me._lbli13_2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_2, 3)
        Me._lbli13_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_2.Location = New System.Drawing.Point(3, 125)
        Me._lbli13_2.Name = "_lbli13_2"
        Me._lbli13_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_2.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_2.TabIndex = 144
        Me._lbli13_2.Text = "Creación del cubo"
        Me._lbli13_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_3
        '
        Me._lbli13_3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_3, 3)
        Me._lbli13_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_3.Location = New System.Drawing.Point(3, 160)
        Me._lbli13_3.Name = "_lbli13_3"
        Me._lbli13_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_3.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_3.TabIndex = 145
        Me._lbli13_3.Text = "Perrmite salvar la definición del cubo"
        Me._lbli13_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_4
        '
        Me._lbli13_4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_4, 3)
        Me._lbli13_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_4.Location = New System.Drawing.Point(3, 195)
        Me._lbli13_4.Name = "_lbli13_4"
        Me._lbli13_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_4.Size = New System.Drawing.Size(730, 35)
        Me._lbli13_4.TabIndex = 140
        Me._lbli13_4.Text = "Salir de LorvoRo ACC"
        Me._lbli13_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lbli13_9
        '
        Me._lbli13_9.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.SetColumnSpan(Me._lbli13_9, 3)
        Me._lbli13_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli13_9.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli13_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli13_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli13_9.Location = New System.Drawing.Point(43, 250)
        Me._lbli13_9.Name = "_lbli13_9"
        Me._lbli13_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli13_9.Size = New System.Drawing.Size(790, 40)
        Me._lbli13_9.TabIndex = 136
        Me._lbli13_9.Text = "Instrucciones de linea de comando"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdBack)
        Me.Panel1.Controls.Add(Me.cmdForward)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 510)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(850, 32)
        Me.Panel1.TabIndex = 153
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdBack.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.Location = New System.Drawing.Point(696, 0)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(77, 32)
        Me.cmdBack.TabIndex = 153
        Me.cmdBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'cmdForward
        '
        Me.cmdForward.BackColor = System.Drawing.SystemColors.Control
        Me.cmdForward.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdForward.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdForward.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdForward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdForward.Image = CType(resources.GetObject("cmdForward.Image"), System.Drawing.Image)
        Me.cmdForward.Location = New System.Drawing.Point(773, 0)
        Me.cmdForward.Name = "cmdForward"
        Me.cmdForward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdForward.Size = New System.Drawing.Size(77, 32)
        Me.cmdForward.TabIndex = 154
        Me.cmdForward.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdForward.UseVisualStyleBackColor = True
        '
        'frmVelvoTo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(850, 542)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me._lbli04_2)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(26, 49)
        Me.Name = "frmVelvoTo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorvoRo ACC: Asistente MDX para la de creación de cubos"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        CType(Me.dg11_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        CType(Me.dg10_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg10_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg10_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.dg09_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.dg07_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.dg06_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.dg05_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg05_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.dg04_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg04_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg04_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg04_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg04_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.dg03_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg03_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.dg02_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg02_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
End Class
