Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMdx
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
	Public WithEvents _txt_0 As System.Windows.Forms.TextBox
	Public WithEvents _txt_1 As System.Windows.Forms.TextBox
	Public WithEvents _cmd_0 As System.Windows.Forms.Button
	Public WithEvents _cmd_1 As System.Windows.Forms.Button
	Public WithEvents _cmd_2 As System.Windows.Forms.Button
	Public WithEvents _cmd_3 As System.Windows.Forms.Button
	Public WithEvents _lbl_0 As System.Windows.Forms.Label
	Public WithEvents _lbl_1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMdx))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._txt_0 = New System.Windows.Forms.TextBox
		Me._txt_1 = New System.Windows.Forms.TextBox
		Me._cmd_0 = New System.Windows.Forms.Button
		Me._cmd_1 = New System.Windows.Forms.Button
		Me._cmd_2 = New System.Windows.Forms.Button
		Me._cmd_3 = New System.Windows.Forms.Button
		Me._lbl_0 = New System.Windows.Forms.Label
		Me._lbl_1 = New System.Windows.Forms.Label
		Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.lbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.txt = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Text = "LorvoRo ACC: Modificar las instrucciones MDX"
		Me.ClientSize = New System.Drawing.Size(601, 440)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Icon = CType(resources.GetObject("frmMdx.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmMdx"
		Me._txt_0.AutoSize = False
		Me._txt_0.Size = New System.Drawing.Size(291, 358)
		Me._txt_0.Location = New System.Drawing.Point(8, 20)
		Me._txt_0.Multiline = True
		Me._txt_0.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me._txt_0.WordWrap = False
		Me._txt_0.TabIndex = 5
		Me._txt_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txt_0.AcceptsReturn = True
		Me._txt_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me._txt_0.BackColor = System.Drawing.SystemColors.Window
		Me._txt_0.CausesValidation = True
		Me._txt_0.Enabled = True
		Me._txt_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txt_0.HideSelection = True
		Me._txt_0.ReadOnly = False
		Me._txt_0.MaxLength = 0
		Me._txt_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt_0.TabStop = True
		Me._txt_0.Visible = True
		Me._txt_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._txt_0.Name = "_txt_0"
		Me._txt_1.AutoSize = False
		Me._txt_1.Size = New System.Drawing.Size(292, 358)
		Me._txt_1.Location = New System.Drawing.Point(302, 20)
		Me._txt_1.Multiline = True
		Me._txt_1.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me._txt_1.WordWrap = False
		Me._txt_1.TabIndex = 4
		Me._txt_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txt_1.AcceptsReturn = True
		Me._txt_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me._txt_1.BackColor = System.Drawing.SystemColors.Window
		Me._txt_1.CausesValidation = True
		Me._txt_1.Enabled = True
		Me._txt_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txt_1.HideSelection = True
		Me._txt_1.ReadOnly = False
		Me._txt_1.MaxLength = 0
		Me._txt_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt_1.TabStop = True
		Me._txt_1.Visible = True
		Me._txt_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._txt_1.Name = "_txt_1"
		Me._cmd_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmd_0.Text = "Modificar"
		Me._cmd_0.Size = New System.Drawing.Size(77, 24)
		Me._cmd_0.Location = New System.Drawing.Point(8, 381)
		Me._cmd_0.TabIndex = 3
		Me._cmd_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_0.CausesValidation = True
		Me._cmd_0.Enabled = True
		Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_0.TabStop = True
		Me._cmd_0.Name = "_cmd_0"
		Me._cmd_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmd_1.Text = "Modificar"
		Me._cmd_1.Size = New System.Drawing.Size(78, 24)
		Me._cmd_1.Location = New System.Drawing.Point(516, 381)
		Me._cmd_1.TabIndex = 2
		Me._cmd_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmd_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_1.CausesValidation = True
		Me._cmd_1.Enabled = True
		Me._cmd_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_1.TabStop = True
		Me._cmd_1.Name = "_cmd_1"
		Me._cmd_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmd_2.Text = "Aceptar"
		Me.AcceptButton = Me._cmd_2
		Me._cmd_2.Size = New System.Drawing.Size(77, 26)
		Me._cmd_2.Location = New System.Drawing.Point(436, 408)
		Me._cmd_2.TabIndex = 1
		Me._cmd_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_2.CausesValidation = True
		Me._cmd_2.Enabled = True
		Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_2.TabStop = True
		Me._cmd_2.Name = "_cmd_2"
		Me._cmd_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelButton = Me._cmd_3
		Me._cmd_3.Text = "Cancelar"
		Me._cmd_3.Size = New System.Drawing.Size(78, 26)
		Me._cmd_3.Location = New System.Drawing.Point(516, 408)
		Me._cmd_3.TabIndex = 0
		Me._cmd_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmd_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_3.CausesValidation = True
		Me._cmd_3.Enabled = True
		Me._cmd_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_3.TabStop = True
		Me._cmd_3.Name = "_cmd_3"
		Me._lbl_0.Text = "Instrucción 'CREATE CUBE':"
		Me._lbl_0.Size = New System.Drawing.Size(291, 17)
		Me._lbl_0.Location = New System.Drawing.Point(8, 0)
		Me._lbl_0.TabIndex = 7
		Me._lbl_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lbl_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
		Me._lbl_0.Enabled = True
		Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl_0.UseMnemonic = True
		Me._lbl_0.Visible = True
		Me._lbl_0.AutoSize = False
		Me._lbl_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._lbl_0.Name = "_lbl_0"
		Me._lbl_1.Text = "Instrucción 'INSERT INTO':"
		Me._lbl_1.Size = New System.Drawing.Size(292, 17)
		Me._lbl_1.Location = New System.Drawing.Point(302, 0)
		Me._lbl_1.TabIndex = 6
		Me._lbl_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lbl_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
		Me._lbl_1.Enabled = True
		Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl_1.UseMnemonic = True
		Me._lbl_1.Visible = True
		Me._lbl_1.AutoSize = False
		Me._lbl_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._lbl_1.Name = "_lbl_1"
		Me.Controls.Add(_txt_0)
		Me.Controls.Add(_txt_1)
		Me.Controls.Add(_cmd_0)
		Me.Controls.Add(_cmd_1)
		Me.Controls.Add(_cmd_2)
		Me.Controls.Add(_cmd_3)
		Me.Controls.Add(_lbl_0)
		Me.Controls.Add(_lbl_1)
		Me.cmd.SetIndex(_cmd_0, CType(0, Short))
		Me.cmd.SetIndex(_cmd_1, CType(1, Short))
		Me.cmd.SetIndex(_cmd_2, CType(2, Short))
		Me.cmd.SetIndex(_cmd_3, CType(3, Short))
		Me.lbl.SetIndex(_lbl_0, CType(0, Short))
		Me.lbl.SetIndex(_lbl_1, CType(1, Short))
		Me.txt.SetIndex(_txt_0, CType(0, Short))
		Me.txt.SetIndex(_txt_1, CType(1, Short))
		CType(Me.txt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
End Class
