<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocale
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLocale))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.LorvoRoLoc1 = New AxLorvoRoLocLib.AxLorvoRoLoc
		CType(Me.LorvoRoLoc1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'LorvoRoLoc1
		'
		Me.LorvoRoLoc1.Enabled = True
		Me.LorvoRoLoc1.Location = New System.Drawing.Point(13, 13)
		Me.LorvoRoLoc1.Name = "LorvoRoLoc1"
		Me.LorvoRoLoc1.OcxState = CType(resources.GetObject("LorvoRoLoc1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.LorvoRoLoc1.Size = New System.Drawing.Size(82, 43)
		Me.LorvoRoLoc1.TabIndex = 0
		'
		'frmLocale
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(171, 100)
		Me.Controls.Add(Me.LorvoRoLoc1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmLocale"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "LorvoRo locale functions form"
		CType(Me.LorvoRoLoc1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents LorvoRoLoc1 As AxLorvoRoLocLib.AxLorvoRoLoc
#End Region

End Class
