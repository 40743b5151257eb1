<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCondition
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _cmb_0 As System.Windows.Forms.ComboBox
    Public WithEvents _txt_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt_1 As System.Windows.Forms.TextBox
    Public WithEvents _cmb_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cmb_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    Public WithEvents _cmb_3 As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lblBetween As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents lblFormula As System.Windows.Forms.Label
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents cmb As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCondition))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmb_0 = New System.Windows.Forms.ComboBox
        Me._txt_0 = New System.Windows.Forms.TextBox
        Me._txt_1 = New System.Windows.Forms.TextBox
        Me._cmb_1 = New System.Windows.Forms.ComboBox
        Me._cmb_2 = New System.Windows.Forms.ComboBox
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmb_3 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.lblBetween = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me.lblFormula = New System.Windows.Forms.Label
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cmb = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.txt = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmb_0
        '
        Me._cmb_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_0, CType(0, Short))
        Me._cmb_0.Items.AddRange(New Object() {"Igual (=)", "Diferente (<>)", "Mayor (>)", "Menor (<)", "Mayor o igual (>=)", "Menor o igual (<=)", "Como (like)", "Esta en la lista (in)", "Esta entre (between)", "Esta vacio (is null)"})
        Me._cmb_0.Location = New System.Drawing.Point(437, 285)
        Me._cmb_0.Name = "_cmb_0"
        Me._cmb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_0.Size = New System.Drawing.Size(157, 22)
        Me._cmb_0.TabIndex = 7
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
        Me._txt_1.Location = New System.Drawing.Point(88, 328)
        Me._txt_1.MaxLength = 0
        Me._txt_1.Name = "_txt_1"
        Me._txt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_1.Size = New System.Drawing.Size(506, 20)
        Me._txt_1.TabIndex = 5
        '
        '_cmb_1
        '
        Me._cmb_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_1, CType(1, Short))
        Me._cmb_1.Location = New System.Drawing.Point(88, 348)
        Me._cmb_1.Name = "_cmb_1"
        Me._cmb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_1.Size = New System.Drawing.Size(506, 22)
        Me._cmb_1.TabIndex = 4
        '
        '_cmb_2
        '
        Me._cmb_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_2, CType(2, Short))
        Me._cmb_2.Location = New System.Drawing.Point(88, 371)
        Me._cmb_2.Name = "_cmb_2"
        Me._cmb_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_2.Size = New System.Drawing.Size(506, 22)
        Me._cmb_2.TabIndex = 3
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(437, 417)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(77, 25)
        Me._cmd_0.TabIndex = 2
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
        Me._cmd_1.Location = New System.Drawing.Point(517, 417)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(77, 25)
        Me._cmd_1.TabIndex = 1
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmb_3
        '
        Me._cmb_3.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_3, CType(3, Short))
        Me._cmb_3.Location = New System.Drawing.Point(88, 394)
        Me._cmb_3.Name = "_cmb_3"
        Me._cmb_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_3.Size = New System.Drawing.Size(506, 22)
        Me._cmb_3.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(88, 285)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(346, 20)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Tipo de comparación"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(8, 308)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(77, 17)
        Me._Label2_0.TabIndex = 14
        Me._Label2_0.Text = "Valor 1"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBetween
        '
        Me.lblBetween.BackColor = System.Drawing.SystemColors.Control
        Me.lblBetween.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBetween.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetween.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBetween.Location = New System.Drawing.Point(8, 328)
        Me.lblBetween.Name = "lblBetween"
        Me.lblBetween.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBetween.Size = New System.Drawing.Size(77, 17)
        Me.lblBetween.TabIndex = 13
        Me.lblBetween.Text = "Valor 2"
        Me.lblBetween.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(8, 348)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(77, 20)
        Me._Label2_1.TabIndex = 12
        Me._Label2_1.Text = "Formula"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Location = New System.Drawing.Point(8, 371)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(77, 20)
        Me._Label2_2.TabIndex = 11
        Me._Label2_2.Text = "Preguntas"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(8, 394)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(77, 20)
        Me._Label2_3.TabIndex = 10
        Me._Label2_3.Text = "Campos"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFormula
        '
        Me.lblFormula.BackColor = System.Drawing.SystemColors.Control
        Me.lblFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormula.Location = New System.Drawing.Point(8, 417)
        Me.lblFormula.Name = "lblFormula"
        Me.lblFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormula.Size = New System.Drawing.Size(426, 25)
        Me.lblFormula.TabIndex = 9
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(586, 267)
        Me.DataGridView1.TabIndex = 16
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
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'frmAddCondition
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(601, 448)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me._cmb_0)
        Me.Controls.Add(Me._txt_0)
        Me.Controls.Add(Me._txt_1)
        Me.Controls.Add(Me._cmb_1)
        Me.Controls.Add(Me._cmb_2)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmb_3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.lblBetween)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label2_2)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me.lblFormula)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCondition"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LorvoRo ACC: Agregar condición de busqueda"
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
