<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSplash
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
	Public WithEvents tmrSplash As System.Windows.Forms.Timer
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents lblWarning As System.Windows.Forms.Label
	Public WithEvents lblVisit As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents lblCopyright As System.Windows.Forms.Label
	Public WithEvents lblweb As System.Windows.Forms.Label
	Public WithEvents lblIssuerProduct As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSplash))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.tmrSplash = New System.Windows.Forms.Timer(components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblVisit = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblweb = New System.Windows.Forms.Label
        Me.lblIssuerProduct = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmSplash
        '
        Me.ControlBox = False
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ClientSize = New System.Drawing.Size(459, 230)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Visible = False
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmSplash"
        '
        'tmrSplash
        '
        Me.tmrSplash.Enabled = False
        Me.tmrSplash.Interval = 1
        '
        'cmdClose
        '
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdClose
        Me.cmdClose.Text = "cmdClose"
        Me.AcceptButton = Me.cmdClose
        Me.cmdClose.Size = New System.Drawing.Size(71, 26)
        Me.cmdClose.Location = New System.Drawing.Point(380, 195)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.CausesValidation = True
        Me.cmdClose.Enabled = True
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.TabStop = True
        Me.cmdClose.Name = "cmdClose"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.SystemColors.Window
        Me.lblWarning.Text = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(209, 41)
        Me.lblWarning.Location = New System.Drawing.Point(200, 104)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarning.Enabled = True
        Me.lblWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWarning.UseMnemonic = True
        Me.lblWarning.Visible = True
        Me.lblWarning.AutoSize = False
        Me.lblWarning.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWarning.Name = "lblWarning"
        '
        'lblVisit
        '
        Me.lblVisit.Text = "lblVisit"
        Me.lblVisit.Size = New System.Drawing.Size(26, 11)
        Me.lblVisit.Location = New System.Drawing.Point(195, 150)
        Me.lblVisit.TabIndex = 5
        Me.lblVisit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVisit.BackColor = System.Drawing.Color.Transparent
        Me.lblVisit.Enabled = True
        Me.lblVisit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVisit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVisit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVisit.UseMnemonic = True
        Me.lblVisit.Visible = True
        Me.lblVisit.AutoSize = False
        Me.lblVisit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVisit.Name = "lblVisit"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Text = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(45, 13)
        Me.lblVersion.Location = New System.Drawing.Point(220, 80)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Tag = "Versión"
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersion.Enabled = True
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.UseMnemonic = True
        Me.lblVersion.Visible = True
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVersion.Name = "lblVersion"
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Text = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(250, 32)
        Me.lblCopyright.Location = New System.Drawing.Point(195, 165)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Tag = "Copyright"
        Me.lblCopyright.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCopyright.Enabled = True
        Me.lblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright.UseMnemonic = True
        Me.lblCopyright.Visible = True
        Me.lblCopyright.AutoSize = False
        Me.lblCopyright.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCopyright.Name = "lblCopyright"
        '
        'lblweb
        '
        Me.lblweb.Text = "lblweb"
        Me.lblweb.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblweb.ForeColor = System.Drawing.Color.Blue
        Me.lblweb.Size = New System.Drawing.Size(223, 17)
        Me.lblweb.Location = New System.Drawing.Point(225, 150)
        Me.lblweb.TabIndex = 2
        Me.lblweb.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblweb.BackColor = System.Drawing.Color.Transparent
        Me.lblweb.Enabled = True
        Me.lblweb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblweb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblweb.UseMnemonic = True
        Me.lblweb.Visible = True
        Me.lblweb.AutoSize = False
        Me.lblweb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblweb.Name = "lblweb"
        '
        'lblIssuerProduct
        '
        Me.lblIssuerProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblIssuerProduct.Text = "lblIssuerProduct"
        Me.lblIssuerProduct.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIssuerProduct.ForeColor = System.Drawing.Color.Black
        Me.lblIssuerProduct.Size = New System.Drawing.Size(175, 27)
        Me.lblIssuerProduct.Location = New System.Drawing.Point(220, 50)
        Me.lblIssuerProduct.TabIndex = 1
        Me.lblIssuerProduct.Tag = "ProductoOrganización"
        Me.lblIssuerProduct.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIssuerProduct.Enabled = True
        Me.lblIssuerProduct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIssuerProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIssuerProduct.UseMnemonic = True
        Me.lblIssuerProduct.Visible = True
        Me.lblIssuerProduct.AutoSize = True
        Me.lblIssuerProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblIssuerProduct.Name = "lblIssuerProduct"
        '
        'Image1
        '
        Me.Image1.Size = New System.Drawing.Size(409, 231)
        Me.Image1.Location = New System.Drawing.Point(0, 0)
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Enabled = True
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.Image1.Visible = True
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Image1.Name = "Image1"
        '
        'frmSplash
        '
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblVisit)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblweb)
        Me.Controls.Add(Me.lblIssuerProduct)
        Me.Controls.Add(Me.Image1)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
