<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSql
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
	Public WithEvents txtSql As System.Windows.Forms.TextBox
	Public WithEvents _cmdSQL_1 As System.Windows.Forms.Button
	Public WithEvents _cmdSQL_2 As System.Windows.Forms.Button
	Public WithEvents _cmdSQL_3 As System.Windows.Forms.Button
	Public WithEvents cmdSQL As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSql))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSql = New System.Windows.Forms.TextBox()
        Me._cmdSQL_1 = New System.Windows.Forms.Button()
        Me._cmdSQL_2 = New System.Windows.Forms.Button()
        Me._cmdSQL_3 = New System.Windows.Forms.Button()
        Me.cmdSQL = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.cmdSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Text = "LorvoRo ACC: Modificación del SQL"
        Me.ClientSize = New System.Drawing.Size(593, 440)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Icon = CType(resources.GetObject("frmSql.Icon"), System.Drawing.Icon)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmSql"
        Me.txtSql.AutoSize = False
        Me.txtSql.Size = New System.Drawing.Size(586, 406)
        Me.txtSql.Location = New System.Drawing.Point(0, 0)
        Me.txtSql.Multiline = True
        Me.txtSql.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSql.WordWrap = False
        Me.txtSql.TabIndex = 3
        Me.txtSql.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSql.AcceptsReturn = True
        Me.txtSql.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSql.BackColor = System.Drawing.SystemColors.Window
        Me.txtSql.CausesValidation = True
        Me.txtSql.Enabled = True
        Me.txtSql.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSql.HideSelection = True
        Me.txtSql.ReadOnly = False
        Me.txtSql.MaxLength = 0
        Me.txtSql.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSql.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSql.TabStop = True
        Me.txtSql.Visible = True
        Me.txtSql.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSql.Name = "txtSql"
        Me._cmdSQL_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = _cmdSQL_1
        Me._cmdSQL_1.Text = "Cancelar"
        Me._cmdSQL_1.Size = New System.Drawing.Size(77, 25)
        Me._cmdSQL_1.Location = New System.Drawing.Point(349, 409)
        Me._cmdSQL_1.TabIndex = 2
        Me._cmdSQL_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSQL_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSQL_1.CausesValidation = True
        Me._cmdSQL_1.Enabled = True
        Me._cmdSQL_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSQL_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSQL_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSQL_1.TabStop = True
        Me._cmdSQL_1.Name = "_cmdSQL_1"
        Me._cmdSQL_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdSQL_2.Text = "Aplicar"
        Me._cmdSQL_2.Size = New System.Drawing.Size(77, 25)
        Me._cmdSQL_2.Location = New System.Drawing.Point(429, 409)
        Me._cmdSQL_2.TabIndex = 1
        Me._cmdSQL_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSQL_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSQL_2.CausesValidation = True
        Me._cmdSQL_2.Enabled = True
        Me._cmdSQL_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSQL_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSQL_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSQL_2.TabStop = True
        Me._cmdSQL_2.Name = "_cmdSQL_2"
        Me._cmdSQL_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdSQL_3.Text = "Datos"
        Me._cmdSQL_3.Size = New System.Drawing.Size(77, 25)
        Me._cmdSQL_3.Location = New System.Drawing.Point(509, 409)
        Me._cmdSQL_3.TabIndex = 0
        Me._cmdSQL_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSQL_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSQL_3.CausesValidation = True
        Me._cmdSQL_3.Enabled = True
        Me._cmdSQL_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSQL_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSQL_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSQL_3.TabStop = True
        Me._cmdSQL_3.Name = "_cmdSQL_3"
        Me.Controls.Add(txtSql)
        Me.Controls.Add(_cmdSQL_1)
        Me.Controls.Add(_cmdSQL_2)
        Me.Controls.Add(_cmdSQL_3)
        Me.cmdSQL.SetIndex(_cmdSQL_1, CType(1, Short))
        Me.cmdSQL.SetIndex(_cmdSQL_2, CType(2, Short))
        Me.cmdSQL.SetIndex(_cmdSQL_3, CType(3, Short))
        CType(Me.cmdSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
