<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrompts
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
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_2 As System.Windows.Forms.Button
    Public WithEvents chkVerify As System.Windows.Forms.CheckBox
    Public dlgSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents _lblArch_0 As System.Windows.Forms.Label
    Public WithEvents _lblArch_1 As System.Windows.Forms.Label
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblArch As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrompts))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmd_2 = New System.Windows.Forms.Button
        Me.chkVerify = New System.Windows.Forms.CheckBox
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me._lblArch_0 = New System.Windows.Forms.Label
        Me._lblArch_1 = New System.Windows.Forms.Label
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblArch = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(273, 180)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(69, 23)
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
        Me._cmd_1.Location = New System.Drawing.Point(345, 180)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(69, 23)
        Me._cmd_1.TabIndex = 2
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmd_2
        '
        Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_2, CType(2, Short))
        Me._cmd_2.Location = New System.Drawing.Point(345, 154)
        Me._cmd_2.Name = "_cmd_2"
        Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_2.Size = New System.Drawing.Size(69, 23)
        Me._cmd_2.TabIndex = 1
        Me._cmd_2.Text = "Escoger"
        Me._cmd_2.UseVisualStyleBackColor = False
        '
        'chkVerify
        '
        Me.chkVerify.BackColor = System.Drawing.SystemColors.Control
        Me.chkVerify.Checked = True
        Me.chkVerify.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVerify.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVerify.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVerify.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVerify.Location = New System.Drawing.Point(71, 180)
        Me.chkVerify.Name = "chkVerify"
        Me.chkVerify.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVerify.Size = New System.Drawing.Size(199, 23)
        Me.chkVerify.TabIndex = 0
        Me.chkVerify.Text = "Verificar respuestas"
        Me.chkVerify.UseVisualStyleBackColor = False
        '
        '_lblArch_0
        '
        Me._lblArch_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblArch_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblArch_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblArch_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArch.SetIndex(Me._lblArch_0, CType(0, Short))
        Me._lblArch_0.Location = New System.Drawing.Point(5, 154)
        Me._lblArch_0.Name = "_lblArch_0"
        Me._lblArch_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblArch_0.Size = New System.Drawing.Size(63, 49)
        Me._lblArch_0.TabIndex = 6
        Me._lblArch_0.Text = "Archivo"
        Me._lblArch_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblArch_1
        '
        Me._lblArch_1.BackColor = System.Drawing.SystemColors.Window
        Me._lblArch_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblArch_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblArch_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblArch_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArch.SetIndex(Me._lblArch_1, CType(1, Short))
        Me._lblArch_1.Location = New System.Drawing.Point(71, 154)
        Me._lblArch_1.Name = "_lblArch_1"
        Me._lblArch_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblArch_1.Size = New System.Drawing.Size(271, 23)
        Me._lblArch_1.TabIndex = 5
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = False
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(408, 136)
        Me.DataGridView1.TabIndex = 7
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
        Me.Column3.ReadOnly = False
        '
        'frmPrompts
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(424, 211)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmd_2)
        Me.Controls.Add(Me.chkVerify)
        Me.Controls.Add(Me._lblArch_0)
        Me.Controls.Add(Me._lblArch_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrompts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preguntas"
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
