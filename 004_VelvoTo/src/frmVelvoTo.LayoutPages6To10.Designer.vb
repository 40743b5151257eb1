Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelvoTo))
        Me._cmd10_4.Size = New System.Drawing.Size(24, 24)
        Me._cmd10_4.TabIndex = 147
        Me._cmd10_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd10_4.UseVisualStyleBackColor = False
        Me._cmd10_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_3.Image = CType(resources.GetObject("_cmd10_3.Image"), System.Drawing.Image)
        Me._cmd10_3.Location = New System.Drawing.Point(809, 223)
        Me._cmd10_3.Name = "_cmd10_3"
        Me._cmd10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_3.Size = New System.Drawing.Size(24, 24)
        Me._cmd10_3.TabIndex = 148
        Me._cmd10_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd10_3.UseVisualStyleBackColor = False
        Me.dg10_2.AllowUserToAddRows = False
        Me.dg10_2.AllowUserToDeleteRows = False
        Me.dg10_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg10_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column56, Me.Column57, Me.Column58, Me.Column59, Me.Column60, Me.Column61, Me.Column62, Me.Column63})
        Me.TableLayoutPanel11.SetColumnSpan(Me.dg10_2, 5)
        Me.dg10_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg10_2.Location = New System.Drawing.Point(3, 467)
        Me.dg10_2.Name = "dg10_2"
        Me.dg10_2.ReadOnly = True
        Me.dg10_2.Size = New System.Drawing.Size(800, 15)
        Me.dg10_2.TabIndex = 156
        Me.dg10_2.Visible = False
        Me.Column56.HeaderText = "Column56"
        Me.Column56.Name = "Column56"
        Me.Column56.ReadOnly = True
        Me.Column57.HeaderText = "Column57"
        Me.Column57.Name = "Column57"
        Me.Column57.ReadOnly = True
        Me.Column58.HeaderText = "Column58"
        Me.Column58.Name = "Column58"
        Me.Column58.ReadOnly = True
        Me.Column59.HeaderText = "Column59"
        Me.Column59.Name = "Column59"
        Me.Column59.ReadOnly = True
        Me.Column60.HeaderText = "Column60"
        Me.Column60.Name = "Column60"
        Me.Column60.ReadOnly = True
        Me.Column61.HeaderText = "Column61"
        Me.Column61.Name = "Column61"
        Me.Column61.ReadOnly = True
        Me.Column62.HeaderText = "Column62"
        Me.Column62.Name = "Column62"
        Me.Column62.ReadOnly = True
        Me.Column63.HeaderText = "Column63"
        Me.Column63.Name = "Column63"
        Me.Column63.ReadOnly = True
        Me._cmd10_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_0.Location = New System.Drawing.Point(439, 23)
        Me._cmd10_0.Name = "_cmd10_0"
        Me._cmd10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd10_0.TabIndex = 150
        Me._cmd10_0.Text = "Dimensión"
        Me._cmd10_0.UseVisualStyleBackColor = True
        Me._cmd10_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_2.Location = New System.Drawing.Point(539, 23)
        Me._cmd10_2.Name = "_cmd10_2"
        Me._cmd10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd10_2.TabIndex = 149
        Me._cmd10_2.Text = "Nivel"
        Me._cmd10_2.UseVisualStyleBackColor = True
        Me._cmd10_1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel11.SetColumnSpan(Me._cmd10_1, 2)
        Me._cmd10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_1.Image = CType(resources.GetObject("_cmd10_1.Image"), System.Drawing.Image)
        Me._cmd10_1.Location = New System.Drawing.Point(739, 23)
        Me._cmd10_1.Name = "_cmd10_1"
        Me._cmd10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd10_1.TabIndex = 152
        Me._cmd10_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd10_1.UseVisualStyleBackColor = True
        Me._cmd10_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_5.Image = CType(resources.GetObject("_cmd10_5.Image"), System.Drawing.Image)
        Me._cmd10_5.Location = New System.Drawing.Point(639, 23)
        Me._cmd10_5.Name = "_cmd10_5"
        Me._cmd10_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_5.Size = New System.Drawing.Size(94, 29)
        Me._cmd10_5.TabIndex = 146
        Me._cmd10_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd10_5.UseVisualStyleBackColor = True
        Me.dg10_0.AllowUserToAddRows = False
        Me.dg10_0.AllowUserToDeleteRows = False
        Me.dg10_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg10_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column83, Me.Column84, Me.Column85})
        Me.TableLayoutPanel11.SetColumnSpan(Me.dg10_0, 5)
        Me.dg10_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg10_0.Location = New System.Drawing.Point(3, 58)
        Me.dg10_0.Name = "dg10_0"
        Me.dg10_0.ReadOnly = True
        Me.dg10_0.RowHeadersVisible = False
        Me.TableLayoutPanel11.SetRowSpan(Me.dg10_0, 5)
        Me.dg10_0.Size = New System.Drawing.Size(800, 383)
        Me.dg10_0.TabIndex = 154
        Me.Column83.HeaderText = "Column83"
        Me.Column83.Name = "Column83"
        Me.Column83.ReadOnly = True
        Me.Column84.HeaderText = "Column84"
        Me.Column84.Name = "Column84"
        Me.Column84.ReadOnly = True
        Me.Column85.HeaderText = "Column85"
        Me.Column85.Name = "Column85"
        Me.Column85.ReadOnly = True
        Me.dg10_1.AllowUserToAddRows = False
        Me.dg10_1.AllowUserToDeleteRows = False
        Me.dg10_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg10_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column64, Me.Column65, Me.Column66, Me.Column67, Me.Column68, Me.Column69, Me.Column70, Me.Column71, Me.Column72, Me.Column73, Me.Column74, Me.Column75, Me.Column76, Me.Column77, Me.Column78, Me.Column79, Me.Column80, Me.Column81, Me.Column82})
        Me.TableLayoutPanel11.SetColumnSpan(Me.dg10_1, 5)
        Me.dg10_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg10_1.Location = New System.Drawing.Point(3, 447)
        Me.dg10_1.Name = "dg10_1"
        Me.dg10_1.ReadOnly = True
        Me.dg10_1.Size = New System.Drawing.Size(800, 14)
        Me.dg10_1.TabIndex = 155
        Me.dg10_1.Visible = False
        Me.Column64.HeaderText = "Column64"
        Me.Column64.Name = "Column64"
        Me.Column64.ReadOnly = True
        Me.Column65.HeaderText = "Column65"
        Me.Column65.Name = "Column65"
        Me.Column65.ReadOnly = True
        Me.Column66.HeaderText = "Column66"
        Me.Column66.Name = "Column66"
        Me.Column66.ReadOnly = True
        Me.Column67.HeaderText = "Column67"
        Me.Column67.Name = "Column67"
        Me.Column67.ReadOnly = True
        Me.Column68.HeaderText = "Column68"
        Me.Column68.Name = "Column68"
        Me.Column68.ReadOnly = True
        Me.Column69.HeaderText = "Column69"
        Me.Column69.Name = "Column69"
        Me.Column69.ReadOnly = True
        Me.Column70.HeaderText = "Column70"
        Me.Column70.Name = "Column70"
        Me.Column70.ReadOnly = True
        Me.Column71.HeaderText = "Column71"
        Me.Column71.Name = "Column71"
        Me.Column71.ReadOnly = True
        Me.Column72.HeaderText = "Column72"
        Me.Column72.Name = "Column72"
        Me.Column72.ReadOnly = True
        Me.Column73.HeaderText = "Column73"
        Me.Column73.Name = "Column73"
        Me.Column73.ReadOnly = True
        Me.Column74.HeaderText = "Column74"
        Me.Column74.Name = "Column74"
        Me.Column74.ReadOnly = True
        Me.Column75.HeaderText = "Column75"
        Me.Column75.Name = "Column75"
        Me.Column75.ReadOnly = True
        Me.Column76.HeaderText = "Column76"
        Me.Column76.Name = "Column76"
        Me.Column76.ReadOnly = True
        Me.Column77.HeaderText = "Column77"
        Me.Column77.Name = "Column77"
        Me.Column77.ReadOnly = True
        Me.Column78.HeaderText = "Column78"
        Me.Column78.Name = "Column78"
        Me.Column78.ReadOnly = True
        Me.Column79.HeaderText = "Column79"
        Me.Column79.Name = "Column79"
        Me.Column79.ReadOnly = True
        Me.Column80.HeaderText = "Column80"
        Me.Column80.Name = "Column80"
        Me.Column80.ReadOnly = True
        Me.Column81.HeaderText = "Column81"
        Me.Column81.Name = "Column81"
        Me.Column81.ReadOnly = True
        Me.Column82.HeaderText = "Column82"
        Me.Column82.Name = "Column82"
        Me.Column82.ReadOnly = True
        Me.TabPage9.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage9.Location = New System.Drawing.Point(4, 23)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(842, 491)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.TableLayoutPanel9.ColumnCount = 5
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.lbl09, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me._cmd09_4, 4, 4)
        Me.TableLayoutPanel9.Controls.Add(Me._cmd09_3, 4, 3)
        Me.TableLayoutPanel9.Controls.Add(Me._cmd09_0, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me._cmd09_1, 2, 1)
        Me.TableLayoutPanel9.Controls.Add(Me._cmd09_2, 3, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.dg09_0, 0, 2)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 6
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.5!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel9.TabIndex = 150
        Me.lbl09.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel9.SetColumnSpan(Me.lbl09, 5)
        Me.lbl09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl09.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl09.Location = New System.Drawing.Point(3, 0)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl09.Size = New System.Drawing.Size(830, 20)
        Me.lbl09.TabIndex = 149
        Me.lbl09.Text = "LorvoRo ACC: 09: Creación de la dimensión de medidas del cubo."
        Me._cmd09_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd09_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd09_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd09_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd09_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd09_4.Image = CType(resources.GetObject("_cmd09_4.Image"), System.Drawing.Image)
        Me._cmd09_4.Location = New System.Drawing.Point(809, 226)
        Me._cmd09_4.Name = "_cmd09_4"
        Me._cmd09_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd09_4.Size = New System.Drawing.Size(24, 24)
        Me._cmd09_4.TabIndex = 143
        Me._cmd09_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd09_4.UseVisualStyleBackColor = True
        Me._cmd09_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd09_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd09_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd09_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd09_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd09_3.Image = CType(resources.GetObject("_cmd09_3.Image"), System.Drawing.Image)
        Me._cmd09_3.Location = New System.Drawing.Point(809, 196)
        Me._cmd09_3.Name = "_cmd09_3"
        Me._cmd09_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd09_3.Size = New System.Drawing.Size(24, 24)
        Me._cmd09_3.TabIndex = 144
        Me._cmd09_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd09_3.UseVisualStyleBackColor = True
        Me._cmd09_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd09_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd09_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd09_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd09_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd09_0.Image = CType(resources.GetObject("_cmd09_0.Image"), System.Drawing.Image)
        Me._cmd09_0.Location = New System.Drawing.Point(539, 23)
        Me._cmd09_0.Name = "_cmd09_0"
        Me._cmd09_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd09_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd09_0.TabIndex = 150
        Me._cmd09_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd09_0.UseVisualStyleBackColor = True
        Me._cmd09_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd09_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd09_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd09_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd09_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd09_1.Image = CType(resources.GetObject("_cmd09_1.Image"), System.Drawing.Image)
        Me._cmd09_1.Location = New System.Drawing.Point(639, 23)
        Me._cmd09_1.Name = "_cmd09_1"
        Me._cmd09_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd09_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd09_1.TabIndex = 151
        Me._cmd09_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd09_1.UseVisualStyleBackColor = True
        Me._cmd09_2.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel9.SetColumnSpan(Me._cmd09_2, 2)
        Me._cmd09_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd09_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd09_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd09_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd09_2.Image = CType(resources.GetObject("_cmd09_2.Image"), System.Drawing.Image)
        Me._cmd09_2.Location = New System.Drawing.Point(739, 23)
        Me._cmd09_2.Name = "_cmd09_2"
        Me._cmd09_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd09_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd09_2.TabIndex = 152
        Me._cmd09_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd09_2.UseVisualStyleBackColor = True
        Me.dg09_0.AllowUserToAddRows = False
        Me.dg09_0.AllowUserToDeleteRows = False
        Me.dg09_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg09_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column49, Me.Column50, Me.Column51, Me.Column52, Me.Column53, Me.Column54, Me.Column55})
        Me.TableLayoutPanel9.SetColumnSpan(Me.dg09_0, 4)
        Me.dg09_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg09_0.Location = New System.Drawing.Point(3, 58)
        Me.dg09_0.Name = "dg09_0"
        Me.dg09_0.RowHeadersVisible = False
        Me.TableLayoutPanel9.SetRowSpan(Me.dg09_0, 4)
        Me.dg09_0.Size = New System.Drawing.Size(800, 424)
        Me.dg09_0.TabIndex = 153
        Me.Column49.HeaderText = "Column49"
        Me.Column49.Name = "Column49"
        Me.Column49.ReadOnly = True
        Me.Column50.HeaderText = "Column50"
        Me.Column50.Name = "Column50"
        Me.Column50.ReadOnly = True
        Me.Column51.HeaderText = "Column51"
        Me.Column51.Name = "Column51"
        Me.Column51.ReadOnly = True
        Me.Column52.HeaderText = "Column52"
        Me.Column52.Name = "Column52"
        Me.Column52.ReadOnly = True
        Me.Column53.HeaderText = "Column53"
        Me.Column53.Name = "Column53"
        Me.Column53.ReadOnly = True
        Me.Column54.HeaderText = "Column54"
        Me.Column54.Name = "Column54"
        Me.Column54.ReadOnly = True
        Me.Column55.HeaderText = "Column55"
        Me.Column55.Name = "Column55"
        Me.Column55.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(842, 491)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lbl08, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me._cmd08_4, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me._cmd08_3, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me._lbli08_2, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me._cmd08_2, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me._cmd08_0, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me._lbli08_1, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me._lbli08_4, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me._cmd08_1, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me._lbli08_3, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me._lbli08_0, 0, 2)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 7
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel8.TabIndex = 83
        Me.lbl08.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel8.SetColumnSpan(Me.lbl08, 2)
        Me.lbl08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl08.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl08.Location = New System.Drawing.Point(3, 0)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl08.Size = New System.Drawing.Size(830, 20)
        Me.lbl08.TabIndex = 83
        Me.lbl08.Text = "LorvoRo ACC: 08: Modificación opcional de la consulta a la base de datos."
        Me._cmd08_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd08_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd08_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd08_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd08_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd08_4.Location = New System.Drawing.Point(739, 163)
        Me._cmd08_4.Name = "_cmd08_4"
        Me._cmd08_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd08_4.Size = New System.Drawing.Size(94, 29)
        Me._cmd08_4.TabIndex = 72
        Me._cmd08_4.Text = "Guardar"
        Me._cmd08_4.UseVisualStyleBackColor = True
        Me._cmd08_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd08_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd08_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd08_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd08_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd08_3.Location = New System.Drawing.Point(739, 128)
        Me._cmd08_3.Name = "_cmd08_3"
        Me._cmd08_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd08_3.Size = New System.Drawing.Size(94, 29)
        Me._cmd08_3.TabIndex = 73
        Me._cmd08_3.Text = "SQL"
        Me._cmd08_3.UseVisualStyleBackColor = True
        Me._lbli08_2.BackColor = System.Drawing.Color.Transparent
        Me._lbli08_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli08_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli08_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli08_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli08_2.Location = New System.Drawing.Point(3, 160)
        Me._lbli08_2.Name = "_lbli08_2"
        Me._lbli08_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli08_2.Size = New System.Drawing.Size(730, 35)
        Me._lbli08_2.TabIndex = 77
        Me._lbli08_2.Text = "Si usted desea salvar su consulta, oprima el botón 'Guardar'"
        Me._lbli08_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._cmd08_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd08_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd08_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd08_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd08_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd08_2.Location = New System.Drawing.Point(739, 93)
        Me._cmd08_2.Name = "_cmd08_2"
        Me._cmd08_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd08_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd08_2.TabIndex = 74
        Me._cmd08_2.Text = "Generar"
        Me._cmd08_2.UseVisualStyleBackColor = True
        Me._cmd08_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd08_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd08_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd08_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd08_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd08_0.Location = New System.Drawing.Point(739, 23)
        Me._cmd08_0.Name = "_cmd08_0"
        Me._cmd08_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd08_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd08_0.TabIndex = 84
        Me._cmd08_0.Text = "Preguntas"
        Me._cmd08_0.UseVisualStyleBackColor = True
        Me._lbli08_1.BackColor = System.Drawing.Color.Transparent
        Me._lbli08_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli08_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli08_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli08_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli08_1.Location = New System.Drawing.Point(3, 125)
        Me._lbli08_1.Name = "_lbli08_1"
        Me._lbli08_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli08_1.Size = New System.Drawing.Size(730, 35)
        Me._lbli08_1.TabIndex = 78
        Me._lbli08_1.Text = "Si usted desea modificar la consulta de SQL generada manualmente, oprima el botón " & _
            "'SQL'"
        Me._lbli08_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._lbli08_4.BackColor = System.Drawing.Color.Transparent
        Me._lbli08_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli08_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli08_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli08_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli08_4.Location = New System.Drawing.Point(3, 20)
        Me._lbli08_4.Name = "_lbli08_4"
        Me._lbli08_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli08_4.Size = New System.Drawing.Size(730, 35)
        Me._lbli08_4.TabIndex = 85
        Me._lbli08_4.Text = "Pantalla de respuesta de a las preguntas"
        Me._lbli08_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._cmd08_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd08_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd08_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd08_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd08_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd08_1.Location = New System.Drawing.Point(739, 58)
        Me._cmd08_1.Name = "_cmd08_1"
        Me._cmd08_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd08_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd08_1.TabIndex = 86
        Me._cmd08_1.Text = "Ver datos"
        Me._cmd08_1.UseVisualStyleBackColor = True
        Me._lbli08_3.BackColor = System.Drawing.Color.Transparent
        Me._lbli08_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli08_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli08_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli08_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli08_3.Location = New System.Drawing.Point(3, 90)
        Me._lbli08_3.Name = "_lbli08_3"
        Me._lbli08_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli08_3.Size = New System.Drawing.Size(730, 35)
        Me._lbli08_3.TabIndex = 79
        Me._lbli08_3.Text = "Si usted desea generar la consulta que ha definido, oprima el botón 'Generar'"
        Me._lbli08_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._lbli08_0.BackColor = System.Drawing.Color.Transparent
        Me._lbli08_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli08_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli08_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli08_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli08_0.Location = New System.Drawing.Point(3, 55)
        Me._lbli08_0.Name = "_lbli08_0"
        Me._lbli08_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli08_0.Size = New System.Drawing.Size(730, 35)
        Me._lbli08_0.TabIndex = 87
        Me._lbli08_0.Text = "Si usted desea ver los datos de la consulta que definió, oprima el botón 'Ver dato" & _
            "s'"
        Me._lbli08_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(842, 491)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lbl07, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me._cmd07_0, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me._cmd07_1, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me._cmd07_2, 3, 3)
        Me.TableLayoutPanel7.Controls.Add(Me._cmd07_3, 3, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.dg07_0, 0, 2)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 6
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.5!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel7.TabIndex = 148
        Me.lbl07.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel7.SetColumnSpan(Me.lbl07, 4)
        Me.lbl07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl07.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl07.Location = New System.Drawing.Point(3, 0)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl07.Size = New System.Drawing.Size(830, 20)
        Me.lbl07.TabIndex = 147
        Me.lbl07.Text = "LorvoRo ACC: 07: Selección de campos para ordenar la consulta."
        Me._cmd07_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd07_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd07_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd07_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd07_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd07_0.Image = CType(resources.GetObject("_cmd07_0.Image"), System.Drawing.Image)
        Me._cmd07_0.Location = New System.Drawing.Point(639, 23)
        Me._cmd07_0.Name = "_cmd07_0"
        Me._cmd07_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd07_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd07_0.TabIndex = 148
        Me._cmd07_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd07_0.UseVisualStyleBackColor = True
        Me._cmd07_1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel7.SetColumnSpan(Me._cmd07_1, 2)
        Me._cmd07_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd07_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd07_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd07_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd07_1.Image = CType(resources.GetObject("_cmd07_1.Image"), System.Drawing.Image)
        Me._cmd07_1.Location = New System.Drawing.Point(739, 23)
        Me._cmd07_1.Name = "_cmd07_1"
        Me._cmd07_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd07_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd07_1.TabIndex = 149
        Me._cmd07_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd07_1.UseVisualStyleBackColor = True
        Me._cmd07_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd07_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd07_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd07_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd07_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd07_2.Image = CType(resources.GetObject("_cmd07_2.Image"), System.Drawing.Image)
        Me._cmd07_2.Location = New System.Drawing.Point(809, 196)
        Me._cmd07_2.Name = "_cmd07_2"
        Me._cmd07_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd07_2.Size = New System.Drawing.Size(24, 24)
        Me._cmd07_2.TabIndex = 150
        Me._cmd07_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd07_2.UseVisualStyleBackColor = True
        Me._cmd07_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd07_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd07_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd07_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd07_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd07_3.Image = CType(resources.GetObject("_cmd07_3.Image"), System.Drawing.Image)
        Me._cmd07_3.Location = New System.Drawing.Point(809, 226)
        Me._cmd07_3.Name = "_cmd07_3"
        Me._cmd07_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd07_3.Size = New System.Drawing.Size(24, 24)
        Me._cmd07_3.TabIndex = 151
        Me._cmd07_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd07_3.UseVisualStyleBackColor = True
        Me.dg07_0.AllowUserToAddRows = False
        Me.dg07_0.AllowUserToDeleteRows = False
        Me.dg07_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg07_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column42, Me.Column43, Me.Column44, Me.Column45, Me.Column46, Me.Column47, Me.Column48})
        Me.TableLayoutPanel7.SetColumnSpan(Me.dg07_0, 3)
        Me.dg07_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg07_0.Location = New System.Drawing.Point(3, 58)
        Me.dg07_0.Name = "dg07_0"
        Me.dg07_0.ReadOnly = True
        Me.dg07_0.RowHeadersVisible = False
        Me.TableLayoutPanel7.SetRowSpan(Me.dg07_0, 4)
        Me.dg07_0.Size = New System.Drawing.Size(800, 424)
        Me.dg07_0.TabIndex = 152
        Me.Column42.HeaderText = "Column42"
        Me.Column42.Name = "Column42"
        Me.Column42.ReadOnly = True
        Me.Column43.HeaderText = "Column43"
        Me.Column43.Name = "Column43"
        Me.Column43.ReadOnly = True
        Me.Column44.HeaderText = "Column44"
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        Me.Column45.HeaderText = "Column45"
        Me.Column45.Name = "Column45"
        Me.Column45.ReadOnly = True
        Me.Column46.HeaderText = "Column46"
        Me.Column46.Name = "Column46"
        Me.Column46.ReadOnly = True
        Me.Column47.HeaderText = "Column47"
        Me.Column47.Name = "Column47"
        Me.Column47.ReadOnly = True
        Me.Column48.HeaderText = "Column48"
        Me.Column48.Name = "Column48"
        Me.Column48.ReadOnly = True
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(842, 491)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.dg06_0, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lbl06, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me._cmd06_0, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me._cmd06_1, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me._cmd06_2, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me._lbli06_0, 0, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel6.TabIndex = 147
        Me.dg06_0.AllowUserToAddRows = False
        Me.dg06_0.AllowUserToDeleteRows = False
        Me.dg06_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg06_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column34, Me.Column41, Me.Column35, Me.Column36, Me.Column37, Me.Column38, Me.Column39, Me.Column40})
        Me.TableLayoutPanel6.SetColumnSpan(Me.dg06_0, 4)
        Me.dg06_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg06_0.Location = New System.Drawing.Point(3, 78)
        Me.dg06_0.Name = "dg06_0"
        Me.dg06_0.RowHeadersVisible = False
        Me.dg06_0.Size = New System.Drawing.Size(830, 404)
        Me.dg06_0.TabIndex = 151
        Me.Column34.HeaderText = "Column34"
        Me.Column34.Name = "Column34"
        Me.Column34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column41.HeaderText = "Column41"
        Me.Column41.Name = "Column41"
        Me.Column41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column35.HeaderText = "Column35"
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        Me.Column36.HeaderText = "Column36"
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        Me.Column37.HeaderText = "Column37"
        Me.Column37.Name = "Column37"
        Me.Column37.ReadOnly = True
        Me.Column38.HeaderText = "Column38"
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        Me.Column39.HeaderText = "Column39"
        Me.Column39.Name = "Column39"
        Me.Column39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column40.HeaderText = "Column40"
        Me.Column40.Name = "Column40"
        Me.Column40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.lbl06.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel6.SetColumnSpan(Me.lbl06, 4)
        Me.lbl06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl06.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl06.Location = New System.Drawing.Point(3, 0)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl06.Size = New System.Drawing.Size(830, 20)
        Me.lbl06.TabIndex = 146
        Me.lbl06.Text = "LorvoRo ACC: 06: Creación de criterios de selección de registros."
        Me._cmd06_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd06_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd06_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd06_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd06_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd06_0.Image = CType(resources.GetObject("_cmd06_0.Image"), System.Drawing.Image)
        Me._cmd06_0.Location = New System.Drawing.Point(539, 23)
        Me._cmd06_0.Name = "_cmd06_0"
        Me._cmd06_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd06_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd06_0.TabIndex = 147
        Me._cmd06_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd06_0.UseVisualStyleBackColor = True
        Me._cmd06_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd06_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd06_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd06_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd06_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd06_1.Image = CType(resources.GetObject("_cmd06_1.Image"), System.Drawing.Image)
        Me._cmd06_1.Location = New System.Drawing.Point(639, 23)
        Me._cmd06_1.Name = "_cmd06_1"
        Me._cmd06_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd06_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd06_1.TabIndex = 148
        Me._cmd06_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd06_1.UseVisualStyleBackColor = True
        Me._cmd06_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd06_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd06_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd06_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd06_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd06_2.Image = CType(resources.GetObject("_cmd06_2.Image"), System.Drawing.Image)
        Me._cmd06_2.Location = New System.Drawing.Point(739, 23)
        Me._cmd06_2.Name = "_cmd06_2"
        Me._cmd06_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd06_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd06_2.TabIndex = 149
        Me._cmd06_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd06_2.UseVisualStyleBackColor = True
        Me._lbli06_0.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel6.SetColumnSpan(Me._lbli06_0, 4)
        Me._lbli06_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli06_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbli06_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli06_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli06_0.Location = New System.Drawing.Point(3, 55)
        Me._lbli06_0.Name = "_lbli06_0"
        Me._lbli06_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli06_0.Size = New System.Drawing.Size(830, 20)
        Me._lbli06_0.TabIndex = 150
        Me._lbli06_0.Text = "Puede modificar los paréntesis y los criterios de juntar criterios."
        Me._lbli06_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
    End Sub
End Class
