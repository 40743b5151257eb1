Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddColumn
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _txt_0 As System.Windows.Forms.TextBox
	Public WithEvents _txt_1 As System.Windows.Forms.TextBox
	Public WithEvents _cmb_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cmd_0 As System.Windows.Forms.Button
	Public WithEvents _cmd_1 As System.Windows.Forms.Button
	Public WithEvents _cmb_0 As System.Windows.Forms.ComboBox
	Public WithEvents _cmb_1 As System.Windows.Forms.ComboBox
	Public WithEvents lblFormula As System.Windows.Forms.Label
	Public WithEvents _lblt_0 As System.Windows.Forms.Label
	Public WithEvents _lblt_1 As System.Windows.Forms.Label
	Public WithEvents _lbli_2 As System.Windows.Forms.Label
	Public WithEvents _lblt_2 As System.Windows.Forms.Label
	Public WithEvents _lbli_0 As System.Windows.Forms.Label
	Public WithEvents cmb As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lbli As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblt As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddColumn))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._txt_0 = New System.Windows.Forms.TextBox
        Me._txt_1 = New System.Windows.Forms.TextBox
        Me._cmb_2 = New System.Windows.Forms.ComboBox
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmb_0 = New System.Windows.Forms.ComboBox
        Me._cmb_1 = New System.Windows.Forms.ComboBox
        Me.lblFormula = New System.Windows.Forms.Label
        Me._lblt_0 = New System.Windows.Forms.Label
        Me._lblt_1 = New System.Windows.Forms.Label
        Me._lbli_2 = New System.Windows.Forms.Label
        Me._lblt_2 = New System.Windows.Forms.Label
        Me._lbli_0 = New System.Windows.Forms.Label
        Me.cmb = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lbli = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblt = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txt = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_txt_0
        '
        Me._txt_0.AcceptsReturn = True
        Me._txt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_0, CType(0, Short))
        Me._txt_0.Location = New System.Drawing.Point(85, 256)
        Me._txt_0.MaxLength = 0
        Me._txt_0.Name = "_txt_0"
        Me._txt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_0.Size = New System.Drawing.Size(509, 20)
        Me._txt_0.TabIndex = 6
        '
        '_txt_1
        '
        Me._txt_1.AcceptsReturn = True
        Me._txt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_1, CType(1, Short))
        Me._txt_1.Location = New System.Drawing.Point(85, 307)
        Me._txt_1.MaxLength = 0
        Me._txt_1.Name = "_txt_1"
        Me._txt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_1.Size = New System.Drawing.Size(509, 20)
        Me._txt_1.TabIndex = 5
        '
        '_cmb_2
        '
        Me._cmb_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_2, CType(2, Short))
        Me._cmb_2.Items.AddRange(New Object() {"Ninguna", "Contar registros", "Suma", "Promedio", "Maximo", "Minimo"})
        Me._cmb_2.Location = New System.Drawing.Point(437, 353)
        Me._cmb_2.Name = "_cmb_2"
        Me._cmb_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_2.Size = New System.Drawing.Size(157, 22)
        Me._cmb_2.TabIndex = 4
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(437, 376)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(77, 25)
        Me._cmd_0.TabIndex = 3
        Me._cmd_0.Text = "Aceptar"
        Me._cmd_0.UseVisualStyleBackColor = False
        '
        '_cmd_1
        '
        Me._cmd_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cmd_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_1, CType(1, Short))
        Me._cmd_1.Location = New System.Drawing.Point(517, 376)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(77, 25)
        Me._cmd_1.TabIndex = 2
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmb_0
        '
        Me._cmb_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_0, CType(0, Short))
        Me._cmb_0.Location = New System.Drawing.Point(85, 284)
        Me._cmb_0.Name = "_cmb_0"
        Me._cmb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_0.Size = New System.Drawing.Size(509, 22)
        Me._cmb_0.TabIndex = 1
        '
        '_cmb_1
        '
        Me._cmb_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_1, CType(1, Short))
        Me._cmb_1.Items.AddRange(New Object() {"Caracter", "Fecha", "Númerico"})
        Me._cmb_1.Location = New System.Drawing.Point(437, 330)
        Me._cmb_1.Name = "_cmb_1"
        Me._cmb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_1.Size = New System.Drawing.Size(157, 22)
        Me._cmb_1.TabIndex = 0
        '
        'lblFormula
        '
        Me.lblFormula.BackColor = System.Drawing.SystemColors.Control
        Me.lblFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormula.Location = New System.Drawing.Point(5, 376)
        Me.lblFormula.Name = "lblFormula"
        Me.lblFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormula.Size = New System.Drawing.Size(289, 25)
        Me.lblFormula.TabIndex = 13
        '
        '_lblt_0
        '
        Me._lblt_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblt.SetIndex(Me._lblt_0, CType(0, Short))
        Me._lblt_0.Location = New System.Drawing.Point(5, 256)
        Me._lblt_0.Name = "_lblt_0"
        Me._lblt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblt_0.Size = New System.Drawing.Size(77, 25)
        Me._lblt_0.TabIndex = 12
        Me._lblt_0.Text = "Texto del campo"
        Me._lblt_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblt_1
        '
        Me._lblt_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblt_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblt.SetIndex(Me._lblt_1, CType(1, Short))
        Me._lblt_1.Location = New System.Drawing.Point(5, 307)
        Me._lblt_1.Name = "_lblt_1"
        Me._lblt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblt_1.Size = New System.Drawing.Size(77, 20)
        Me._lblt_1.TabIndex = 11
        Me._lblt_1.Text = "Alias"
        Me._lblt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbli_2
        '
        Me._lbli_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbli_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbli.SetIndex(Me._lbli_2, CType(2, Short))
        Me._lbli_2.Location = New System.Drawing.Point(5, 353)
        Me._lbli_2.Name = "_lbli_2"
        Me._lbli_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli_2.Size = New System.Drawing.Size(425, 20)
        Me._lbli_2.TabIndex = 10
        Me._lbli_2.Text = "Especifique si este campo a este campo se le va a aplicar una función de agregado"
        Me._lbli_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblt_2
        '
        Me._lblt_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblt_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblt.SetIndex(Me._lblt_2, CType(2, Short))
        Me._lblt_2.Location = New System.Drawing.Point(5, 284)
        Me._lblt_2.Name = "_lblt_2"
        Me._lblt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblt_2.Size = New System.Drawing.Size(77, 20)
        Me._lblt_2.TabIndex = 9
        Me._lblt_2.Text = "Formula"
        Me._lblt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbli_0
        '
        Me._lbli_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbli_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbli.SetIndex(Me._lbli_0, CType(0, Short))
        Me._lbli_0.Location = New System.Drawing.Point(5, 330)
        Me._lbli_0.Name = "_lbli_0"
        Me._lbli_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli_0.Size = New System.Drawing.Size(425, 20)
        Me._lbli_0.TabIndex = 8
        Me._lbli_0.Text = "Especifique el tipo de campo de esta columna"
        Me._lbli_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(586, 238)
        Me.DataGridView1.TabIndex = 14
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'frmAddColumn
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(602, 407)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me._txt_0)
        Me.Controls.Add(Me._txt_1)
        Me.Controls.Add(Me._cmb_2)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmb_0)
        Me.Controls.Add(Me._cmb_1)
        Me.Controls.Add(Me.lblFormula)
        Me.Controls.Add(Me._lblt_0)
        Me.Controls.Add(Me._lblt_1)
        Me.Controls.Add(Me._lbli_2)
        Me.Controls.Add(Me._lblt_2)
        Me.Controls.Add(Me._lbli_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddColumn"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LorvoRo ACC: Agregar columna"
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
