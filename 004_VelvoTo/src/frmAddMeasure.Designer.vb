<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAddMeasure
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents _cmd_1 As System.Windows.Forms.Button
	Public WithEvents _cmd_0 As System.Windows.Forms.Button
	Public WithEvents _cmb_0 As System.Windows.Forms.ComboBox
	Public WithEvents _txt_0 As System.Windows.Forms.TextBox
	Public WithEvents _cmb_2 As System.Windows.Forms.ComboBox
	Public WithEvents _chk_0 As System.Windows.Forms.CheckBox
	Public WithEvents _cmb_1 As System.Windows.Forms.ComboBox
	Public WithEvents _lbli_1 As System.Windows.Forms.Label
	Public WithEvents _lblt_0 As System.Windows.Forms.Label
	Public WithEvents _lbli_2 As System.Windows.Forms.Label
	Public WithEvents _lbli_3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddMeasure))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmb_0 = New System.Windows.Forms.ComboBox
        Me._txt_0 = New System.Windows.Forms.TextBox
        Me._cmb_2 = New System.Windows.Forms.ComboBox
        Me._chk_0 = New System.Windows.Forms.CheckBox
        Me._cmb_1 = New System.Windows.Forms.ComboBox
        Me._lbli_1 = New System.Windows.Forms.Label
        Me._lblt_0 = New System.Windows.Forms.Label
        Me._lbli_2 = New System.Windows.Forms.Label
        Me._lbli_3 = New System.Windows.Forms.Label
        Me.chk = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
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
        CType(Me.chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmd_1
        '
        Me._cmd_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cmd_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_1, CType(1, Short))
        Me._cmd_1.Location = New System.Drawing.Point(516, 417)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(78, 25)
        Me._cmd_1.TabIndex = 6
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(436, 417)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(77, 25)
        Me._cmd_0.TabIndex = 5
        Me._cmd_0.Text = "Aceptar"
        Me._cmd_0.UseVisualStyleBackColor = False
        '
        '_cmb_0
        '
        Me._cmb_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_0, CType(0, Short))
        Me._cmb_0.Items.AddRange(New Object() {"Suma", "Contar registros", "Maximo", "Minimo"})
        Me._cmb_0.Location = New System.Drawing.Point(436, 328)
        Me._cmb_0.Name = "_cmb_0"
        Me._cmb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_0.Size = New System.Drawing.Size(158, 22)
        Me._cmb_0.TabIndex = 4
        '
        '_txt_0
        '
        Me._txt_0.AcceptsReturn = True
        Me._txt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_0, CType(0, Short))
        Me._txt_0.Location = New System.Drawing.Point(88, 308)
        Me._txt_0.MaxLength = 0
        Me._txt_0.Name = "_txt_0"
        Me._txt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_0.Size = New System.Drawing.Size(506, 20)
        Me._txt_0.TabIndex = 3
        '
        '_cmb_2
        '
        Me._cmb_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_2, CType(2, Short))
        Me._cmb_2.Items.AddRange(New Object() {"Ignorar", "DBTYPE_I1", "DBTYPE_I2", "DBTYPE_I4", "DBTYPE_I8", "DBTYPE_UI1", "DBTYPE_UI2", "DBTYPE_UI4", "DBTYPE_UI8", "DBTYPE_R4", "DBTYPE_R8", "DBTYPE_CY", "DBTYPE_DECIMAL", "DBTYPE_NUMERIC", "DBTYPE_DATE"})
        Me._cmb_2.Location = New System.Drawing.Point(436, 374)
        Me._cmb_2.Name = "_cmb_2"
        Me._cmb_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_2.Size = New System.Drawing.Size(158, 22)
        Me._cmb_2.TabIndex = 2
        '
        '_chk_0
        '
        Me._chk_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_0, CType(0, Short))
        Me._chk_0.Location = New System.Drawing.Point(402, 397)
        Me._chk_0.Name = "_chk_0"
        Me._chk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_0.Size = New System.Drawing.Size(192, 17)
        Me._chk_0.TabIndex = 1
        Me._chk_0.Text = "Esconder este campo en el cubo"
        Me._chk_0.UseVisualStyleBackColor = False
        '
        '_cmb_1
        '
        Me._cmb_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_1, CType(1, Short))
        Me._cmb_1.Items.AddRange(New Object() {"Default", "0", "0.00", "#,##0", "(#,##0)", "#,##0.00", "(#,##0.00)", "$#,##0", "($#,##0)", "$#,##0.00", "($#,##0.00)", "0%", "00%", "0.00%", "00.00%", "#,##0,.", "(#,##0,.)", "#,##0,.00", "(#,##0,.00)"})
        Me._cmb_1.Location = New System.Drawing.Point(436, 351)
        Me._cmb_1.Name = "_cmb_1"
        Me._cmb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_1.Size = New System.Drawing.Size(158, 22)
        Me._cmb_1.TabIndex = 0
        Me._cmb_1.Text = "cmb"
        '
        '_lbli_1
        '
        Me._lbli_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbli_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbli.SetIndex(Me._lbli_1, CType(1, Short))
        Me._lbli_1.Location = New System.Drawing.Point(8, 328)
        Me._lbli_1.Name = "_lbli_1"
        Me._lbli_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli_1.Size = New System.Drawing.Size(425, 20)
        Me._lbli_1.TabIndex = 11
        Me._lbli_1.Text = "Función de agregado con la que se calculará el campo al crear el cubo"
        Me._lbli_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblt_0
        '
        Me._lblt_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblt.SetIndex(Me._lblt_0, CType(0, Short))
        Me._lblt_0.Location = New System.Drawing.Point(8, 308)
        Me._lblt_0.Name = "_lblt_0"
        Me._lblt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblt_0.Size = New System.Drawing.Size(77, 17)
        Me._lblt_0.TabIndex = 10
        Me._lblt_0.Text = "Nombre"
        Me._lblt_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbli_2
        '
        Me._lbli_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbli_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbli.SetIndex(Me._lbli_2, CType(2, Short))
        Me._lbli_2.Location = New System.Drawing.Point(8, 351)
        Me._lbli_2.Name = "_lbli_2"
        Me._lbli_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli_2.Size = New System.Drawing.Size(425, 20)
        Me._lbli_2.TabIndex = 9
        Me._lbli_2.Text = "Formato de impresión del campo"
        Me._lbli_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbli_3
        '
        Me._lbli_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbli_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbli.SetIndex(Me._lbli_3, CType(3, Short))
        Me._lbli_3.Location = New System.Drawing.Point(8, 374)
        Me._lbli_3.Name = "_lbli_3"
        Me._lbli_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli_3.Size = New System.Drawing.Size(425, 20)
        Me._lbli_3.TabIndex = 8
        Me._lbli_3.Text = "Tipo del campo OLE DB (ignore el campo si no conoce las opciones)"
        Me._lbli_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView1.Location = New System.Drawing.Point(11, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(583, 289)
        Me.DataGridView1.TabIndex = 12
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
        'frmAddMeasure
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(603, 451)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmb_0)
        Me.Controls.Add(Me._txt_0)
        Me.Controls.Add(Me._cmb_2)
        Me.Controls.Add(Me._chk_0)
        Me.Controls.Add(Me._cmb_1)
        Me.Controls.Add(Me._lbli_1)
        Me.Controls.Add(Me._lblt_0)
        Me.Controls.Add(Me._lbli_2)
        Me.Controls.Add(Me._lbli_3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddMeasure"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LorvoRo ACC: Agregar medida al cubo"
        CType(Me.chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chk As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents cmb As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lbli As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblt As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
