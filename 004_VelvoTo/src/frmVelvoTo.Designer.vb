Partial Class frmVelvoTo
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelvoTo))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileBar0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpcionesAvanzado = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpBar0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me._lbli04_2 = New System.Windows.Forms.Label()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me._chk12_3 = New System.Windows.Forms.CheckBox()
        Me._chk12_2 = New System.Windows.Forms.CheckBox()
        Me._chk12_1 = New System.Windows.Forms.CheckBox()
        Me._chk12_0 = New System.Windows.Forms.CheckBox()
        Me._lbl12Loc_0 = New System.Windows.Forms.Label()
        Me.lblArch = New System.Windows.Forms.Label()
        Me._cmd12_0 = New System.Windows.Forms.Button()
        Me._opt12_1 = New System.Windows.Forms.RadioButton()
        Me._opt12_0 = New System.Windows.Forms.RadioButton()
        Me._cmd12_1 = New System.Windows.Forms.Button()
        Me._chk12_4 = New System.Windows.Forms.CheckBox()
        Me._lbl12Loc_2 = New System.Windows.Forms.Label()
        Me._lbl12Loc_1 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.dg11_0 = New System.Windows.Forms.DataGridView()
        Me.Column86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._cmd11_0 = New System.Windows.Forms.Button()
        Me._cmd11_2 = New System.Windows.Forms.Button()
        Me._cmd11_1 = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me._cmd10_6 = New System.Windows.Forms.Button()
        Me._cmd10_4 = New System.Windows.Forms.Button()
        Me._cmd10_3 = New System.Windows.Forms.Button()
        Me.dg10_2 = New System.Windows.Forms.DataGridView()
        Me.Column56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._cmd10_0 = New System.Windows.Forms.Button()
        Me._cmd10_2 = New System.Windows.Forms.Button()
        Me._cmd10_1 = New System.Windows.Forms.Button()
        Me._cmd10_5 = New System.Windows.Forms.Button()
        Me.dg10_0 = New System.Windows.Forms.DataGridView()
        Me.Column83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg10_1 = New System.Windows.Forms.DataGridView()
        Me.Column64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl09 = New System.Windows.Forms.Label()
        Me._cmd09_4 = New System.Windows.Forms.Button()
        Me._cmd09_3 = New System.Windows.Forms.Button()
        Me._cmd09_0 = New System.Windows.Forms.Button()
        Me._cmd09_1 = New System.Windows.Forms.Button()
        Me._cmd09_2 = New System.Windows.Forms.Button()
        Me.dg09_0 = New System.Windows.Forms.DataGridView()
        Me.Column49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column55 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl08 = New System.Windows.Forms.Label()
        Me._cmd08_4 = New System.Windows.Forms.Button()
        Me._cmd08_3 = New System.Windows.Forms.Button()
        Me._lbli08_2 = New System.Windows.Forms.Label()
        Me._cmd08_2 = New System.Windows.Forms.Button()
        Me._cmd08_0 = New System.Windows.Forms.Button()
        Me._lbli08_1 = New System.Windows.Forms.Label()
        Me._lbli08_4 = New System.Windows.Forms.Label()
        Me._cmd08_1 = New System.Windows.Forms.Button()
        Me._lbli08_3 = New System.Windows.Forms.Label()
        Me._lbli08_0 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl07 = New System.Windows.Forms.Label()
        Me._cmd07_0 = New System.Windows.Forms.Button()
        Me._cmd07_1 = New System.Windows.Forms.Button()
        Me._cmd07_2 = New System.Windows.Forms.Button()
        Me._cmd07_3 = New System.Windows.Forms.Button()
        Me.dg07_0 = New System.Windows.Forms.DataGridView()
        Me.Column42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.dg06_0 = New System.Windows.Forms.DataGridView()
        Me.Column34 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.lbl06 = New System.Windows.Forms.Label()
        Me._cmd06_0 = New System.Windows.Forms.Button()
        Me._cmd06_1 = New System.Windows.Forms.Button()
        Me._cmd06_2 = New System.Windows.Forms.Button()
        Me._lbli06_0 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.dg05_1 = New System.Windows.Forms.DataGridView()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl05 = New System.Windows.Forms.Label()
        Me._cmd05_0 = New System.Windows.Forms.Button()
        Me._cmd05_1 = New System.Windows.Forms.Button()
        Me._cmd05_2 = New System.Windows.Forms.Button()
        Me.dg05_0 = New System.Windows.Forms.DataGridView()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._cmd05_3 = New System.Windows.Forms.Button()
        Me._cmd05_4 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.dg04_4 = New System.Windows.Forms.DataGridView()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl04 = New System.Windows.Forms.Label()
        Me._cmd04_0 = New System.Windows.Forms.Button()
        Me._cmd04_1 = New System.Windows.Forms.Button()
        Me._lbli04_1 = New System.Windows.Forms.Label()
        Me.dg04_0 = New System.Windows.Forms.DataGridView()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg04_1 = New System.Windows.Forms.DataGridView()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg04_2 = New System.Windows.Forms.DataGridView()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg04_3 = New System.Windows.Forms.DataGridView()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dg03_1 = New System.Windows.Forms.DataGridView()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl03 = New System.Windows.Forms.Label()
        Me._cmd03_0 = New System.Windows.Forms.Button()
        Me._cmd03_1 = New System.Windows.Forms.Button()
        Me._cmd03_2 = New System.Windows.Forms.Button()
        Me._chk03_0 = New System.Windows.Forms.CheckBox()
        Me.dg03_0 = New System.Windows.Forms.DataGridView()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._cmd03_3 = New System.Windows.Forms.Button()
        Me._cmd03_4 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dg02_0 = New System.Windows.Forms.DataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl02 = New System.Windows.Forms.Label()
        Me._cmd02_2 = New System.Windows.Forms.Button()
        Me._cmd02_0 = New System.Windows.Forms.Button()
        Me.dg02_1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me._lblt01_4 = New System.Windows.Forms.Label()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me._lblt01_0 = New System.Windows.Forms.Label()
        Me._lblt01_1 = New System.Windows.Forms.Label()
        Me._lblt01_2 = New System.Windows.Forms.Label()
        Me._lblt01_3 = New System.Windows.Forms.Label()
        Me._lblt01_5 = New System.Windows.Forms.Label()
        Me._txt01_0 = New System.Windows.Forms.TextBox()
        Me._cmb01_1 = New System.Windows.Forms.ComboBox()
        Me._txt01_2 = New System.Windows.Forms.TextBox()
        Me._cmd01_0 = New System.Windows.Forms.Button()
        Me._txt01_3 = New System.Windows.Forms.TextBox()
        Me._txt01_1 = New System.Windows.Forms.TextBox()
        Me._cmd01_1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me._txti13_0 = New System.Windows.Forms.TextBox()
        Me._cmd13_4 = New System.Windows.Forms.Button()
        Me._txti13_1 = New System.Windows.Forms.TextBox()
        Me._lbli13_5 = New System.Windows.Forms.Label()
        Me._lbli13_8 = New System.Windows.Forms.Label()
        Me._lbli13_7 = New System.Windows.Forms.Label()
        Me._lbli13_6 = New System.Windows.Forms.Label()
        Me._cmd13_3 = New System.Windows.Forms.Button()
        Me._cmd13_2 = New System.Windows.Forms.Button()
        Me._cmd13_5 = New System.Windows.Forms.Button()
        Me._lbli13_0 = New System.Windows.Forms.Label()
        Me._cmd13_1 = New System.Windows.Forms.Button()
        Me._lbli13_1 = New System.Windows.Forms.Label()
        Me._cmd13_0 = New System.Windows.Forms.Button()
        Me._lbli13_2 = New System.Windows.Forms.Label()
        Me._lbli13_3 = New System.Windows.Forms.Label()
        Me._lbli13_4 = New System.Windows.Forms.Label()
        Me._lbli13_9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.cmdForward = New System.Windows.Forms.Button()
        Me.MainMenu1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.dg11_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.dg10_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg10_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg10_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.dg09_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dg07_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.dg06_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.dg05_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg05_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dg04_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg04_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg04_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg04_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg04_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dg03_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg03_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dg02_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg02_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuOpciones, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(850, 24)
        Me.MainMenu1.TabIndex = 128
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileBar0, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(55, 20)
        Me.mnuFile.Text = "Archivo"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Size = New System.Drawing.Size(164, 22)
        Me.mnuFileNew.Text = "Nuevo"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Size = New System.Drawing.Size(164, 22)
        Me.mnuFileOpen.Text = "Abrir"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Size = New System.Drawing.Size(164, 22)
        Me.mnuFileSave.Text = "Guardar"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(164, 22)
        Me.mnuFileSaveAs.Text = "Guardar como..."
        '
        'mnuFileBar0
        '
        Me.mnuFileBar0.Name = "mnuFileBar0"
        Me.mnuFileBar0.Size = New System.Drawing.Size(161, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(164, 22)
        Me.mnuFileExit.Text = "Salir"
        '
        'mnuOpciones
        '
        Me.mnuOpciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpcionesAvanzado})
        Me.mnuOpciones.Name = "mnuOpciones"
        Me.mnuOpciones.Size = New System.Drawing.Size(63, 20)
        Me.mnuOpciones.Text = "Opciones"
        '
        'mnuOpcionesAvanzado
        '
        Me.mnuOpcionesAvanzado.Name = "mnuOpcionesAvanzado"
        Me.mnuOpcionesAvanzado.Size = New System.Drawing.Size(133, 22)
        Me.mnuOpcionesAvanzado.Text = "Avanzado"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContent, Me.mnuHelpBar0, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(50, 20)
        Me.mnuHelp.Text = "Ayuda"
        '
        'mnuHelpContent
        '
        Me.mnuHelpContent.Name = "mnuHelpContent"
        Me.mnuHelpContent.Size = New System.Drawing.Size(148, 22)
        Me.mnuHelpContent.Text = "Contenido"
        '
        'mnuHelpBar0
        '
        Me.mnuHelpBar0.Name = "mnuHelpBar0"
        Me.mnuHelpBar0.Size = New System.Drawing.Size(145, 6)
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(148, 22)
        Me.mnuHelpAbout.Text = "Acerca de ..."
        '
        '_lbli04_2
        '
        Me._lbli04_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbli04_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbli04_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbli04_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbli04_2.Location = New System.Drawing.Point(5, 484)
        Me._lbli04_2.Name = "_lbli04_2"
        Me._lbli04_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbli04_2.Size = New System.Drawing.Size(352, 17)
        Me._lbli04_2.TabIndex = 40
        Me._lbli04_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatabase
        '
        Me.lblDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatabase.Location = New System.Drawing.Point(968, 648)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatabase.Size = New System.Drawing.Size(275, 17)
        Me.lblDatabase.TabIndex = 10
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.TableLayoutPanel12)
        Me.TabPage12.Location = New System.Drawing.Point(4, 23)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(842, 491)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.lbl12, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me._chk12_3, 0, 9)
        Me.TableLayoutPanel12.Controls.Add(Me._chk12_2, 0, 8)
        Me.TableLayoutPanel12.Controls.Add(Me._chk12_1, 0, 7)
        Me.TableLayoutPanel12.Controls.Add(Me._chk12_0, 0, 6)
        Me.TableLayoutPanel12.Controls.Add(Me._lbl12Loc_0, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.lblArch, 2, 1)
        Me.TableLayoutPanel12.Controls.Add(Me._cmd12_0, 3, 1)
        Me.TableLayoutPanel12.Controls.Add(Me._opt12_1, 1, 4)
        Me.TableLayoutPanel12.Controls.Add(Me._opt12_0, 1, 5)
        Me.TableLayoutPanel12.Controls.Add(Me._cmd12_1, 3, 3)
        Me.TableLayoutPanel12.Controls.Add(Me._chk12_4, 1, 2)
        Me.TableLayoutPanel12.Controls.Add(Me._lbl12Loc_2, 0, 3)
        Me.TableLayoutPanel12.Controls.Add(Me._lbl12Loc_1, 2, 3)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 11
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel12.TabIndex = 123
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me.lbl12, 4)
        Me.lbl12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl12.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl12.Location = New System.Drawing.Point(3, 0)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl12.Size = New System.Drawing.Size(830, 20)
        Me.lbl12.TabIndex = 118
        Me.lbl12.Text = "LorvoRo ACC: 12: Selección del archivo o cubo de salida."
        '
        '_chk12_3
        '
        Me._chk12_3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._chk12_3, 4)
        Me._chk12_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk12_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chk12_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk12_3.Location = New System.Drawing.Point(3, 243)
        Me._chk12_3.Name = "_chk12_3"
        Me._chk12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk12_3.Size = New System.Drawing.Size(830, 19)
        Me._chk12_3.TabIndex = 112
        Me._chk12_3.Text = "No interpreta la instrucción SELECT."
        Me._chk12_3.UseVisualStyleBackColor = False
        '
        '_chk12_2
        '
        Me._chk12_2.BackColor = System.Drawing.Color.Transparent
        Me._chk12_2.Checked = True
        Me._chk12_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel12.SetColumnSpan(Me._chk12_2, 4)
        Me._chk12_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk12_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chk12_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk12_2.Location = New System.Drawing.Point(3, 218)
        Me._chk12_2.Name = "_chk12_2"
        Me._chk12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk12_2.Size = New System.Drawing.Size(830, 19)
        Me._chk12_2.TabIndex = 120
        Me._chk12_2.Text = "Trata de interpretar la instrucción SELECT."
        Me._chk12_2.UseVisualStyleBackColor = False
        '
        '_chk12_1
        '
        Me._chk12_1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._chk12_1, 4)
        Me._chk12_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk12_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chk12_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk12_1.Location = New System.Drawing.Point(3, 193)
        Me._chk12_1.Name = "_chk12_1"
        Me._chk12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk12_1.Size = New System.Drawing.Size(830, 19)
        Me._chk12_1.TabIndex = 121
        Me._chk12_1.Text = "Trata de no poblar el cubo con datos (depende)."
        Me._chk12_1.UseVisualStyleBackColor = False
        '
        '_chk12_0
        '
        Me._chk12_0.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._chk12_0, 4)
        Me._chk12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk12_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chk12_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk12_0.Location = New System.Drawing.Point(3, 168)
        Me._chk12_0.Name = "_chk12_0"
        Me._chk12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk12_0.Size = New System.Drawing.Size(830, 19)
        Me._chk12_0.TabIndex = 122
        Me._chk12_0.Text = "No agrega datos al cubo, creando un cubo ROLAP."
        Me._chk12_0.UseVisualStyleBackColor = False
        '
        '_lbl12Loc_0
        '
        Me._lbl12Loc_0.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._lbl12Loc_0, 2)
        Me._lbl12Loc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl12Loc_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbl12Loc_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl12Loc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl12Loc_0.Location = New System.Drawing.Point(3, 20)
        Me._lbl12Loc_0.Name = "_lbl12Loc_0"
        Me._lbl12Loc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl12Loc_0.Size = New System.Drawing.Size(94, 35)
        Me._lbl12Loc_0.TabIndex = 117
        Me._lbl12Loc_0.Text = "Archivo"
        Me._lbl12Loc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblArch
        '
        Me.lblArch.BackColor = System.Drawing.SystemColors.Window
        Me.lblArch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArch.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArch.Location = New System.Drawing.Point(103, 20)
        Me.lblArch.Name = "lblArch"
        Me.lblArch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArch.Size = New System.Drawing.Size(630, 35)
        Me.lblArch.TabIndex = 114
        '
        '_cmd12_0
        '
        Me._cmd12_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd12_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd12_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd12_0.Location = New System.Drawing.Point(739, 23)
        Me._cmd12_0.Name = "_cmd12_0"
        Me._cmd12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd12_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd12_0.TabIndex = 111
        Me._cmd12_0.Text = "Escoger"
        Me._cmd12_0.UseVisualStyleBackColor = True
        '
        '_opt12_1
        '
        Me._opt12_1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._opt12_1, 3)
        Me._opt12_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt12_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._opt12_1.Enabled = False
        Me._opt12_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt12_1.Location = New System.Drawing.Point(43, 118)
        Me._opt12_1.Name = "_opt12_1"
        Me._opt12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt12_1.Size = New System.Drawing.Size(790, 19)
        Me._opt12_1.TabIndex = 119
        Me._opt12_1.TabStop = True
        Me._opt12_1.Text = "Deseo crear cubos con nombres distintos en el mismo directorio."
        Me._opt12_1.UseVisualStyleBackColor = False
        '
        '_opt12_0
        '
        Me._opt12_0.BackColor = System.Drawing.Color.Transparent
        Me._opt12_0.Checked = True
        Me.TableLayoutPanel12.SetColumnSpan(Me._opt12_0, 3)
        Me._opt12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt12_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._opt12_0.Enabled = False
        Me._opt12_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt12_0.Location = New System.Drawing.Point(43, 143)
        Me._opt12_0.Name = "_opt12_0"
        Me._opt12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt12_0.Size = New System.Drawing.Size(790, 19)
        Me._opt12_0.TabIndex = 109
        Me._opt12_0.TabStop = True
        Me._opt12_0.Text = "Deseo utiliza un directorio distinto para cada cubo que se cree."
        Me._opt12_0.UseVisualStyleBackColor = False
        '
        '_cmd12_1
        '
        Me._cmd12_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd12_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd12_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd12_1.Enabled = False
        Me._cmd12_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd12_1.Location = New System.Drawing.Point(739, 83)
        Me._cmd12_1.Name = "_cmd12_1"
        Me._cmd12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd12_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd12_1.TabIndex = 110
        Me._cmd12_1.Text = "Escoger"
        Me._cmd12_1.UseVisualStyleBackColor = True
        '
        '_chk12_4
        '
        Me._chk12_4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._chk12_4, 3)
        Me._chk12_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk12_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chk12_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chk12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk12_4.Location = New System.Drawing.Point(43, 58)
        Me._chk12_4.Name = "_chk12_4"
        Me._chk12_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk12_4.Size = New System.Drawing.Size(790, 19)
        Me._chk12_4.TabIndex = 113
        Me._chk12_4.Text = "Desea crear un campo de corte para la división de los cubos según este valor?"
        Me._chk12_4.UseVisualStyleBackColor = False
        '
        '_lbl12Loc_2
        '
        Me._lbl12Loc_2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.SetColumnSpan(Me._lbl12Loc_2, 2)
        Me._lbl12Loc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl12Loc_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._lbl12Loc_2.Enabled = False
        Me._lbl12Loc_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl12Loc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl12Loc_2.Location = New System.Drawing.Point(3, 80)
        Me._lbl12Loc_2.Name = "_lbl12Loc_2"
        Me._lbl12Loc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl12Loc_2.Size = New System.Drawing.Size(94, 35)
        Me._lbl12Loc_2.TabIndex = 115
        Me._lbl12Loc_2.Text = "Campo"
        Me._lbl12Loc_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl12Loc_1
        '
        Me._lbl12Loc_1.BackColor = System.Drawing.SystemColors.HighlightText
        Me._lbl12Loc_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbl12Loc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl12Loc_1.Enabled = False
        Me._lbl12Loc_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl12Loc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl12Loc_1.Location = New System.Drawing.Point(103, 80)
        Me._lbl12Loc_1.Name = "_lbl12Loc_1"
        Me._lbl12Loc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl12Loc_1.Size = New System.Drawing.Size(630, 35)
        Me._lbl12Loc_1.TabIndex = 116
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.TableLayoutPanel10)
        Me.TabPage11.Location = New System.Drawing.Point(4, 23)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(842, 491)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.lbl11, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.dg11_0, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me._cmd11_0, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me._cmd11_2, 3, 1)
        Me.TableLayoutPanel10.Controls.Add(Me._cmd11_1, 2, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel10.TabIndex = 152
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel10.SetColumnSpan(Me.lbl11, 4)
        Me.lbl11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl11.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl11.Location = New System.Drawing.Point(3, 0)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl11.Size = New System.Drawing.Size(830, 20)
        Me.lbl11.TabIndex = 150
        Me.lbl11.Text = "LorvoRo ACC: 11: Creación de formulas virtuales para el cubo."
        '
        'dg11_0
        '
        Me.dg11_0.AllowUserToAddRows = False
        Me.dg11_0.AllowUserToDeleteRows = False
        Me.dg11_0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg11_0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column86, Me.Column87, Me.Column88, Me.Column89, Me.Column90})
        Me.TableLayoutPanel10.SetColumnSpan(Me.dg11_0, 4)
        Me.dg11_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg11_0.Location = New System.Drawing.Point(3, 58)
        Me.dg11_0.Name = "dg11_0"
        Me.dg11_0.ReadOnly = True
        Me.dg11_0.RowHeadersVisible = False
        Me.dg11_0.Size = New System.Drawing.Size(830, 424)
        Me.dg11_0.TabIndex = 151
        '
        'Column86
        '
        Me.Column86.HeaderText = "Column86"
        Me.Column86.Name = "Column86"
        Me.Column86.ReadOnly = True
        '
        'Column87
        '
        Me.Column87.HeaderText = "Column87"
        Me.Column87.Name = "Column87"
        Me.Column87.ReadOnly = True
        '
        'Column88
        '
        Me.Column88.HeaderText = "Column88"
        Me.Column88.Name = "Column88"
        Me.Column88.ReadOnly = True
        '
        'Column89
        '
        Me.Column89.HeaderText = "Column89"
        Me.Column89.Name = "Column89"
        Me.Column89.ReadOnly = True
        '
        'Column90
        '
        Me.Column90.HeaderText = "Column90"
        Me.Column90.Name = "Column90"
        Me.Column90.ReadOnly = True
        '
        '_cmd11_0
        '
        Me._cmd11_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd11_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd11_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd11_0.Image = CType(resources.GetObject("_cmd11_0.Image"), System.Drawing.Image)
        Me._cmd11_0.Location = New System.Drawing.Point(539, 23)
        Me._cmd11_0.Name = "_cmd11_0"
        Me._cmd11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd11_0.Size = New System.Drawing.Size(94, 29)
        Me._cmd11_0.TabIndex = 149
        Me._cmd11_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd11_0.UseVisualStyleBackColor = True
        '
        '_cmd11_2
        '
        Me._cmd11_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd11_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd11_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd11_2.Image = CType(resources.GetObject("_cmd11_2.Image"), System.Drawing.Image)
        Me._cmd11_2.Location = New System.Drawing.Point(739, 23)
        Me._cmd11_2.Name = "_cmd11_2"
        Me._cmd11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd11_2.Size = New System.Drawing.Size(94, 29)
        Me._cmd11_2.TabIndex = 147
        Me._cmd11_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd11_2.UseVisualStyleBackColor = True
        '
        '_cmd11_1
        '
        Me._cmd11_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd11_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd11_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd11_1.Image = CType(resources.GetObject("_cmd11_1.Image"), System.Drawing.Image)
        Me._cmd11_1.Location = New System.Drawing.Point(639, 23)
        Me._cmd11_1.Name = "_cmd11_1"
        Me._cmd11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd11_1.Size = New System.Drawing.Size(94, 29)
        Me._cmd11_1.TabIndex = 148
        Me._cmd11_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd11_1.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage10.Location = New System.Drawing.Point(4, 23)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(842, 491)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 6
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.lbl10, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_6, 5, 0)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_4, 5, 4)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_3, 5, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.dg10_2, 0, 6)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_0, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_2, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_1, 4, 1)
        Me.TableLayoutPanel11.Controls.Add(Me._cmd10_5, 3, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.dg10_0, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.dg10_1, 0, 5)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 7
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(836, 485)
        Me.TableLayoutPanel11.TabIndex = 157
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel11.SetColumnSpan(Me.lbl10, 5)
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl10.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl10.Location = New System.Drawing.Point(3, 0)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl10.Size = New System.Drawing.Size(800, 20)
        Me.lbl10.TabIndex = 151
        Me.lbl10.Text = "LorvoRo ACC: 10: Definición de las dimensiones y sus niveles que dan forma al cubo."
        '
        '_cmd10_6
        '
        Me._cmd10_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_6.Location = New System.Drawing.Point(809, 3)
        Me._cmd10_6.Name = "_cmd10_6"
        Me._cmd10_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd10_6.Size = New System.Drawing.Size(24, 14)
        Me._cmd10_6.TabIndex = 153
        Me._cmd10_6.Text = "Jerarquía"
        Me._cmd10_6.UseVisualStyleBackColor = True
        Me._cmd10_6.Visible = False
        '
        '_cmd10_4
        '
        Me._cmd10_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd10_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd10_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._cmd10_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmd10_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd10_4.Image = CType(resources.GetObject("_cmd10_4.Image"), System.Drawing.Image)
        Me._cmd10_4.Location = New System.Drawing.Point(809, 253)
        Me._cmd10_4.Name = "_cmd10_4"
        Me._cmd10_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
#End Region
End Class
