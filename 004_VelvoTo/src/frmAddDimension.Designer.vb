<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddDimension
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
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtNombre As System.Windows.Forms.TextBox
    Public WithEvents _chk_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_7 As System.Windows.Forms.CheckBox
    Public WithEvents txtNivelTotal As System.Windows.Forms.TextBox
    Public WithEvents _chk_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_6 As System.Windows.Forms.CheckBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_0 As System.Windows.Forms.Label
    Public WithEvents _txtDTim_0 As System.Windows.Forms.TextBox
    Public WithEvents cmdDTim As System.Windows.Forms.Button
    Public WithEvents _lblDTim_1 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_2 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_3 As System.Windows.Forms.Label
    Public WithEvents _chkDTim_0 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_21 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_11 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_1 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_22 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_12 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_2 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_23 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_13 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_3 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_24 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_14 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_4 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_25 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_15 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_5 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_26 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_16 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_6 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_27 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_17 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_7 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_28 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_18 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_8 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_29 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_19 As System.Windows.Forms.TextBox
    Public WithEvents _chkDTim_9 As System.Windows.Forms.CheckBox
    Public WithEvents _txtDTim_30 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtDTim_20 As System.Windows.Forms.TextBox
    Public WithEvents _lblDTim_4 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_5 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_6 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_7 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_8 As System.Windows.Forms.Label
    Public WithEvents _lblDTim_9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _cmd_2 As System.Windows.Forms.Button
    Public WithEvents _cmd_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me._chk_0 = New System.Windows.Forms.CheckBox
        Me._chk_7 = New System.Windows.Forms.CheckBox
        Me.txtNivelTotal = New System.Windows.Forms.TextBox
        Me._chk_1 = New System.Windows.Forms.CheckBox
        Me._chk_2 = New System.Windows.Forms.CheckBox
        Me._chk_3 = New System.Windows.Forms.CheckBox
        Me._chk_4 = New System.Windows.Forms.CheckBox
        Me._chk_5 = New System.Windows.Forms.CheckBox
        Me._chk_6 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me._lblDTim_0 = New System.Windows.Forms.Label
        Me._txtDTim_0 = New System.Windows.Forms.TextBox
        Me.cmdDTim = New System.Windows.Forms.Button
        Me._lblDTim_1 = New System.Windows.Forms.Label
        Me._lblDTim_2 = New System.Windows.Forms.Label
        Me._lblDTim_3 = New System.Windows.Forms.Label
        Me._chkDTim_0 = New System.Windows.Forms.CheckBox
        Me._txtDTim_21 = New System.Windows.Forms.TextBox
        Me._txtDTim_1 = New System.Windows.Forms.TextBox
        Me._txtDTim_11 = New System.Windows.Forms.TextBox
        Me._chkDTim_1 = New System.Windows.Forms.CheckBox
        Me._txtDTim_22 = New System.Windows.Forms.TextBox
        Me._txtDTim_2 = New System.Windows.Forms.TextBox
        Me._txtDTim_12 = New System.Windows.Forms.TextBox
        Me._chkDTim_2 = New System.Windows.Forms.CheckBox
        Me._txtDTim_23 = New System.Windows.Forms.TextBox
        Me._txtDTim_3 = New System.Windows.Forms.TextBox
        Me._txtDTim_13 = New System.Windows.Forms.TextBox
        Me._chkDTim_3 = New System.Windows.Forms.CheckBox
        Me._txtDTim_24 = New System.Windows.Forms.TextBox
        Me._txtDTim_4 = New System.Windows.Forms.TextBox
        Me._txtDTim_14 = New System.Windows.Forms.TextBox
        Me._chkDTim_4 = New System.Windows.Forms.CheckBox
        Me._txtDTim_25 = New System.Windows.Forms.TextBox
        Me._txtDTim_5 = New System.Windows.Forms.TextBox
        Me._txtDTim_15 = New System.Windows.Forms.TextBox
        Me._chkDTim_5 = New System.Windows.Forms.CheckBox
        Me._txtDTim_26 = New System.Windows.Forms.TextBox
        Me._txtDTim_6 = New System.Windows.Forms.TextBox
        Me._txtDTim_16 = New System.Windows.Forms.TextBox
        Me._chkDTim_6 = New System.Windows.Forms.CheckBox
        Me._txtDTim_27 = New System.Windows.Forms.TextBox
        Me._txtDTim_7 = New System.Windows.Forms.TextBox
        Me._txtDTim_17 = New System.Windows.Forms.TextBox
        Me._chkDTim_7 = New System.Windows.Forms.CheckBox
        Me._txtDTim_28 = New System.Windows.Forms.TextBox
        Me._txtDTim_8 = New System.Windows.Forms.TextBox
        Me._txtDTim_18 = New System.Windows.Forms.TextBox
        Me._chkDTim_8 = New System.Windows.Forms.CheckBox
        Me._txtDTim_29 = New System.Windows.Forms.TextBox
        Me._txtDTim_9 = New System.Windows.Forms.TextBox
        Me._txtDTim_19 = New System.Windows.Forms.TextBox
        Me._chkDTim_9 = New System.Windows.Forms.CheckBox
        Me._txtDTim_30 = New System.Windows.Forms.TextBox
        Me._txtDTim_10 = New System.Windows.Forms.TextBox
        Me._txtDTim_20 = New System.Windows.Forms.TextBox
        Me._lblDTim_4 = New System.Windows.Forms.Label
        Me._lblDTim_5 = New System.Windows.Forms.Label
        Me._lblDTim_6 = New System.Windows.Forms.Label
        Me._lblDTim_7 = New System.Windows.Forms.Label
        Me._lblDTim_8 = New System.Windows.Forms.Label
        Me._lblDTim_9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me._cmd_2 = New System.Windows.Forms.Button
        Me._cmd_0 = New System.Windows.Forms.Button
        Me._cmd_1 = New System.Windows.Forms.Button
        Me.chk = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.lblDTim = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtDTim = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.chkDTim = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.cmd = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(118, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNombre
        '
        Me.txtNombre.AcceptsReturn = True
        Me.txtNombre.BackColor = System.Drawing.SystemColors.Window
        Me.txtNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Location = New System.Drawing.Point(130, 8)
        Me.txtNombre.MaxLength = 0
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNombre.Size = New System.Drawing.Size(300, 20)
        Me.txtNombre.TabIndex = 1
        '
        '_chk_0
        '
        Me._chk_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_0, CType(0, Short))
        Me._chk_0.Location = New System.Drawing.Point(8, 36)
        Me._chk_0.Name = "_chk_0"
        Me._chk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_0.Size = New System.Drawing.Size(422, 17)
        Me._chk_0.TabIndex = 2
        Me._chk_0.Text = "chk"
        Me._chk_0.UseVisualStyleBackColor = False
        '
        '_chk_7
        '
        Me._chk_7.BackColor = System.Drawing.SystemColors.Control
        Me._chk_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_7, CType(7, Short))
        Me._chk_7.Location = New System.Drawing.Point(8, 62)
        Me._chk_7.Name = "_chk_7"
        Me._chk_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_7.Size = New System.Drawing.Size(196, 17)
        Me._chk_7.TabIndex = 3
        Me._chk_7.Text = "chk"
        Me._chk_7.UseVisualStyleBackColor = False
        '
        'txtNivelTotal
        '
        Me.txtNivelTotal.AcceptsReturn = True
        Me.txtNivelTotal.BackColor = System.Drawing.SystemColors.Window
        Me.txtNivelTotal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNivelTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNivelTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNivelTotal.Location = New System.Drawing.Point(210, 60)
        Me.txtNivelTotal.MaxLength = 0
        Me.txtNivelTotal.Name = "txtNivelTotal"
        Me.txtNivelTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNivelTotal.Size = New System.Drawing.Size(220, 20)
        Me.txtNivelTotal.TabIndex = 4
        '
        '_chk_1
        '
        Me._chk_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_1, CType(1, Short))
        Me._chk_1.Location = New System.Drawing.Point(450, 8)
        Me._chk_1.Name = "_chk_1"
        Me._chk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_1.Size = New System.Drawing.Size(426, 17)
        Me._chk_1.TabIndex = 5
        Me._chk_1.Text = "_chk_1"
        Me._chk_1.Visible = False
        Me._chk_1.UseVisualStyleBackColor = False
        '
        '_chk_2
        '
        Me._chk_2.BackColor = System.Drawing.SystemColors.Control
        Me._chk_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_2, CType(2, Short))
        Me._chk_2.Location = New System.Drawing.Point(450, 30)
        Me._chk_2.Name = "_chk_2"
        Me._chk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_2.Size = New System.Drawing.Size(426, 17)
        Me._chk_2.TabIndex = 6
        Me._chk_2.Text = "_chk_2"
        Me._chk_2.Visible = False
        Me._chk_2.UseVisualStyleBackColor = False
        '
        '_chk_3
        '
        Me._chk_3.BackColor = System.Drawing.SystemColors.Control
        Me._chk_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_3, CType(3, Short))
        Me._chk_3.Location = New System.Drawing.Point(450, 52)
        Me._chk_3.Name = "_chk_3"
        Me._chk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_3.Size = New System.Drawing.Size(426, 17)
        Me._chk_3.TabIndex = 7
        Me._chk_3.Text = "_chk_3"
        Me._chk_3.Visible = False
        Me._chk_3.UseVisualStyleBackColor = False
        '
        '_chk_4
        '
        Me._chk_4.BackColor = System.Drawing.SystemColors.Control
        Me._chk_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_4, CType(4, Short))
        Me._chk_4.Location = New System.Drawing.Point(450, 74)
        Me._chk_4.Name = "_chk_4"
        Me._chk_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_4.Size = New System.Drawing.Size(426, 17)
        Me._chk_4.TabIndex = 8
        Me._chk_4.Text = "_chk_4"
        Me._chk_4.Visible = False
        Me._chk_4.UseVisualStyleBackColor = False
        '
        '_chk_5
        '
        Me._chk_5.BackColor = System.Drawing.SystemColors.Control
        Me._chk_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_5, CType(5, Short))
        Me._chk_5.Location = New System.Drawing.Point(450, 96)
        Me._chk_5.Name = "_chk_5"
        Me._chk_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_5.Size = New System.Drawing.Size(426, 17)
        Me._chk_5.TabIndex = 9
        Me._chk_5.Text = "_chk_5"
        Me._chk_5.Visible = False
        Me._chk_5.UseVisualStyleBackColor = False
        '
        '_chk_6
        '
        Me._chk_6.BackColor = System.Drawing.SystemColors.Control
        Me._chk_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk.SetIndex(Me._chk_6, CType(6, Short))
        Me._chk_6.Location = New System.Drawing.Point(450, 118)
        Me._chk_6.Name = "_chk_6"
        Me._chk_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_6.Size = New System.Drawing.Size(426, 17)
        Me._chk_6.TabIndex = 10
        Me._chk_6.Text = "_chk_6"
        Me._chk_6.Visible = False
        Me._chk_6.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(868, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Label3"
        '
        '_lblDTim_0
        '
        Me._lblDTim_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_0, CType(0, Short))
        Me._lblDTim_0.Location = New System.Drawing.Point(8, 179)
        Me._lblDTim_0.Name = "_lblDTim_0"
        Me._lblDTim_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_0.Size = New System.Drawing.Size(130, 17)
        Me._lblDTim_0.TabIndex = 12
        Me._lblDTim_0.Text = "lblDTim"
        Me._lblDTim_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_txtDTim_0
        '
        Me._txtDTim_0.AcceptsReturn = True
        Me._txtDTim_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_0, CType(0, Short))
        Me._txtDTim_0.Location = New System.Drawing.Point(142, 176)
        Me._txtDTim_0.MaxLength = 0
        Me._txtDTim_0.Name = "_txtDTim_0"
        Me._txtDTim_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_0.Size = New System.Drawing.Size(306, 20)
        Me._txtDTim_0.TabIndex = 13
        '
        'cmdDTim
        '
        Me.cmdDTim.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDTim.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDTim.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDTim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDTim.Location = New System.Drawing.Point(454, 174)
        Me.cmdDTim.Name = "cmdDTim"
        Me.cmdDTim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDTim.Size = New System.Drawing.Size(80, 25)
        Me.cmdDTim.TabIndex = 14
        Me.cmdDTim.Text = "..."
        Me.cmdDTim.UseVisualStyleBackColor = False
        '
        '_lblDTim_1
        '
        Me._lblDTim_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_1, CType(1, Short))
        Me._lblDTim_1.Location = New System.Drawing.Point(142, 204)
        Me._lblDTim_1.Name = "_lblDTim_1"
        Me._lblDTim_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_1.Size = New System.Drawing.Size(150, 17)
        Me._lblDTim_1.TabIndex = 15
        Me._lblDTim_1.Text = "lblDTim"
        '
        '_lblDTim_2
        '
        Me._lblDTim_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_2, CType(2, Short))
        Me._lblDTim_2.Location = New System.Drawing.Point(298, 204)
        Me._lblDTim_2.Name = "_lblDTim_2"
        Me._lblDTim_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_2.Size = New System.Drawing.Size(150, 17)
        Me._lblDTim_2.TabIndex = 16
        Me._lblDTim_2.Text = "lblDTim"
        '
        '_lblDTim_3
        '
        Me._lblDTim_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_3, CType(3, Short))
        Me._lblDTim_3.Location = New System.Drawing.Point(454, 204)
        Me._lblDTim_3.Name = "_lblDTim_3"
        Me._lblDTim_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_3.Size = New System.Drawing.Size(150, 17)
        Me._lblDTim_3.TabIndex = 17
        Me._lblDTim_3.Text = "lblDTim"
        '
        '_chkDTim_0
        '
        Me._chkDTim_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_0, CType(0, Short))
        Me._chkDTim_0.Location = New System.Drawing.Point(8, 223)
        Me._chkDTim_0.Name = "_chkDTim_0"
        Me._chkDTim_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_0.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_0.TabIndex = 18
        Me._chkDTim_0.Text = "chkDTim"
        Me._chkDTim_0.UseVisualStyleBackColor = False
        '
        '_txtDTim_21
        '
        Me._txtDTim_21.AcceptsReturn = True
        Me._txtDTim_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_21, CType(21, Short))
        Me._txtDTim_21.Location = New System.Drawing.Point(142, 222)
        Me._txtDTim_21.MaxLength = 0
        Me._txtDTim_21.Name = "_txtDTim_21"
        Me._txtDTim_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_21.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_21.TabIndex = 19
        '
        '_txtDTim_1
        '
        Me._txtDTim_1.AcceptsReturn = True
        Me._txtDTim_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_1, CType(1, Short))
        Me._txtDTim_1.Location = New System.Drawing.Point(298, 222)
        Me._txtDTim_1.MaxLength = 0
        Me._txtDTim_1.Name = "_txtDTim_1"
        Me._txtDTim_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_1.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_1.TabIndex = 20
        '
        '_txtDTim_11
        '
        Me._txtDTim_11.AcceptsReturn = True
        Me._txtDTim_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_11, CType(11, Short))
        Me._txtDTim_11.Location = New System.Drawing.Point(454, 222)
        Me._txtDTim_11.MaxLength = 0
        Me._txtDTim_11.Name = "_txtDTim_11"
        Me._txtDTim_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_11.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_11.TabIndex = 21
        '
        '_chkDTim_1
        '
        Me._chkDTim_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_1, CType(1, Short))
        Me._chkDTim_1.Location = New System.Drawing.Point(8, 247)
        Me._chkDTim_1.Name = "_chkDTim_1"
        Me._chkDTim_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_1.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_1.TabIndex = 22
        Me._chkDTim_1.Text = "chkDTim"
        Me._chkDTim_1.UseVisualStyleBackColor = False
        '
        '_txtDTim_22
        '
        Me._txtDTim_22.AcceptsReturn = True
        Me._txtDTim_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_22, CType(22, Short))
        Me._txtDTim_22.Location = New System.Drawing.Point(142, 246)
        Me._txtDTim_22.MaxLength = 0
        Me._txtDTim_22.Name = "_txtDTim_22"
        Me._txtDTim_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_22.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_22.TabIndex = 23
        '
        '_txtDTim_2
        '
        Me._txtDTim_2.AcceptsReturn = True
        Me._txtDTim_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_2, CType(2, Short))
        Me._txtDTim_2.Location = New System.Drawing.Point(298, 246)
        Me._txtDTim_2.MaxLength = 0
        Me._txtDTim_2.Name = "_txtDTim_2"
        Me._txtDTim_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_2.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_2.TabIndex = 24
        '
        '_txtDTim_12
        '
        Me._txtDTim_12.AcceptsReturn = True
        Me._txtDTim_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_12, CType(12, Short))
        Me._txtDTim_12.Location = New System.Drawing.Point(454, 246)
        Me._txtDTim_12.MaxLength = 0
        Me._txtDTim_12.Name = "_txtDTim_12"
        Me._txtDTim_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_12.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_12.TabIndex = 25
        '
        '_chkDTim_2
        '
        Me._chkDTim_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_2, CType(2, Short))
        Me._chkDTim_2.Location = New System.Drawing.Point(8, 271)
        Me._chkDTim_2.Name = "_chkDTim_2"
        Me._chkDTim_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_2.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_2.TabIndex = 26
        Me._chkDTim_2.Text = "chkDTim"
        Me._chkDTim_2.UseVisualStyleBackColor = False
        '
        '_txtDTim_23
        '
        Me._txtDTim_23.AcceptsReturn = True
        Me._txtDTim_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_23, CType(23, Short))
        Me._txtDTim_23.Location = New System.Drawing.Point(142, 270)
        Me._txtDTim_23.MaxLength = 0
        Me._txtDTim_23.Name = "_txtDTim_23"
        Me._txtDTim_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_23.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_23.TabIndex = 27
        '
        '_txtDTim_3
        '
        Me._txtDTim_3.AcceptsReturn = True
        Me._txtDTim_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_3, CType(3, Short))
        Me._txtDTim_3.Location = New System.Drawing.Point(298, 270)
        Me._txtDTim_3.MaxLength = 0
        Me._txtDTim_3.Name = "_txtDTim_3"
        Me._txtDTim_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_3.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_3.TabIndex = 28
        '
        '_txtDTim_13
        '
        Me._txtDTim_13.AcceptsReturn = True
        Me._txtDTim_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_13, CType(13, Short))
        Me._txtDTim_13.Location = New System.Drawing.Point(454, 270)
        Me._txtDTim_13.MaxLength = 0
        Me._txtDTim_13.Name = "_txtDTim_13"
        Me._txtDTim_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_13.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_13.TabIndex = 29
        '
        '_chkDTim_3
        '
        Me._chkDTim_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_3, CType(3, Short))
        Me._chkDTim_3.Location = New System.Drawing.Point(8, 295)
        Me._chkDTim_3.Name = "_chkDTim_3"
        Me._chkDTim_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_3.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_3.TabIndex = 30
        Me._chkDTim_3.Text = "chkDTim"
        Me._chkDTim_3.UseVisualStyleBackColor = False
        '
        '_txtDTim_24
        '
        Me._txtDTim_24.AcceptsReturn = True
        Me._txtDTim_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_24, CType(24, Short))
        Me._txtDTim_24.Location = New System.Drawing.Point(142, 294)
        Me._txtDTim_24.MaxLength = 0
        Me._txtDTim_24.Name = "_txtDTim_24"
        Me._txtDTim_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_24.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_24.TabIndex = 31
        '
        '_txtDTim_4
        '
        Me._txtDTim_4.AcceptsReturn = True
        Me._txtDTim_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_4, CType(4, Short))
        Me._txtDTim_4.Location = New System.Drawing.Point(298, 294)
        Me._txtDTim_4.MaxLength = 0
        Me._txtDTim_4.Name = "_txtDTim_4"
        Me._txtDTim_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_4.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_4.TabIndex = 32
        '
        '_txtDTim_14
        '
        Me._txtDTim_14.AcceptsReturn = True
        Me._txtDTim_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_14, CType(14, Short))
        Me._txtDTim_14.Location = New System.Drawing.Point(454, 294)
        Me._txtDTim_14.MaxLength = 0
        Me._txtDTim_14.Name = "_txtDTim_14"
        Me._txtDTim_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_14.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_14.TabIndex = 33
        '
        '_chkDTim_4
        '
        Me._chkDTim_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_4, CType(4, Short))
        Me._chkDTim_4.Location = New System.Drawing.Point(8, 319)
        Me._chkDTim_4.Name = "_chkDTim_4"
        Me._chkDTim_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_4.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_4.TabIndex = 34
        Me._chkDTim_4.Text = "chkDTim"
        Me._chkDTim_4.UseVisualStyleBackColor = False
        '
        '_txtDTim_25
        '
        Me._txtDTim_25.AcceptsReturn = True
        Me._txtDTim_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_25, CType(25, Short))
        Me._txtDTim_25.Location = New System.Drawing.Point(142, 318)
        Me._txtDTim_25.MaxLength = 0
        Me._txtDTim_25.Name = "_txtDTim_25"
        Me._txtDTim_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_25.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_25.TabIndex = 35
        '
        '_txtDTim_5
        '
        Me._txtDTim_5.AcceptsReturn = True
        Me._txtDTim_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_5, CType(5, Short))
        Me._txtDTim_5.Location = New System.Drawing.Point(298, 318)
        Me._txtDTim_5.MaxLength = 0
        Me._txtDTim_5.Name = "_txtDTim_5"
        Me._txtDTim_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_5.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_5.TabIndex = 36
        '
        '_txtDTim_15
        '
        Me._txtDTim_15.AcceptsReturn = True
        Me._txtDTim_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_15, CType(15, Short))
        Me._txtDTim_15.Location = New System.Drawing.Point(454, 318)
        Me._txtDTim_15.MaxLength = 0
        Me._txtDTim_15.Name = "_txtDTim_15"
        Me._txtDTim_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_15.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_15.TabIndex = 37
        '
        '_chkDTim_5
        '
        Me._chkDTim_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_5, CType(5, Short))
        Me._chkDTim_5.Location = New System.Drawing.Point(8, 343)
        Me._chkDTim_5.Name = "_chkDTim_5"
        Me._chkDTim_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_5.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_5.TabIndex = 38
        Me._chkDTim_5.Text = "chkDTim"
        Me._chkDTim_5.UseVisualStyleBackColor = False
        '
        '_txtDTim_26
        '
        Me._txtDTim_26.AcceptsReturn = True
        Me._txtDTim_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_26, CType(26, Short))
        Me._txtDTim_26.Location = New System.Drawing.Point(142, 342)
        Me._txtDTim_26.MaxLength = 0
        Me._txtDTim_26.Name = "_txtDTim_26"
        Me._txtDTim_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_26.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_26.TabIndex = 39
        '
        '_txtDTim_6
        '
        Me._txtDTim_6.AcceptsReturn = True
        Me._txtDTim_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_6, CType(6, Short))
        Me._txtDTim_6.Location = New System.Drawing.Point(298, 342)
        Me._txtDTim_6.MaxLength = 0
        Me._txtDTim_6.Name = "_txtDTim_6"
        Me._txtDTim_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_6.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_6.TabIndex = 40
        '
        '_txtDTim_16
        '
        Me._txtDTim_16.AcceptsReturn = True
        Me._txtDTim_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_16, CType(16, Short))
        Me._txtDTim_16.Location = New System.Drawing.Point(454, 342)
        Me._txtDTim_16.MaxLength = 0
        Me._txtDTim_16.Name = "_txtDTim_16"
        Me._txtDTim_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_16.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_16.TabIndex = 41
        '
        '_chkDTim_6
        '
        Me._chkDTim_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_6, CType(6, Short))
        Me._chkDTim_6.Location = New System.Drawing.Point(8, 367)
        Me._chkDTim_6.Name = "_chkDTim_6"
        Me._chkDTim_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_6.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_6.TabIndex = 42
        Me._chkDTim_6.Text = "chkDTim"
        Me._chkDTim_6.UseVisualStyleBackColor = False
        '
        '_txtDTim_27
        '
        Me._txtDTim_27.AcceptsReturn = True
        Me._txtDTim_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_27, CType(27, Short))
        Me._txtDTim_27.Location = New System.Drawing.Point(142, 366)
        Me._txtDTim_27.MaxLength = 0
        Me._txtDTim_27.Name = "_txtDTim_27"
        Me._txtDTim_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_27.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_27.TabIndex = 43
        '
        '_txtDTim_7
        '
        Me._txtDTim_7.AcceptsReturn = True
        Me._txtDTim_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_7, CType(7, Short))
        Me._txtDTim_7.Location = New System.Drawing.Point(298, 366)
        Me._txtDTim_7.MaxLength = 0
        Me._txtDTim_7.Name = "_txtDTim_7"
        Me._txtDTim_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_7.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_7.TabIndex = 44
        '
        '_txtDTim_17
        '
        Me._txtDTim_17.AcceptsReturn = True
        Me._txtDTim_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_17, CType(17, Short))
        Me._txtDTim_17.Location = New System.Drawing.Point(454, 366)
        Me._txtDTim_17.MaxLength = 0
        Me._txtDTim_17.Name = "_txtDTim_17"
        Me._txtDTim_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_17.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_17.TabIndex = 45
        '
        '_chkDTim_7
        '
        Me._chkDTim_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_7, CType(7, Short))
        Me._chkDTim_7.Location = New System.Drawing.Point(8, 391)
        Me._chkDTim_7.Name = "_chkDTim_7"
        Me._chkDTim_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_7.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_7.TabIndex = 46
        Me._chkDTim_7.Text = "chkDTim"
        Me._chkDTim_7.UseVisualStyleBackColor = False
        '
        '_txtDTim_28
        '
        Me._txtDTim_28.AcceptsReturn = True
        Me._txtDTim_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_28, CType(28, Short))
        Me._txtDTim_28.Location = New System.Drawing.Point(142, 390)
        Me._txtDTim_28.MaxLength = 0
        Me._txtDTim_28.Name = "_txtDTim_28"
        Me._txtDTim_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_28.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_28.TabIndex = 47
        '
        '_txtDTim_8
        '
        Me._txtDTim_8.AcceptsReturn = True
        Me._txtDTim_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_8, CType(8, Short))
        Me._txtDTim_8.Location = New System.Drawing.Point(298, 390)
        Me._txtDTim_8.MaxLength = 0
        Me._txtDTim_8.Name = "_txtDTim_8"
        Me._txtDTim_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_8.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_8.TabIndex = 48
        '
        '_txtDTim_18
        '
        Me._txtDTim_18.AcceptsReturn = True
        Me._txtDTim_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_18, CType(18, Short))
        Me._txtDTim_18.Location = New System.Drawing.Point(454, 390)
        Me._txtDTim_18.MaxLength = 0
        Me._txtDTim_18.Name = "_txtDTim_18"
        Me._txtDTim_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_18.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_18.TabIndex = 49
        '
        '_chkDTim_8
        '
        Me._chkDTim_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_8, CType(8, Short))
        Me._chkDTim_8.Location = New System.Drawing.Point(8, 415)
        Me._chkDTim_8.Name = "_chkDTim_8"
        Me._chkDTim_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_8.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_8.TabIndex = 50
        Me._chkDTim_8.Text = "chkDTim"
        Me._chkDTim_8.UseVisualStyleBackColor = False
        '
        '_txtDTim_29
        '
        Me._txtDTim_29.AcceptsReturn = True
        Me._txtDTim_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_29, CType(29, Short))
        Me._txtDTim_29.Location = New System.Drawing.Point(142, 414)
        Me._txtDTim_29.MaxLength = 0
        Me._txtDTim_29.Name = "_txtDTim_29"
        Me._txtDTim_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_29.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_29.TabIndex = 51
        '
        '_txtDTim_9
        '
        Me._txtDTim_9.AcceptsReturn = True
        Me._txtDTim_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_9, CType(9, Short))
        Me._txtDTim_9.Location = New System.Drawing.Point(298, 414)
        Me._txtDTim_9.MaxLength = 0
        Me._txtDTim_9.Name = "_txtDTim_9"
        Me._txtDTim_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_9.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_9.TabIndex = 52
        '
        '_txtDTim_19
        '
        Me._txtDTim_19.AcceptsReturn = True
        Me._txtDTim_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_19, CType(19, Short))
        Me._txtDTim_19.Location = New System.Drawing.Point(454, 414)
        Me._txtDTim_19.MaxLength = 0
        Me._txtDTim_19.Name = "_txtDTim_19"
        Me._txtDTim_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_19.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_19.TabIndex = 53
        '
        '_chkDTim_9
        '
        Me._chkDTim_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkDTim_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDTim_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkDTim_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDTim.SetIndex(Me._chkDTim_9, CType(9, Short))
        Me._chkDTim_9.Location = New System.Drawing.Point(8, 439)
        Me._chkDTim_9.Name = "_chkDTim_9"
        Me._chkDTim_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDTim_9.Size = New System.Drawing.Size(130, 17)
        Me._chkDTim_9.TabIndex = 54
        Me._chkDTim_9.Text = "chkDTim"
        Me._chkDTim_9.UseVisualStyleBackColor = False
        '
        '_txtDTim_30
        '
        Me._txtDTim_30.AcceptsReturn = True
        Me._txtDTim_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_30, CType(30, Short))
        Me._txtDTim_30.Location = New System.Drawing.Point(142, 438)
        Me._txtDTim_30.MaxLength = 0
        Me._txtDTim_30.Name = "_txtDTim_30"
        Me._txtDTim_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_30.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_30.TabIndex = 55
        '
        '_txtDTim_10
        '
        Me._txtDTim_10.AcceptsReturn = True
        Me._txtDTim_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_10, CType(10, Short))
        Me._txtDTim_10.Location = New System.Drawing.Point(298, 438)
        Me._txtDTim_10.MaxLength = 0
        Me._txtDTim_10.Name = "_txtDTim_10"
        Me._txtDTim_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_10.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_10.TabIndex = 56
        '
        '_txtDTim_20
        '
        Me._txtDTim_20.AcceptsReturn = True
        Me._txtDTim_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtDTim_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDTim_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDTim_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDTim.SetIndex(Me._txtDTim_20, CType(20, Short))
        Me._txtDTim_20.Location = New System.Drawing.Point(454, 438)
        Me._txtDTim_20.MaxLength = 0
        Me._txtDTim_20.Name = "_txtDTim_20"
        Me._txtDTim_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDTim_20.Size = New System.Drawing.Size(150, 20)
        Me._txtDTim_20.TabIndex = 57
        '
        '_lblDTim_4
        '
        Me._lblDTim_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_4, CType(4, Short))
        Me._lblDTim_4.Location = New System.Drawing.Point(616, 224)
        Me._lblDTim_4.Name = "_lblDTim_4"
        Me._lblDTim_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_4.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_4.TabIndex = 58
        Me._lblDTim_4.Text = "lblDTim"
        '
        '_lblDTim_5
        '
        Me._lblDTim_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_5, CType(5, Short))
        Me._lblDTim_5.Location = New System.Drawing.Point(616, 248)
        Me._lblDTim_5.Name = "_lblDTim_5"
        Me._lblDTim_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_5.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_5.TabIndex = 59
        Me._lblDTim_5.Text = "lblDTim"
        '
        '_lblDTim_6
        '
        Me._lblDTim_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_6, CType(6, Short))
        Me._lblDTim_6.Location = New System.Drawing.Point(616, 272)
        Me._lblDTim_6.Name = "_lblDTim_6"
        Me._lblDTim_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_6.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_6.TabIndex = 60
        Me._lblDTim_6.Text = "lblDTim"
        '
        '_lblDTim_7
        '
        Me._lblDTim_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_7, CType(7, Short))
        Me._lblDTim_7.Location = New System.Drawing.Point(616, 296)
        Me._lblDTim_7.Name = "_lblDTim_7"
        Me._lblDTim_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_7.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_7.TabIndex = 61
        Me._lblDTim_7.Text = "lblDTim"
        '
        '_lblDTim_8
        '
        Me._lblDTim_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_8, CType(8, Short))
        Me._lblDTim_8.Location = New System.Drawing.Point(616, 320)
        Me._lblDTim_8.Name = "_lblDTim_8"
        Me._lblDTim_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_8.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_8.TabIndex = 62
        Me._lblDTim_8.Text = "lblDTim"
        '
        '_lblDTim_9
        '
        Me._lblDTim_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblDTim_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDTim_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDTim_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDTim.SetIndex(Me._lblDTim_9, CType(9, Short))
        Me._lblDTim_9.Location = New System.Drawing.Point(616, 344)
        Me._lblDTim_9.Name = "_lblDTim_9"
        Me._lblDTim_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDTim_9.Size = New System.Drawing.Size(260, 17)
        Me._lblDTim_9.TabIndex = 63
        Me._lblDTim_9.Text = "lblDTim"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 466)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(868, 28)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Label5"
        '
        '_cmd_2
        '
        Me._cmd_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd.SetIndex(Me._cmd_2, CType(2, Short))
        Me._cmd_2.Location = New System.Drawing.Point(8, 500)
        Me._cmd_2.Name = "_cmd_2"
        Me._cmd_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_2.Size = New System.Drawing.Size(120, 25)
        Me._cmd_2.TabIndex = 65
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
        Me._cmd_0.Location = New System.Drawing.Point(712, 500)
        Me._cmd_0.Name = "_cmd_0"
        Me._cmd_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_0.Size = New System.Drawing.Size(80, 25)
        Me._cmd_0.TabIndex = 66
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
        Me._cmd_1.Location = New System.Drawing.Point(796, 500)
        Me._cmd_1.Name = "_cmd_1"
        Me._cmd_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_1.Size = New System.Drawing.Size(80, 25)
        Me._cmd_1.TabIndex = 67
        Me._cmd_1.Text = "Cancelar"
        Me._cmd_1.UseVisualStyleBackColor = False
        '
        'frmAddDimension
        '
        Me.AcceptButton = Me._cmd_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmd_1
        Me.ClientSize = New System.Drawing.Size(884, 535)
        Me.Controls.Add(Me._cmd_1)
        Me.Controls.Add(Me._cmd_0)
        Me.Controls.Add(Me._cmd_2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me._lblDTim_9)
        Me.Controls.Add(Me._lblDTim_8)
        Me.Controls.Add(Me._lblDTim_7)
        Me.Controls.Add(Me._lblDTim_6)
        Me.Controls.Add(Me._lblDTim_5)
        Me.Controls.Add(Me._lblDTim_4)
        Me.Controls.Add(Me._txtDTim_20)
        Me.Controls.Add(Me._txtDTim_10)
        Me.Controls.Add(Me._txtDTim_30)
        Me.Controls.Add(Me._chkDTim_9)
        Me.Controls.Add(Me._txtDTim_19)
        Me.Controls.Add(Me._txtDTim_9)
        Me.Controls.Add(Me._txtDTim_29)
        Me.Controls.Add(Me._chkDTim_8)
        Me.Controls.Add(Me._txtDTim_18)
        Me.Controls.Add(Me._txtDTim_8)
        Me.Controls.Add(Me._txtDTim_28)
        Me.Controls.Add(Me._chkDTim_7)
        Me.Controls.Add(Me._txtDTim_17)
        Me.Controls.Add(Me._txtDTim_7)
        Me.Controls.Add(Me._txtDTim_27)
        Me.Controls.Add(Me._chkDTim_6)
        Me.Controls.Add(Me._txtDTim_16)
        Me.Controls.Add(Me._txtDTim_6)
        Me.Controls.Add(Me._txtDTim_26)
        Me.Controls.Add(Me._chkDTim_5)
        Me.Controls.Add(Me._txtDTim_15)
        Me.Controls.Add(Me._txtDTim_5)
        Me.Controls.Add(Me._txtDTim_25)
        Me.Controls.Add(Me._chkDTim_4)
        Me.Controls.Add(Me._txtDTim_14)
        Me.Controls.Add(Me._txtDTim_4)
        Me.Controls.Add(Me._txtDTim_24)
        Me.Controls.Add(Me._chkDTim_3)
        Me.Controls.Add(Me._txtDTim_13)
        Me.Controls.Add(Me._txtDTim_3)
        Me.Controls.Add(Me._txtDTim_23)
        Me.Controls.Add(Me._chkDTim_2)
        Me.Controls.Add(Me._txtDTim_12)
        Me.Controls.Add(Me._txtDTim_2)
        Me.Controls.Add(Me._txtDTim_22)
        Me.Controls.Add(Me._chkDTim_1)
        Me.Controls.Add(Me._txtDTim_11)
        Me.Controls.Add(Me._txtDTim_1)
        Me.Controls.Add(Me._txtDTim_21)
        Me.Controls.Add(Me._chkDTim_0)
        Me.Controls.Add(Me._lblDTim_3)
        Me.Controls.Add(Me._lblDTim_2)
        Me.Controls.Add(Me._lblDTim_1)
        Me.Controls.Add(Me.cmdDTim)
        Me.Controls.Add(Me._txtDTim_0)
        Me.Controls.Add(Me._lblDTim_0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._chk_6)
        Me.Controls.Add(Me._chk_5)
        Me.Controls.Add(Me._chk_4)
        Me.Controls.Add(Me._chk_3)
        Me.Controls.Add(Me._chk_2)
        Me.Controls.Add(Me._chk_1)
        Me.Controls.Add(Me.txtNivelTotal)
        Me.Controls.Add(Me._chk_7)
        Me.Controls.Add(Me._chk_0)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddDimension"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agregar dimensión"
        CType(Me.chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chk As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents chkDTim As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents cmd As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblDTim As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents txtDTim As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
End Class
