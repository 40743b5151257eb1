' Lets the user check the SQL held in txtSql, preview its result rows in frmViewData, and then
' apply or cancel. gOk ends up True only when Apply is confirmed with Yes; Cancel, or answering
' No, leaves it False. The connection type and the OLE DB and ODBC connections are only passed
' through to the preview form, which uses them to run the query.
Option Strict Off
Option Explicit On

Friend Class frmSql
	Inherits System.Windows.Forms.Form
	
	Public gCn_Type As String
	Public gCn_Oledb As System.Data.OleDb.OleDbConnection
	Public gCn_Odbc As System.Data.Odbc.OdbcConnection
	Public gOk As Boolean 'set to false with cancel
	
	Private Sub cmdSQL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSQL.Click
		Dim Index As Short = cmdSQL.GetIndex(eventSender)
		Dim frmD As frmViewData
		Select Case Index
			Case 1 'Cancel
				gOk = False
				Me.Close()
			Case 2 'Aplicar, close and set gOk from the answer. the sql is in the text box
				' Apply closes the form whichever answer is given; only the answer decides gOk.
				If MsgBox(locale.getMessage(4203) & vbCrLf & locale.getMessage(4205), MsgBoxStyle.YesNo, miscAcc.vProdName) = MsgBoxResult.Yes Then
					gOk = True
				Else
					gOk = False
				End If
				Me.Close()
			Case 3 'Datos
				frmD = New frmViewData()
                mensajes.initDialog(frmD)
                ' The wait cursor covers only the query run by sqlRefresh; the value returned here
                ' is passed back before ShowDialog, so the normal cursor is back while browsing.
                Dim oldC As Cursor = misc.setPointer(Cursors.WaitCursor)
				' These fields must be set before sqlRefresh, which reads them; an empty txtSql
				' makes the refresh return without querying.
				frmD.gCn_Type = gCn_Type
				frmD.gCn_Oledb = gCn_Oledb
				frmD.gCn_Odbc = gCn_Odbc
				frmD.gSql = txtSql.Text
				frmD.sqlRefresh()
                oldC = misc.setPointer(oldC)
                frmD.ShowDialog()
                ' A form shown with ShowDialog is hidden, not disposed, when closed, so it is
                ' disposed here.
                frmD.Dispose()
                frmD = Nothing

		End Select
	End Sub
	
	Private Sub frmSql_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		MsgBox(locale.getMessage(4204) & vbCrLf & locale.getMessage(4206), MsgBoxStyle.OkOnly, miscAcc.vProdName)
	End Sub
End Class
