<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddProperty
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
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _cmb_0 As System.Windows.Forms.ComboBox
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _chk_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_1 As System.Windows.Forms.CheckBox
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_2 As System.Windows.Forms.Button
    Public WithEvents _txt_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt_1 As System.Windows.Forms.TextBox
    Public WithEvents _txt_2 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._cmb_0 = New System.Windows.Forms.ComboBox
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._chk_0 = New System.Windows.Forms.CheckBox
        Me._chk_1 = New System.Windows.Forms.CheckBox
        Me._cmd_1 = New System.Windows.Forms.Button
        Me._cmd_2 = New System.Windows.Forms.Button
        Me._txt_0 = New System.Windows.Forms.TextBox
        Me._txt_1 = New System.Windows.Forms.TextBox
        Me._txt_2 = New System.Windows.Forms.TextBox
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmb = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.chk = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.txt = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(8, 40)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(158, 17)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "Label1"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(8, 12)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(424, 17)
        Me._Label1_1.TabIndex = 1
        Me._Label1_1.Text = "Label1"
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(352, 36)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(80, 25)
        Me._cmd_0.TabIndex = 2
        Me._cmd_0.Text = "..."
        Me._cmd_0.UseVisualStyleBackColor = False
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(8, 68)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(158, 17)
        Me._Label1_2.TabIndex = 3
        Me._Label1_2.Text = "Label1"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(8, 94)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(158, 17)
        Me._Label1_3.TabIndex = 4
        Me._Label1_3.Text = "Label1"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_cmb_0
        '
        Me._cmb_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_0, CType(0, Short))
        Me._cmb_0.Location = New System.Drawing.Point(170, 91)
        Me._cmb_0.Name = "_cmb_0"
        Me._cmb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_0.Size = New System.Drawing.Size(262, 22)
        Me._cmb_0.TabIndex = 5
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(8, 120)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(158, 17)
        Me._Label1_4.TabIndex = 6
        Me._Label1_4.Text = "Label1"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(8, 142)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(424, 17)
        Me._Label1_5.TabIndex = 7
        Me._Label1_5.Text = "Label1"
        '
        '_chk_0
        '
        Me._chk_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_0, CType(0, Short))
        Me._chk_0.Location = New System.Drawing.Point(16, 166)
        Me._chk_0.Name = "_chk_0"
        Me._chk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_0.Size = New System.Drawing.Size(408, 17)
        Me._chk_0.TabIndex = 8
        Me._chk_0.Text = "chk"
        Me._chk_0.UseVisualStyleBackColor = False
        '
        '_chk_1
        '
        Me._chk_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_1, CType(1, Short))
        Me._chk_1.Location = New System.Drawing.Point(16, 189)
        Me._chk_1.Name = "_chk_1"
        Me._chk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_1.Size = New System.Drawing.Size(408, 17)
        Me._chk_1.TabIndex = 9
        Me._chk_1.Text = "chk"
        Me._chk_1.UseVisualStyleBackColor = False
        '
        '_cmd_1
        '
        Me._cmd_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_1, CType(1, Short))
        Me._cmd_1.Location = New System.Drawing.Point(268, 220)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(80, 25)
        Me._cmd_1.TabIndex = 10
        Me._cmd_1.Text = "Aceptar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        '_cmd_2
        '
        Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cmd_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_2, CType(2, Short))
        Me._cmd_2.Location = New System.Drawing.Point(352, 220)
        Me._cmd_2.Name = "_cmd_2"
        Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_2.Size = New System.Drawing.Size(80, 25)
        Me._cmd_2.TabIndex = 11
        Me._cmd_2.Text = "Cancelar"
        Me._cmd_2.UseVisualStyleBackColor = False
        '
        '_txt_1
        '
        Me._txt_1.AcceptsReturn = True
        Me._txt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_1, CType(1, Short))
        Me._txt_1.Location = New System.Drawing.Point(170, 38)
        Me._txt_1.MaxLength = 0
        Me._txt_1.Name = "_txt_1"
        Me._txt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_1.Size = New System.Drawing.Size(178, 20)
        Me._txt_1.TabIndex = 20
        '
        '_txt_0
        '
        Me._txt_0.AcceptsReturn = True
        Me._txt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_0, CType(0, Short))
        Me._txt_0.Location = New System.Drawing.Point(170, 65)
        Me._txt_0.MaxLength = 0
        Me._txt_0.Name = "_txt_0"
        Me._txt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_0.Size = New System.Drawing.Size(262, 20)
        Me._txt_0.TabIndex = 21
        '
        '_txt_2
        '
        Me._txt_2.AcceptsReturn = True
        Me._txt_2.BackColor = System.Drawing.SystemColors.Window
        Me._txt_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txt_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txt_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt.SetIndex(Me._txt_2, CType(2, Short))
        Me._txt_2.Location = New System.Drawing.Point(170, 117)
        Me._txt_2.MaxLength = 0
        Me._txt_2.Name = "_txt_2"
        Me._txt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt_2.Size = New System.Drawing.Size(262, 20)
        Me._txt_2.TabIndex = 22
        '
        'frmAddProperty
        '
        Me.AcceptButton = Me._cmd_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_2
        Me.ClientSize = New System.Drawing.Size(440, 255)
        Me.Controls.Add(Me._txt_2)
        Me.Controls.Add(Me._txt_0)
        Me.Controls.Add(Me._txt_1)
        Me.Controls.Add(Me._cmd_2)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._chk_1)
        Me.Controls.Add(Me._chk_0)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._cmb_0)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProperty"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agregar propiedad"
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents chk As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents cmb As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents txt As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
End Class
