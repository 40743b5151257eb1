<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddLevel
    Inherits System.Windows.Forms.Form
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
    Public WithEvents lblDim As System.Windows.Forms.Label
    Public WithEvents _label4_0 As System.Windows.Forms.Label
    Public WithEvents _txt_0 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _txt_1 As System.Windows.Forms.TextBox
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _label4_2 As System.Windows.Forms.Label
    Public WithEvents _cmd_4 As System.Windows.Forms.Button
    Public WithEvents _cmd_5 As System.Windows.Forms.Button
    Public WithEvents _cmd_6 As System.Windows.Forms.Button
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_2 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDim = New System.Windows.Forms.Label
        Me._label4_0 = New System.Windows.Forms.Label
        Me._txt_0 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me._txt_1 = New System.Windows.Forms.TextBox
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._label4_2 = New System.Windows.Forms.Label
        Me._cmd_4 = New System.Windows.Forms.Button
        Me._cmd_5 = New System.Windows.Forms.Button
        Me._cmd_6 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmd_2 = New System.Windows.Forms.Button
        Me.label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txt = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDim
        '
        Me.lblDim.BackColor = System.Drawing.SystemColors.Control
        Me.lblDim.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDim.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDim.Location = New System.Drawing.Point(8, 10)
        Me.lblDim.Name = "lblDim"
        Me.lblDim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDim.Size = New System.Drawing.Size(544, 17)
        Me.lblDim.TabIndex = 0
        Me.lblDim.Text = "lblDim"
        '
        '_label4_0
        '
        Me._label4_0.BackColor = System.Drawing.SystemColors.Control
        Me._label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._label4_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label4.SetIndex(Me._label4_0, CType(0, Short))
        Me._label4_0.Location = New System.Drawing.Point(8, 63)
        Me._label4_0.Name = "_label4_0"
        Me._label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._label4_0.Size = New System.Drawing.Size(148, 17)
        Me._label4_0.TabIndex = 1
        Me._label4_0.Text = "label4"
        Me._label4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_txt_0
        '
        Me._txt_0.AcceptsReturn = True
        Me._txt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_0, CType(0, Short))
        Me._txt_0.Location = New System.Drawing.Point(160, 34)
        Me._txt_0.MaxLength = 0
        Me._txt_0.Name = "_txt_0"
        Me._txt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_0.Size = New System.Drawing.Size(392, 20)
        Me._txt_0.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(148, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_txt_1
        '
        Me._txt_1.AcceptsReturn = True
        Me._txt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_1, CType(1, Short))
        Me._txt_1.Location = New System.Drawing.Point(160, 60)
        Me._txt_1.MaxLength = 0
        Me._txt_1.Name = "_txt_1"
        Me._txt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_1.Size = New System.Drawing.Size(306, 20)
        Me._txt_1.TabIndex = 4
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(472, 58)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(80, 25)
        Me._cmd_0.TabIndex = 5
        Me._cmd_0.Text = "..."
        Me._cmd_0.UseVisualStyleBackColor = False
        '
        '_label4_2
        '
        Me._label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._label4_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label4.SetIndex(Me._label4_2, CType(2, Short))
        Me._label4_2.Location = New System.Drawing.Point(8, 94)
        Me._label4_2.Name = "_label4_2"
        Me._label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._label4_2.Size = New System.Drawing.Size(460, 17)
        Me._label4_2.TabIndex = 6
        Me._label4_2.Text = "label4"
        '
        '_cmd_4
        '
        Me._cmd_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_4, CType(4, Short))
        Me._cmd_4.Location = New System.Drawing.Point(8, 322)
        Me._cmd_4.Name = "_cmd_4"
        Me._cmd_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_4.Size = New System.Drawing.Size(120, 25)
        Me._cmd_4.TabIndex = 7
        Me._cmd_4.Text = "cmd"
        Me._cmd_4.UseVisualStyleBackColor = False
        '
        '_cmd_5
        '
        Me._cmd_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_5, CType(5, Short))
        Me._cmd_5.Location = New System.Drawing.Point(388, 322)
        Me._cmd_5.Name = "_cmd_5"
        Me._cmd_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_5.Size = New System.Drawing.Size(80, 25)
        Me._cmd_5.TabIndex = 8
        Me._cmd_5.Text = "Aceptar"
        Me._cmd_5.UseVisualStyleBackColor = False
        '
        '_cmd_6
        '
        Me._cmd_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cmd_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_6, CType(6, Short))
        Me._cmd_6.Location = New System.Drawing.Point(472, 322)
        Me._cmd_6.Name = "_cmd_6"
        Me._cmd_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_6.Size = New System.Drawing.Size(80, 25)
        Me._cmd_6.TabIndex = 9
        Me._cmd_6.Text = "Cancelar"
        Me._cmd_6.UseVisualStyleBackColor = False
        '
        '_cmd_1
        '
        Me._cmd_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_1, CType(1, Short))
        Me._cmd_1.Location = New System.Drawing.Point(472, 88)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(38, 22)
        Me._cmd_1.TabIndex = 11
        Me._cmd_1.Text = "+"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmd_2
        '
        Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_2, CType(2, Short))
        Me._cmd_2.Location = New System.Drawing.Point(514, 88)
        Me._cmd_2.Name = "_cmd_2"
        Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_2.Size = New System.Drawing.Size(38, 22)
        Me._cmd_2.TabIndex = 12
        Me._cmd_2.Text = "-"
        Me._cmd_2.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 112)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(544, 200)
        Me.DataGridView1.TabIndex = 10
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
        Me.Column5.Visible = False
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'frmAddLevel
        '
        Me.AcceptButton = Me._cmd_5
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_6
        Me.ClientSize = New System.Drawing.Size(560, 357)
        Me.Controls.Add(Me._cmd_2)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me._cmd_6)
        Me.Controls.Add(Me._cmd_5)
        Me.Controls.Add(Me._cmd_4)
        Me.Controls.Add(Me._label4_2)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._txt_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._txt_0)
        Me.Controls.Add(Me._label4_0)
        Me.Controls.Add(Me.lblDim)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddLevel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agregar nivel"
        CType(Me.label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
