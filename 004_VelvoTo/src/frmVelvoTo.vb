' Holds the state and the designer-created controls of a tabbed Windows Forms window, with no
' method bodies, so these fields are the shared contract that the class's other partial code reads
' and writes. Connection state is kept as a type string, a connection string and separate OLE DB
' and ODBC connection objects, next to text for SQL, cube, insert, file, prompt-file and catalog
' values and a prompts flag. The controls are a menu strip, open and save dialogs, a tooltip, and
' thirteen tab pages carrying DataGridViews, buttons, labels and table layouts. Option Strict Off
' lets the class's code use late binding and implicit narrowing conversions without compile
' errors.
Option Strict Off
Option Explicit On
<System.ComponentModel.LicenseProvider(GetType(RegistryLicenseProvider))> _
<System.Runtime.InteropServices.Guid("3f2b591e-173c-44cf-9649-a48f9224ae8d")> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the System.ComponentModel.License base class, which is what LicenseManager returns
    ''' when it validates a type marked with the LicenseProvider attribute above.
    ''' </summary>
    Private _license As System.ComponentModel.License
    Private g_cnType As String
    ''' <summary>
    ''' OLE DB and ODBC connections are held side by side as separate fields; each is IDisposable
    ''' and keeps its database connection until it is closed or disposed.
    ''' </summary>
    Private g_OleDbSource As System.Data.OleDb.OleDbConnection
	Private g_OdbcSource As System.Data.Odbc.OdbcConnection
    Private g_sql As String
    Private g_cube As String
    Private g_insert As String
    Private g_file As String
    Private g_prompts As Boolean
    ''' <summary>
    ''' Kept apart from _license, so this license state and the License object can be tested
    ''' separately.
    ''' </summary>
    Private g_licensed As miscAcc.LorvoRoLicenseState
    ''' <summary>
    ''' If passed to either connection, its syntax has to suit that provider: OLE DB strings name a
    ''' Provider, while ODBC strings name a Driver or a DSN.
    ''' </summary>
    Private g_cnStr As String
    Private g_promptFile As String
    Private g_tableCatalog As String

    ''' <summary>
    ''' An Integer field starts at 0 until assigned, which is also the index of a TabControl's first
    ''' page.
    ''' </summary>
    Private g_currTab As Integer
    ''' <summary>
    ''' Win32 ExitProcess ends the whole process at once with the given exit code and never returns,
    ''' so FormClosing events, the caller's Finally blocks and Dispose calls do not run and any open
    ''' connection is dropped without being closed.
    ''' </summary>
    Private Declare Sub exitProcess Lib "kernel32" Alias "ExitProcess" (ByVal uExitCode As Integer)
    ''' <summary>
    ''' Uses the ANSI entry point, so the string arguments are marshalled as ANSI text in the system
    ''' code page; under the Win32 contract a return value above 32 means success and 32 or less
    ''' means failure.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Show-window command 1 (SW_SHOWNORMAL in Win32) activates the launched window and shows it at
    ''' its normal size and position; it fits ShellExecute's nShowCmd parameter and widens from
    ''' Short to Integer on the call.
    ''' </summary>
    Private Const SW_NORMAL As Short = 1

#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Public inside a Friend class, so it is still visible only within the assembly; with no
	''' WithEvents, its events can be wired only through AddHandler.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets handler methods attach through Handles clauses, and assigning a new object
	''' to one of these fields moves those handlers onto it automatically.
	''' </summary>
	Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuFileBar0 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuOpcionesAvanzado As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuOpciones As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuHelpContent As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuHelpBar0 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	''' <summary>
	''' Like ToolTip1, the two dialogs have no WithEvents, so a FileOk handler needs AddHandler;
	''' ShowDialog returns DialogResult.OK only when the user confirms a file.
	''' </summary>
	Public dlgOpen As System.Windows.Forms.OpenFileDialog
    Public dlgSave As System.Windows.Forms.SaveFileDialog
	Friend WithEvents _lbli04_2 As System.Windows.Forms.Label
        Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
        ''' <summary>
        ''' The position of each page in TabControl1.TabPages, not the number in its name, decides
        ''' the SelectedIndex value that page has.
        ''' </summary>
        Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
        Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
        Friend WithEvents lbl12 As System.Windows.Forms.Label
        Friend WithEvents _lbl12Loc_0 As System.Windows.Forms.Label
        Friend WithEvents _lbl12Loc_2 As System.Windows.Forms.Label
        ''' <summary>
        ''' A column belongs to whichever grid's Columns collection it is added to, not to the grid
        ''' declared beside it, and a DataGridViewColumn can sit in only one grid at a time; adding
        ''' it to a second grid throws.
        ''' </summary>
        Friend WithEvents dg11_0 As System.Windows.Forms.DataGridView
        Friend WithEvents Column86 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column87 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column88 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column89 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column90 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents _cmd11_0 As System.Windows.Forms.Button
        Friend WithEvents _cmd11_1 As System.Windows.Forms.Button
        Friend WithEvents _cmd11_2 As System.Windows.Forms.Button
        Friend WithEvents lbl11 As System.Windows.Forms.Label
        Friend WithEvents dg10_0 As System.Windows.Forms.DataGridView
        Friend WithEvents Column83 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column84 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column85 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents dg10_2 As System.Windows.Forms.DataGridView
        Friend WithEvents Column56 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column57 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column58 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column59 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column60 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column61 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column62 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column63 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents dg10_1 As System.Windows.Forms.DataGridView
        Friend WithEvents Column64 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column65 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column66 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column67 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column68 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column69 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column70 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column71 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column72 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column73 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column74 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column75 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column76 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column77 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column78 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column79 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column80 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column81 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column82 As System.Windows.Forms.DataGridViewTextBoxColumn
        ''' <summary>
        ''' The order of these button declarations has no effect on layout or keyboard order, which
        ''' come from each button's Location and TabIndex.
        ''' </summary>
        Friend WithEvents _cmd10_6 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_1 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_0 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_3 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_4 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_5 As System.Windows.Forms.Button
        Friend WithEvents _cmd10_2 As System.Windows.Forms.Button
        Friend WithEvents lbl10 As System.Windows.Forms.Label
        Friend WithEvents _cmd09_3 As System.Windows.Forms.Button
        Friend WithEvents _cmd09_4 As System.Windows.Forms.Button
        Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        ''' <summary>
        ''' A control inside a TableLayoutPanel is placed by its row and column cell and sized by
        ''' the table's row and column styles, not by its own Location.
        ''' </summary>
        Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents dg02_0 As System.Windows.Forms.DataGridView
        Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents dg02_1 As System.Windows.Forms.DataGridView
        Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents dg03_1 As System.Windows.Forms.DataGridView
        Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents dg03_0 As System.Windows.Forms.DataGridView
        Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents Column49 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column50 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column51 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column52 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column53 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column54 As System.Windows.Forms.DataGridViewTextBoxColumn
        ''' <summary>
        ''' A check box cell's Value can be Nothing before it is set, so code that reads Column55,
        ''' Column34, Column41 or Column40 has to handle a missing value as well as True and False.
        ''' </summary>
        Friend WithEvents Column55 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents Column34 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents Column41 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents Column35 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column36 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column37 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column38 As System.Windows.Forms.DataGridViewTextBoxColumn
        ''' <summary>
        ''' A combo box cell's Value must match one of its Items, or its ValueMember when the column
        ''' is bound; any other value raises the grid's DataError event when the cell is formatted.
        ''' </summary>
        Friend WithEvents Column39 As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents Column40 As System.Windows.Forms.DataGridViewCheckBoxColumn
#End Region 
End Class
