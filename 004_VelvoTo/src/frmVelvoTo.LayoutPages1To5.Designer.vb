#Region "Imports"
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
	Imports System.Data.SqlTypes
	
Imports System.Drawing
#End Region
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelvoTo))
Me.TabPage5.Size = New System.Drawing.Size(842, 491)
Me.TabPage5.TabIndex = 4
Me.TabPage5.UseVisualStyleBackColor = true
Me.TableLayoutPanel5.ColumnCount = 5
Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70!))
Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel5.Controls.Add(Me.dg05_1, 0, 5)
Me.TableLayoutPanel5.Controls.Add(Me.lbl05, 0, 0)
Me.TableLayoutPanel5.Controls.Add(Me._cmd05_0, 1, 1)
Me.TableLayoutPanel5.Controls.Add(Me._cmd05_1, 2, 1)
Me.TableLayoutPanel5.Controls.Add(Me._cmd05_2, 3, 1)
Me.TableLayoutPanel5.Controls.Add(Me.dg05_0, 0, 2)
Me.TableLayoutPanel5.Controls.Add(Me._cmd05_3, 4, 3)
Me.TableLayoutPanel5.Controls.Add(Me._cmd05_4, 4, 4)
Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
Me.TableLayoutPanel5.RowCount = 6
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.5!))
Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel5.Size = New System.Drawing.Size(836, 485)
Me.TableLayoutPanel5.TabIndex = 148
Me.dg05_1.AllowUserToAddRows = false
Me.dg05_1.AllowUserToDeleteRows = false
Me.dg05_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg05_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column32, Me.Column33})
Me.TableLayoutPanel5.SetColumnSpan(Me.dg05_1, 4)
Me.dg05_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg05_1.Location = New System.Drawing.Point(3, 467)
Me.dg05_1.Name = "dg05_1"
Me.dg05_1.ReadOnly = true
Me.dg05_1.Size = New System.Drawing.Size(800, 15)
Me.dg05_1.TabIndex = 153
Me.dg05_1.Visible = false
Me.Column32.HeaderText = "Column32"
Me.Column32.Name = "Column32"
Me.Column32.ReadOnly = true
Me.Column33.HeaderText = "Column33"
Me.Column33.Name = "Column33"
Me.Column33.ReadOnly = true
Me.lbl05.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel5.SetColumnSpan(Me.lbl05, 5)
Me.lbl05.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl05.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl05.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.lbl05.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl05.Location = New System.Drawing.Point(3, 0)
Me.lbl05.Name = "lbl05"
Me.lbl05.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl05.Size = New System.Drawing.Size(830, 20)
Me.lbl05.TabIndex = 146
Me.lbl05.Text = "LorvoRo ACC: 05: Creación de preguntas para el usuario."
Me._cmd05_0.BackColor = System.Drawing.SystemColors.Control
Me._cmd05_0.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd05_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd05_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd05_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd05_0.Image = CType(resources.GetObject("_cmd05_0.Image"),System.Drawing.Image)
Me._cmd05_0.Location = New System.Drawing.Point(539, 23)
Me._cmd05_0.Name = "_cmd05_0"
Me._cmd05_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd05_0.Size = New System.Drawing.Size(94, 29)
Me._cmd05_0.TabIndex = 147
Me._cmd05_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd05_0.UseVisualStyleBackColor = true
Me._cmd05_1.BackColor = System.Drawing.SystemColors.Control
Me._cmd05_1.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd05_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd05_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd05_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd05_1.Image = CType(resources.GetObject("_cmd05_1.Image"),System.Drawing.Image)
Me._cmd05_1.Location = New System.Drawing.Point(639, 23)
Me._cmd05_1.Name = "_cmd05_1"
Me._cmd05_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd05_1.Size = New System.Drawing.Size(94, 29)
Me._cmd05_1.TabIndex = 148
Me._cmd05_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd05_1.UseVisualStyleBackColor = true
Me._cmd05_2.BackColor = System.Drawing.SystemColors.Control
Me.TableLayoutPanel5.SetColumnSpan(Me._cmd05_2, 2)
Me._cmd05_2.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd05_2.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd05_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd05_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd05_2.Image = CType(resources.GetObject("_cmd05_2.Image"),System.Drawing.Image)
Me._cmd05_2.Location = New System.Drawing.Point(739, 23)
Me._cmd05_2.Name = "_cmd05_2"
Me._cmd05_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd05_2.Size = New System.Drawing.Size(94, 29)
Me._cmd05_2.TabIndex = 149
Me._cmd05_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd05_2.UseVisualStyleBackColor = true
Me.dg05_0.AllowUserToAddRows = false
Me.dg05_0.AllowUserToDeleteRows = false
Me.dg05_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg05_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column28, Me.Column29, Me.Column30, Me.Column31})
Me.TableLayoutPanel5.SetColumnSpan(Me.dg05_0, 4)
Me.dg05_0.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg05_0.Location = New System.Drawing.Point(3, 58)
Me.dg05_0.Name = "dg05_0"
Me.dg05_0.ReadOnly = true
Me.dg05_0.RowHeadersVisible = false
Me.TableLayoutPanel5.SetRowSpan(Me.dg05_0, 4)
Me.dg05_0.Size = New System.Drawing.Size(800, 403)
Me.dg05_0.TabIndex = 150
Me.Column28.HeaderText = "Column28"
Me.Column28.Name = "Column28"
Me.Column28.ReadOnly = true
Me.Column29.HeaderText = "Column29"
Me.Column29.Name = "Column29"
Me.Column29.ReadOnly = true
Me.Column30.HeaderText = "Column30"
Me.Column30.Name = "Column30"
Me.Column30.ReadOnly = true
Me.Column31.HeaderText = "Column31"
Me.Column31.Name = "Column31"
Me.Column31.ReadOnly = true
Me._cmd05_3.BackColor = System.Drawing.SystemColors.Control
Me._cmd05_3.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd05_3.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd05_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd05_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd05_3.Image = CType(resources.GetObject("_cmd05_3.Image"),System.Drawing.Image)
Me._cmd05_3.Location = New System.Drawing.Point(809, 189)
Me._cmd05_3.Name = "_cmd05_3"
Me._cmd05_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd05_3.Size = New System.Drawing.Size(24, 24)
Me._cmd05_3.TabIndex = 151
Me._cmd05_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd05_3.UseVisualStyleBackColor = true
Me._cmd05_4.BackColor = System.Drawing.SystemColors.Control
Me._cmd05_4.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd05_4.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd05_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd05_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd05_4.Image = CType(resources.GetObject("_cmd05_4.Image"),System.Drawing.Image)
Me._cmd05_4.Location = New System.Drawing.Point(809, 219)
Me._cmd05_4.Name = "_cmd05_4"
Me._cmd05_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd05_4.Size = New System.Drawing.Size(24, 24)
Me._cmd05_4.TabIndex = 152
Me._cmd05_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd05_4.UseVisualStyleBackColor = true
Me.TabPage4.Controls.Add(Me.TableLayoutPanel4)
Me.TabPage4.Location = New System.Drawing.Point(4, 23)
Me.TabPage4.Name = "TabPage4"
Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
Me.TabPage4.Size = New System.Drawing.Size(842, 491)
Me.TabPage4.TabIndex = 3
Me.TabPage4.UseVisualStyleBackColor = true
Me.TableLayoutPanel4.ColumnCount = 4
Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250!))
Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel4.Controls.Add(Me.dg04_4, 0, 4)
Me.TableLayoutPanel4.Controls.Add(Me.lbl04, 0, 0)
Me.TableLayoutPanel4.Controls.Add(Me._cmd04_0, 2, 1)
Me.TableLayoutPanel4.Controls.Add(Me._cmd04_1, 3, 1)
Me.TableLayoutPanel4.Controls.Add(Me._lbli04_1, 0, 1)
Me.TableLayoutPanel4.Controls.Add(Me.dg04_0, 0, 2)
Me.TableLayoutPanel4.Controls.Add(Me.dg04_1, 1, 2)
Me.TableLayoutPanel4.Controls.Add(Me.dg04_2, 0, 3)
Me.TableLayoutPanel4.Controls.Add(Me.dg04_3, 1, 3)
Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
Me.TableLayoutPanel4.RowCount = 5
Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120!))
Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120!))
Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
Me.TableLayoutPanel4.Size = New System.Drawing.Size(836, 485)
Me.TableLayoutPanel4.TabIndex = 147
Me.dg04_4.AllowUserToAddRows = false
Me.dg04_4.AllowUserToDeleteRows = false
Me.dg04_4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg04_4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column24, Me.Column25, Me.Column26, Me.Column27})
Me.TableLayoutPanel4.SetColumnSpan(Me.dg04_4, 4)
Me.dg04_4.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg04_4.Location = New System.Drawing.Point(3, 298)
Me.dg04_4.Name = "dg04_4"
Me.dg04_4.ReadOnly = true
Me.dg04_4.RowHeadersVisible = false
Me.dg04_4.Size = New System.Drawing.Size(830, 184)
Me.dg04_4.TabIndex = 152
Me.Column24.HeaderText = "Column24"
Me.Column24.Name = "Column24"
Me.Column24.ReadOnly = true
Me.Column25.HeaderText = "Column25"
Me.Column25.Name = "Column25"
Me.Column25.ReadOnly = true
Me.Column26.HeaderText = "Column26"
Me.Column26.Name = "Column26"
Me.Column26.ReadOnly = true
Me.Column27.HeaderText = "Column27"
Me.Column27.Name = "Column27"
Me.Column27.ReadOnly = true
Me.lbl04.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel4.SetColumnSpan(Me.lbl04, 4)
Me.lbl04.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl04.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl04.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.lbl04.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl04.Location = New System.Drawing.Point(3, 0)
Me.lbl04.Name = "lbl04"
Me.lbl04.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl04.Size = New System.Drawing.Size(830, 20)
Me.lbl04.TabIndex = 141
Me.lbl04.Text = "LorvoRo ACC: 04: Identificación de relaciones entre las tablas de la consulta."
Me._cmd04_0.BackColor = System.Drawing.SystemColors.Control
Me._cmd04_0.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd04_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd04_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd04_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd04_0.Image = CType(resources.GetObject("_cmd04_0.Image"),System.Drawing.Image)
Me._cmd04_0.Location = New System.Drawing.Point(639, 23)
Me._cmd04_0.Name = "_cmd04_0"
Me._cmd04_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd04_0.Size = New System.Drawing.Size(94, 29)
Me._cmd04_0.TabIndex = 142
Me._cmd04_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd04_0.UseVisualStyleBackColor = true
Me._cmd04_1.BackColor = System.Drawing.SystemColors.Control
Me._cmd04_1.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd04_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd04_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd04_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd04_1.Image = CType(resources.GetObject("_cmd04_1.Image"),System.Drawing.Image)
Me._cmd04_1.Location = New System.Drawing.Point(739, 23)
Me._cmd04_1.Name = "_cmd04_1"
Me._cmd04_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd04_1.Size = New System.Drawing.Size(94, 29)
Me._cmd04_1.TabIndex = 143
Me._cmd04_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd04_1.UseVisualStyleBackColor = true
Me._lbli04_1.BackColor = System.Drawing.Color.Transparent
Me._lbli04_1.Cursor = System.Windows.Forms.Cursors.Default
Me._lbli04_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._lbli04_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lbli04_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._lbli04_1.Location = New System.Drawing.Point(3, 20)
Me._lbli04_1.Name = "_lbli04_1"
Me._lbli04_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbli04_1.Size = New System.Drawing.Size(380, 35)
Me._lbli04_1.TabIndex = 147
Me._lbli04_1.Text = "Lista de campo de las tablas"
Me._lbli04_1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
Me.dg04_0.AllowUserToAddRows = false
Me.dg04_0.AllowUserToDeleteRows = false
Me.dg04_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg04_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column16, Me.Column17, Me.Column18})
Me.dg04_0.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg04_0.Location = New System.Drawing.Point(3, 58)
Me.dg04_0.Name = "dg04_0"
Me.dg04_0.ReadOnly = true
Me.dg04_0.RowHeadersVisible = false
Me.dg04_0.Size = New System.Drawing.Size(380, 114)
Me.dg04_0.TabIndex = 148
Me.Column16.HeaderText = "Column16"
Me.Column16.Name = "Column16"
Me.Column16.ReadOnly = true
Me.Column17.HeaderText = "Column17"
Me.Column17.Name = "Column17"
Me.Column17.ReadOnly = true
Me.Column18.HeaderText = "Column18"
Me.Column18.Name = "Column18"
Me.Column18.ReadOnly = true
Me.dg04_1.AllowUserToAddRows = false
Me.dg04_1.AllowUserToDeleteRows = false
Me.dg04_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg04_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column20, Me.Column21})
Me.TableLayoutPanel4.SetColumnSpan(Me.dg04_1, 3)
Me.dg04_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg04_1.Location = New System.Drawing.Point(389, 58)
Me.dg04_1.Name = "dg04_1"
Me.dg04_1.ReadOnly = true
Me.dg04_1.RowHeadersVisible = false
Me.dg04_1.Size = New System.Drawing.Size(444, 114)
Me.dg04_1.TabIndex = 149
Me.Column19.HeaderText = "Column19"
Me.Column19.Name = "Column19"
Me.Column19.ReadOnly = true
Me.Column20.HeaderText = "Column20"
Me.Column20.Name = "Column20"
Me.Column20.ReadOnly = true
Me.Column21.HeaderText = "Column21"
Me.Column21.Name = "Column21"
Me.Column21.ReadOnly = true
Me.dg04_2.AllowUserToAddRows = false
Me.dg04_2.AllowUserToDeleteRows = false
Me.dg04_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg04_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column22})
Me.dg04_2.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg04_2.Location = New System.Drawing.Point(3, 178)
Me.dg04_2.Name = "dg04_2"
Me.dg04_2.ReadOnly = true
Me.dg04_2.RowHeadersVisible = false
Me.dg04_2.Size = New System.Drawing.Size(380, 114)
Me.dg04_2.TabIndex = 150
Me.Column22.HeaderText = "Column22"
Me.Column22.Name = "Column22"
Me.Column22.ReadOnly = true
Me.dg04_3.AllowUserToAddRows = false
Me.dg04_3.AllowUserToDeleteRows = false
Me.dg04_3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg04_3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column23})
Me.TableLayoutPanel4.SetColumnSpan(Me.dg04_3, 3)
Me.dg04_3.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg04_3.Location = New System.Drawing.Point(389, 178)
Me.dg04_3.Name = "dg04_3"
Me.dg04_3.ReadOnly = true
Me.dg04_3.RowHeadersVisible = false
Me.dg04_3.Size = New System.Drawing.Size(444, 114)
Me.dg04_3.TabIndex = 151
Me.Column23.HeaderText = "Column23"
Me.Column23.Name = "Column23"
Me.Column23.ReadOnly = true
Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
Me.TabPage3.Location = New System.Drawing.Point(4, 23)
Me.TabPage3.Name = "TabPage3"
Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
Me.TabPage3.Size = New System.Drawing.Size(842, 491)
Me.TabPage3.TabIndex = 2
Me.TabPage3.UseVisualStyleBackColor = true
Me.TableLayoutPanel3.ColumnCount = 5
Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70!))
Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel3.Controls.Add(Me.dg03_1, 0, 6)
Me.TableLayoutPanel3.Controls.Add(Me.lbl03, 0, 0)
Me.TableLayoutPanel3.Controls.Add(Me._cmd03_0, 1, 1)
Me.TableLayoutPanel3.Controls.Add(Me._cmd03_1, 2, 1)
Me.TableLayoutPanel3.Controls.Add(Me._cmd03_2, 3, 1)
Me.TableLayoutPanel3.Controls.Add(Me._chk03_0, 0, 2)
Me.TableLayoutPanel3.Controls.Add(Me.dg03_0, 0, 3)
Me.TableLayoutPanel3.Controls.Add(Me._cmd03_3, 4, 4)
Me.TableLayoutPanel3.Controls.Add(Me._cmd03_4, 4, 5)
Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
Me.TableLayoutPanel3.RowCount = 7
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.5!))
Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel3.Size = New System.Drawing.Size(836, 485)
Me.TableLayoutPanel3.TabIndex = 142
Me.dg03_1.AllowUserToAddRows = false
Me.dg03_1.AllowUserToDeleteRows = false
Me.dg03_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg03_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column15})
Me.TableLayoutPanel3.SetColumnSpan(Me.dg03_1, 4)
Me.dg03_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg03_1.Location = New System.Drawing.Point(3, 467)
Me.dg03_1.Name = "dg03_1"
Me.dg03_1.ReadOnly = true
Me.dg03_1.Size = New System.Drawing.Size(800, 15)
Me.dg03_1.TabIndex = 146
Me.dg03_1.Visible = false
Me.Column15.HeaderText = "Column15"
Me.Column15.Name = "Column15"
Me.Column15.ReadOnly = true
Me.lbl03.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel3.SetColumnSpan(Me.lbl03, 5)
Me.lbl03.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl03.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl03.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.lbl03.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl03.Location = New System.Drawing.Point(3, 0)
Me.lbl03.Name = "lbl03"
Me.lbl03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl03.Size = New System.Drawing.Size(830, 20)
Me.lbl03.TabIndex = 136
Me.lbl03.Text = "LorvoRo ACC: 03: Selección de campos de la base de datos"
Me._cmd03_0.BackColor = System.Drawing.SystemColors.Control
Me._cmd03_0.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd03_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd03_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd03_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd03_0.Image = CType(resources.GetObject("_cmd03_0.Image"),System.Drawing.Image)
Me._cmd03_0.Location = New System.Drawing.Point(539, 23)
Me._cmd03_0.Name = "_cmd03_0"
Me._cmd03_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd03_0.Size = New System.Drawing.Size(94, 29)
Me._cmd03_0.TabIndex = 139
Me._cmd03_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd03_0.UseVisualStyleBackColor = true
Me._cmd03_1.BackColor = System.Drawing.SystemColors.Control
Me._cmd03_1.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd03_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd03_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd03_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd03_1.Image = CType(resources.GetObject("_cmd03_1.Image"),System.Drawing.Image)
Me._cmd03_1.Location = New System.Drawing.Point(639, 23)
Me._cmd03_1.Name = "_cmd03_1"
Me._cmd03_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd03_1.Size = New System.Drawing.Size(94, 29)
Me._cmd03_1.TabIndex = 140
Me._cmd03_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd03_1.UseVisualStyleBackColor = true
Me._cmd03_2.BackColor = System.Drawing.SystemColors.Control
Me.TableLayoutPanel3.SetColumnSpan(Me._cmd03_2, 2)
Me._cmd03_2.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd03_2.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd03_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd03_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd03_2.Image = CType(resources.GetObject("_cmd03_2.Image"),System.Drawing.Image)
Me._cmd03_2.Location = New System.Drawing.Point(739, 23)
Me._cmd03_2.Name = "_cmd03_2"
Me._cmd03_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd03_2.Size = New System.Drawing.Size(94, 29)
Me._cmd03_2.TabIndex = 141
Me._cmd03_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd03_2.UseVisualStyleBackColor = true
Me._chk03_0.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel3.SetColumnSpan(Me._chk03_0, 5)
Me._chk03_0.Cursor = System.Windows.Forms.Cursors.Default
Me._chk03_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._chk03_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._chk03_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._chk03_0.Location = New System.Drawing.Point(3, 58)
Me._chk03_0.Name = "_chk03_0"
Me._chk03_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chk03_0.Size = New System.Drawing.Size(830, 14)
Me._chk03_0.TabIndex = 142
Me._chk03_0.Text = "t"
Me._chk03_0.UseVisualStyleBackColor = false
Me.dg03_0.AllowUserToAddRows = false
Me.dg03_0.AllowUserToDeleteRows = false
Me.dg03_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg03_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
Me.TableLayoutPanel3.SetColumnSpan(Me.dg03_0, 4)
Me.dg03_0.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg03_0.Location = New System.Drawing.Point(3, 78)
Me.dg03_0.Name = "dg03_0"
Me.dg03_0.ReadOnly = true
Me.dg03_0.RowHeadersVisible = false
Me.TableLayoutPanel3.SetRowSpan(Me.dg03_0, 4)
Me.dg03_0.Size = New System.Drawing.Size(800, 383)
Me.dg03_0.TabIndex = 143
Me.Column8.HeaderText = "Column8"
Me.Column8.Name = "Column8"
Me.Column8.ReadOnly = true
Me.Column9.HeaderText = "Column9"
Me.Column9.Name = "Column9"
Me.Column9.ReadOnly = true
Me.Column10.HeaderText = "Column10"
Me.Column10.Name = "Column10"
Me.Column10.ReadOnly = true
Me.Column11.HeaderText = "Column11"
Me.Column11.Name = "Column11"
Me.Column11.ReadOnly = true
Me.Column12.HeaderText = "Column12"
Me.Column12.Name = "Column12"
Me.Column12.ReadOnly = true
Me.Column13.HeaderText = "Column13"
Me.Column13.Name = "Column13"
Me.Column13.ReadOnly = true
Me.Column14.HeaderText = "Column14"
Me.Column14.Name = "Column14"
Me.Column14.ReadOnly = true
Me._cmd03_3.BackColor = System.Drawing.SystemColors.Control
Me._cmd03_3.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd03_3.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd03_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd03_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd03_3.Image = CType(resources.GetObject("_cmd03_3.Image"),System.Drawing.Image)
Me._cmd03_3.Location = New System.Drawing.Point(809, 201)
Me._cmd03_3.Name = "_cmd03_3"
Me._cmd03_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd03_3.Size = New System.Drawing.Size(24, 24)
Me._cmd03_3.TabIndex = 144
Me._cmd03_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd03_3.UseVisualStyleBackColor = true
Me._cmd03_4.BackColor = System.Drawing.SystemColors.Control
Me._cmd03_4.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd03_4.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd03_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd03_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd03_4.Image = CType(resources.GetObject("_cmd03_4.Image"),System.Drawing.Image)
Me._cmd03_4.Location = New System.Drawing.Point(809, 231)
Me._cmd03_4.Name = "_cmd03_4"
Me._cmd03_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd03_4.Size = New System.Drawing.Size(24, 24)
Me._cmd03_4.TabIndex = 145
Me._cmd03_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd03_4.UseVisualStyleBackColor = true
Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
Me.TabPage2.Location = New System.Drawing.Point(4, 23)
Me.TabPage2.Name = "TabPage2"
Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
Me.TabPage2.Size = New System.Drawing.Size(842, 491)
Me.TabPage2.TabIndex = 1
Me.TabPage2.UseVisualStyleBackColor = true
Me.TableLayoutPanel2.ColumnCount = 3
Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel2.Controls.Add(Me.dg02_0, 0, 3)
Me.TableLayoutPanel2.Controls.Add(Me.lbl02, 0, 0)
Me.TableLayoutPanel2.Controls.Add(Me._cmd02_2, 2, 1)
Me.TableLayoutPanel2.Controls.Add(Me._cmd02_0, 1, 1)
Me.TableLayoutPanel2.Controls.Add(Me.dg02_1, 0, 2)
Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
Me.TableLayoutPanel2.RowCount = 4
Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.56393!))
Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.43607!))
Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel2.Size = New System.Drawing.Size(836, 485)
Me.TableLayoutPanel2.TabIndex = 136
Me.dg02_0.AllowUserToAddRows = false
Me.dg02_0.AllowUserToDeleteRows = false
Me.dg02_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg02_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column6, Me.Column7})
Me.TableLayoutPanel2.SetColumnSpan(Me.dg02_0, 3)
Me.dg02_0.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg02_0.Location = New System.Drawing.Point(3, 467)
Me.dg02_0.Name = "dg02_0"
Me.dg02_0.ReadOnly = true
Me.dg02_0.Size = New System.Drawing.Size(830, 15)
Me.dg02_0.TabIndex = 157
Me.dg02_0.Visible = false
Me.Column5.HeaderText = "Column5"
Me.Column5.Name = "Column5"
Me.Column5.ReadOnly = true
Me.Column6.HeaderText = "Column6"
Me.Column6.Name = "Column6"
Me.Column6.ReadOnly = true
Me.Column7.HeaderText = "Column7"
Me.Column7.Name = "Column7"
Me.Column7.ReadOnly = true
Me.lbl02.AutoEllipsis = true
Me.lbl02.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel2.SetColumnSpan(Me.lbl02, 3)
Me.lbl02.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl02.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl02.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.lbl02.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl02.Location = New System.Drawing.Point(3, 0)
Me.lbl02.Name = "lbl02"
Me.lbl02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl02.Size = New System.Drawing.Size(830, 20)
Me.lbl02.TabIndex = 134
Me.lbl02.Text = "LorvoRo ACC: 02: Selección de tablas o archivos de la base de datos"
Me._cmd02_2.BackColor = System.Drawing.SystemColors.Control
Me._cmd02_2.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd02_2.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd02_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd02_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd02_2.Image = CType(resources.GetObject("_cmd02_2.Image"),System.Drawing.Image)
Me._cmd02_2.Location = New System.Drawing.Point(739, 23)
Me._cmd02_2.Name = "_cmd02_2"
Me._cmd02_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd02_2.Size = New System.Drawing.Size(94, 29)
Me._cmd02_2.TabIndex = 136
Me._cmd02_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd02_2.UseVisualStyleBackColor = true
Me._cmd02_0.BackColor = System.Drawing.SystemColors.Control
Me._cmd02_0.Cursor = System.Windows.Forms.Cursors.Default
Me._cmd02_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmd02_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._cmd02_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._cmd02_0.Image = CType(resources.GetObject("_cmd02_0.Image"),System.Drawing.Image)
Me._cmd02_0.Location = New System.Drawing.Point(639, 23)
Me._cmd02_0.Name = "_cmd02_0"
Me._cmd02_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._cmd02_0.Size = New System.Drawing.Size(94, 29)
Me._cmd02_0.TabIndex = 135
Me._cmd02_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me._cmd02_0.UseVisualStyleBackColor = true
Me.dg02_1.AllowUserToAddRows = false
Me.dg02_1.AllowUserToDeleteRows = false
Me.dg02_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.dg02_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
Me.TableLayoutPanel2.SetColumnSpan(Me.dg02_1, 3)
Me.dg02_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.dg02_1.Location = New System.Drawing.Point(3, 58)
Me.dg02_1.Name = "dg02_1"
Me.dg02_1.ReadOnly = true
Me.dg02_1.RowHeadersVisible = false
Me.TableLayoutPanel2.SetRowSpan(Me.dg02_1, 2)
Me.dg02_1.Size = New System.Drawing.Size(830, 403)
Me.dg02_1.TabIndex = 156
Me.Column1.HeaderText = "Column1"
Me.Column1.Name = "Column1"
Me.Column1.ReadOnly = true
Me.Column2.HeaderText = "Column2"
Me.Column2.Name = "Column2"
Me.Column2.ReadOnly = true
Me.Column3.HeaderText = "Column3"
Me.Column3.Name = "Column3"
Me.Column3.ReadOnly = true
Me.Column4.HeaderText = "Column4"
Me.Column4.Name = "Column4"
Me.Column4.ReadOnly = true
Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
Me.TabPage1.Location = New System.Drawing.Point(4, 23)
Me.TabPage1.Name = "TabPage1"
Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
Me.TabPage1.Size = New System.Drawing.Size(842, 491)
Me.TabPage1.TabIndex = 0
Me.TabPage1.UseVisualStyleBackColor = true
Me.TableLayoutPanel1.ColumnCount = 3
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75!))
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100!))
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_4, 0, 6)
Me.TableLayoutPanel1.Controls.Add(Me.lbl01, 0, 0)
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_0, 0, 1)
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_1, 0, 2)
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_2, 0, 3)
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_3, 0, 4)
Me.TableLayoutPanel1.Controls.Add(Me._lblt01_5, 0, 5)
Me.TableLayoutPanel1.Controls.Add(Me._txt01_0, 1, 1)
Me.TableLayoutPanel1.Controls.Add(Me._cmb01_1, 1, 2)
Me.TableLayoutPanel1.Controls.Add(Me._txt01_2, 1, 3)
Me.TableLayoutPanel1.Controls.Add(Me._cmd01_0, 2, 2)
Me.TableLayoutPanel1.Controls.Add(Me._txt01_3, 1, 4)
Me.TableLayoutPanel1.Controls.Add(Me._txt01_1, 1, 5)
Me.TableLayoutPanel1.Controls.Add(Me._cmd01_1, 2, 5)
Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
Me.TableLayoutPanel1.RowCount = 8
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
Me.TableLayoutPanel1.Size = New System.Drawing.Size(836, 485)
Me.TableLayoutPanel1.TabIndex = 31
Me._lblt01_4.BackColor = System.Drawing.Color.Transparent
Me._lblt01_4.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_4.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_4.Location = New System.Drawing.Point(3, 165)
Me._lblt01_4.Name = "_lblt01_4"
Me._lblt01_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_4.Size = New System.Drawing.Size(178, 25)
Me._lblt01_4.TabIndex = 37
Me._lblt01_4.Text = "Base de datos:"
Me._lblt01_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.lbl01.BackColor = System.Drawing.Color.Transparent
Me.TableLayoutPanel1.SetColumnSpan(Me.lbl01, 3)
Me.lbl01.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl01.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl01.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.lbl01.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl01.Location = New System.Drawing.Point(3, 0)
Me.lbl01.Name = "lbl01"
Me.lbl01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl01.Size = New System.Drawing.Size(830, 20)
Me.lbl01.TabIndex = 31
Me.lbl01.Text = "LorvoRo ACC: 01: Conexión a base de datos fuente"
Me._lblt01_0.BackColor = System.Drawing.Color.Transparent
Me._lblt01_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_0.Location = New System.Drawing.Point(3, 20)
Me._lblt01_0.Name = "_lblt01_0"
Me._lblt01_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_0.Size = New System.Drawing.Size(178, 25)
Me._lblt01_0.TabIndex = 32
Me._lblt01_0.Text = "Nombre del cubo"
Me._lblt01_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me._lblt01_1.BackColor = System.Drawing.Color.Transparent
Me._lblt01_1.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_1.Location = New System.Drawing.Point(3, 45)
Me._lblt01_1.Name = "_lblt01_1"
Me._lblt01_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_1.Size = New System.Drawing.Size(178, 35)
Me._lblt01_1.TabIndex = 33
Me._lblt01_1.Text = "Fuente de datos"
Me._lblt01_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me._lblt01_2.BackColor = System.Drawing.Color.Transparent
Me._lblt01_2.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_2.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_2.Location = New System.Drawing.Point(3, 80)
Me._lblt01_2.Name = "_lblt01_2"
Me._lblt01_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_2.Size = New System.Drawing.Size(178, 25)
Me._lblt01_2.TabIndex = 34
Me._lblt01_2.Text = "Usuario"
Me._lblt01_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me._lblt01_3.BackColor = System.Drawing.Color.Transparent
Me._lblt01_3.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_3.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_3.Location = New System.Drawing.Point(3, 105)
Me._lblt01_3.Name = "_lblt01_3"
Me._lblt01_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_3.Size = New System.Drawing.Size(178, 25)
Me._lblt01_3.TabIndex = 35
Me._lblt01_3.Text = "Contraseña"
Me._lblt01_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me._lblt01_5.BackColor = System.Drawing.Color.Transparent
Me._lblt01_5.Cursor = System.Windows.Forms.Cursors.Default
Me._lblt01_5.Dock = System.Windows.Forms.DockStyle.Fill
Me._lblt01_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._lblt01_5.ForeColor = System.Drawing.SystemColors.ControlText
Me._lblt01_5.Location = New System.Drawing.Point(3, 130)
Me._lblt01_5.Name = "_lblt01_5"
Me._lblt01_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblt01_5.Size = New System.Drawing.Size(178, 35)
Me._lblt01_5.TabIndex = 36
Me._lblt01_5.Text = "OLEDB"
Me._lblt01_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me._txt01_0.AcceptsReturn = true
Me._txt01_0.BackColor = System.Drawing.SystemColors.Window
Me.TableLayoutPanel1.SetColumnSpan(Me._txt01_0, 2)
Me._txt01_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me._txt01_0.Dock = System.Windows.Forms.DockStyle.Fill
Me._txt01_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me._txt01_0.ForeColor = System.Drawing.SystemColors.WindowText
Me._txt01_0.Location = New System.Drawing.Point(187, 23)
Me._txt01_0.MaxLength = 0
Me._txt01_0.Name = "_txt01_0"
Me._txt01_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._txt01_0.Size = New System.Drawing.Size(646, 20)
Me._txt01_0.TabIndex = 38
Me._cmb01_1.BackColor = System.Drawing.SystemColors.Window
Me._cmb01_1.Cursor = System.Windows.Forms.Cursors.Default
Me._cmb01_1.Dock = System.Windows.Forms.DockStyle.Fill
Me._cmb01_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
End Sub
End Class
