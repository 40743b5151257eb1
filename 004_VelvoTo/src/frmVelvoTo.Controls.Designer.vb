Option Strict Off
Option Explicit On

Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' These fields are WithEvents, so assigning a new control to one moves any Handles-bound
	''' handlers to that control, and setting it to Nothing detaches them.
	''' </summary>
	Public WithEvents _cmd08_2 As System.Windows.Forms.Button
	Public WithEvents _cmd08_3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Renaming any of these fields means changing every Handles clause and reference that uses the
    ''' old name, or the build fails.
    ''' </summary>
    Public WithEvents _lbli08_3 As System.Windows.Forms.Label
    Public WithEvents _lbli08_1 As System.Windows.Forms.Label
	Public WithEvents _cmd13_4 As System.Windows.Forms.Button
	Public WithEvents _cmd13_2 As System.Windows.Forms.Button
	Public WithEvents _cmd13_3 As System.Windows.Forms.Button
	Public WithEvents _cmd13_1 As System.Windows.Forms.Button
	Public WithEvents _cmd13_0 As System.Windows.Forms.Button
	Public WithEvents _cmd13_5 As System.Windows.Forms.Button
    Public WithEvents _txti13_0 As System.Windows.Forms.TextBox
    Public WithEvents _txti13_1 As System.Windows.Forms.TextBox
    Public WithEvents _lbli13_5 As System.Windows.Forms.Label
    Public WithEvents _lbli13_3 As System.Windows.Forms.Label
    Public WithEvents _lbli13_2 As System.Windows.Forms.Label
    Public WithEvents _lbli13_1 As System.Windows.Forms.Label
    Public WithEvents _lbli13_0 As System.Windows.Forms.Label
    Public WithEvents lbl13 As System.Windows.Forms.Label
    Public WithEvents _lbli13_4 As System.Windows.Forms.Label
    Public WithEvents _lbli13_6 As System.Windows.Forms.Label
    Public WithEvents _lbli13_7 As System.Windows.Forms.Label
    Public WithEvents _lbli13_8 As System.Windows.Forms.Label
    Public WithEvents _lbli13_9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The back and forward buttons have no page number in their names because they move the user
    ''' between all the pages.
    ''' </summary>
    Public WithEvents cmdBack As System.Windows.Forms.Button
    Public WithEvents cmdForward As System.Windows.Forms.Button
    Public WithEvents lbl01 As System.Windows.Forms.Label
    Public WithEvents _lblt01_4 As System.Windows.Forms.Label
    Public WithEvents _lblt01_0 As System.Windows.Forms.Label
    Public WithEvents _lblt01_1 As System.Windows.Forms.Label
    Public WithEvents _lblt01_2 As System.Windows.Forms.Label
    Public WithEvents _lblt01_3 As System.Windows.Forms.Label
    Public WithEvents _lblt01_5 As System.Windows.Forms.Label
    Public WithEvents _txt01_0 As System.Windows.Forms.TextBox
    Public WithEvents _cmb01_1 As System.Windows.Forms.ComboBox
    Public WithEvents _txt01_2 As System.Windows.Forms.TextBox
    Public WithEvents lbl02 As System.Windows.Forms.Label
    Public WithEvents _cmd02_0 As System.Windows.Forms.Button
	Public WithEvents _cmd02_2 As System.Windows.Forms.Button
	Public WithEvents _cmd01_0 As System.Windows.Forms.Button
    Public WithEvents _txt01_3 As System.Windows.Forms.TextBox
    Public WithEvents _txt01_1 As System.Windows.Forms.TextBox
    Public WithEvents _cmd01_1 As System.Windows.Forms.Button
    Public WithEvents lbl03 As System.Windows.Forms.Label
    Public WithEvents _cmd03_0 As System.Windows.Forms.Button
    Public WithEvents _cmd03_1 As System.Windows.Forms.Button
    Public WithEvents _cmd03_2 As System.Windows.Forms.Button
    Public WithEvents _chk03_0 As System.Windows.Forms.CheckBox
    Public WithEvents _cmd03_3 As System.Windows.Forms.Button
    Public WithEvents _cmd03_4 As System.Windows.Forms.Button
#End Region 
End Class
