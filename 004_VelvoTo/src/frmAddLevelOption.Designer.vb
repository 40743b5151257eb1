<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddLevelOption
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
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Public WithEvents _cmb_0 As System.Windows.Forms.ComboBox
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents _chk_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_4 As System.Windows.Forms.CheckBox
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents _cmb_1 As System.Windows.Forms.ComboBox
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents _cmb_2 As System.Windows.Forms.ComboBox
    Public WithEvents _lbl_7 As System.Windows.Forms.Label
    Public WithEvents _cmd_2 As System.Windows.Forms.Button
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._lbl_0 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._cmb_0 = New System.Windows.Forms.ComboBox
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me._chk_0 = New System.Windows.Forms.CheckBox
        Me._chk_1 = New System.Windows.Forms.CheckBox
        Me._chk_2 = New System.Windows.Forms.CheckBox
        Me._chk_3 = New System.Windows.Forms.CheckBox
        Me._chk_4 = New System.Windows.Forms.CheckBox
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._cmb_1 = New System.Windows.Forms.ComboBox
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._cmb_2 = New System.Windows.Forms.ComboBox
        Me._lbl_7 = New System.Windows.Forms.Label
        Me._cmd_2 = New System.Windows.Forms.Button
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me.lbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cmb = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.chk = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.lbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_0, CType(0, Short))
        Me._lbl_0.Location = New System.Drawing.Point(8, 12)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(444, 17)
        Me._lbl_0.TabIndex = 0
        Me._lbl_0.Text = "lbl"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_1, CType(1, Short))
        Me._lbl_1.Location = New System.Drawing.Point(8, 40)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(178, 17)
        Me._lbl_1.TabIndex = 1
        Me._lbl_1.Text = "lbl"
        Me._lbl_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_cmb_0
        '
        Me._cmb_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_0, CType(0, Short))
        Me._cmb_0.Location = New System.Drawing.Point(190, 37)
        Me._cmb_0.Name = "_cmb_0"
        Me._cmb_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_0.Size = New System.Drawing.Size(262, 22)
        Me._cmb_0.TabIndex = 2
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_2, CType(2, Short))
        Me._lbl_2.Location = New System.Drawing.Point(8, 66)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(178, 17)
        Me._lbl_2.TabIndex = 3
        Me._lbl_2.Text = "lbl"
        Me._lbl_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_3, CType(3, Short))
        Me._lbl_3.Location = New System.Drawing.Point(8, 98)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(444, 17)
        Me._lbl_3.TabIndex = 4
        Me._lbl_3.Text = ""
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_4, CType(4, Short))
        Me._lbl_4.Location = New System.Drawing.Point(8, 287)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(178, 17)
        Me._lbl_4.TabIndex = 5
        Me._lbl_4.Text = "lbl"
        Me._lbl_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_chk_0
        '
        Me._chk_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_0, CType(0, Short))
        Me._chk_0.Location = New System.Drawing.Point(16, 120)
        Me._chk_0.Name = "_chk_0"
        Me._chk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_0.Size = New System.Drawing.Size(428, 17)
        Me._chk_0.TabIndex = 6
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
        Me._chk_1.Location = New System.Drawing.Point(16, 142)
        Me._chk_1.Name = "_chk_1"
        Me._chk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_1.Size = New System.Drawing.Size(428, 17)
        Me._chk_1.TabIndex = 7
        Me._chk_1.Text = "chk"
        Me._chk_1.UseVisualStyleBackColor = False
        '
        '_chk_2
        '
        Me._chk_2.BackColor = System.Drawing.SystemColors.Control
        Me._chk_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_2, CType(2, Short))
        Me._chk_2.Location = New System.Drawing.Point(16, 164)
        Me._chk_2.Name = "_chk_2"
        Me._chk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_2.Size = New System.Drawing.Size(428, 17)
        Me._chk_2.TabIndex = 8
        Me._chk_2.Text = "chk"
        Me._chk_2.UseVisualStyleBackColor = False
        '
        '_chk_3
        '
        Me._chk_3.BackColor = System.Drawing.SystemColors.Control
        Me._chk_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_3, CType(3, Short))
        Me._chk_3.Location = New System.Drawing.Point(16, 186)
        Me._chk_3.Name = "_chk_3"
        Me._chk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_3.Size = New System.Drawing.Size(428, 17)
        Me._chk_3.TabIndex = 9
        Me._chk_3.Text = "chk"
        Me._chk_3.UseVisualStyleBackColor = False
        '
        '_chk_4
        '
        Me._chk_4.BackColor = System.Drawing.SystemColors.Control
        Me._chk_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_4, CType(4, Short))
        Me._chk_4.Location = New System.Drawing.Point(16, 232)
        Me._chk_4.Name = "_chk_4"
        Me._chk_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_4.Size = New System.Drawing.Size(428, 17)
        Me._chk_4.TabIndex = 10
        Me._chk_4.Text = "chk"
        Me._chk_4.UseVisualStyleBackColor = False
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_5, CType(5, Short))
        Me._lbl_5.Location = New System.Drawing.Point(8, 313)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(178, 17)
        Me._lbl_5.TabIndex = 11
        Me._lbl_5.Text = "lbl"
        Me._lbl_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_cmb_1
        '
        Me._cmb_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_1, CType(1, Short))
        Me._cmb_1.Location = New System.Drawing.Point(190, 284)
        Me._cmb_1.Name = "_cmb_1"
        Me._cmb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_1.Size = New System.Drawing.Size(262, 22)
        Me._cmb_1.TabIndex = 12
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_6, CType(6, Short))
        Me._lbl_6.Location = New System.Drawing.Point(8, 212)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(444, 17)
        Me._lbl_6.TabIndex = 13
        Me._lbl_6.Text = "lbl"
        '
        '_cmb_2
        '
        Me._cmb_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmb_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmb_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmb_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmb_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb.SetIndex(Me._cmb_2, CType(2, Short))
        Me._cmb_2.Location = New System.Drawing.Point(190, 310)
        Me._cmb_2.Name = "_cmb_2"
        Me._cmb_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmb_2.Size = New System.Drawing.Size(262, 22)
        Me._cmb_2.TabIndex = 14
        '
        '_lbl_7
        '
        Me._lbl_7.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.SetIndex(Me._lbl_7, CType(7, Short))
        Me._lbl_7.Location = New System.Drawing.Point(8, 262)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(444, 17)
        Me._lbl_7.TabIndex = 15
        Me._lbl_7.Text = "lbl"
        '
        '_cmd_2
        '
        Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_2, CType(2, Short))
        Me._cmd_2.Location = New System.Drawing.Point(190, 61)
        Me._cmd_2.Name = "_cmd_2"
        Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_2.Size = New System.Drawing.Size(262, 25)
        Me._cmd_2.TabIndex = 16
        Me._cmd_2.Text = "cmd"
        Me._cmd_2.UseVisualStyleBackColor = False
        '
        '_cmd_0
        '
        Me._cmd_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_0, CType(0, Short))
        Me._cmd_0.Location = New System.Drawing.Point(288, 350)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(80, 25)
        Me._cmd_0.TabIndex = 17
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
        Me._cmd_1.Location = New System.Drawing.Point(372, 350)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(80, 25)
        Me._cmd_1.TabIndex = 18
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        'frmAddLevelOption
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(460, 385)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmd_2)
        Me.Controls.Add(Me._lbl_7)
        Me.Controls.Add(Me._cmb_2)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me._cmb_1)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._chk_4)
        Me.Controls.Add(Me._chk_3)
        Me.Controls.Add(Me._chk_2)
        Me.Controls.Add(Me._chk_1)
        Me.Controls.Add(Me._chk_0)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._cmb_0)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._lbl_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddLevelOption"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opciones del nivel"
        CType(Me.lbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chk As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents cmb As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region
End Class
