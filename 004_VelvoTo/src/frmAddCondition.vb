' Builds a condition: the user picks an operator in cmb(0), fills one or two text boxes, and
' inserts items from cmb(1) to cmb(3) into whichever text box last had focus, tracked in txti by
' txt_Enter. OK checks the grid rows, operator and required values before setting gOk True and
' closing; Cancel sets gOk False.
Option Compare Text
Option Strict Off
Option Explicit On
Friend Class frmAddCondition
	Inherits System.Windows.Forms.Form
	
	Public gOk As Boolean
	''' <summary>
	''' Index of the last entered text box; it starts at 0, so insertions go to txt(0) until another
	''' box is entered.
	''' </summary>
	Private txti As Integer
	
	Private Sub cmb_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb.TextChanged
		Dim Index As Short = cmb.GetIndex(eventSender)
		Select Case Index
			Case 1
				lblFormula.Text = formulasHelp(cmb(1).SelectedIndex)
		End Select
	End Sub
	
	Private Sub cmb_Scroll(ByRef Index As Short)
		
		Select Case Index
			
			Case 1
				If cmb(1).SelectedIndex >= 0 Then
					lblFormula.Text = formulasHelp(cmb(1).SelectedIndex)
				End If
				
		End Select
	End Sub
	
	Private Sub cmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb.SelectedIndexChanged
		Dim Index As Short = cmb.GetIndex(eventSender)
		
		Select Case Index
			
			Case 0
				txt(0).Enabled = True
				' Operator 9 takes no value, so both boxes are disabled; only operator 8 enables
				' the second box.
				If cmb(0).SelectedIndex = 9 Then
					txt(0).Enabled = False
					txt(1).Enabled = False
				ElseIf cmb(0).SelectedIndex = 8 Then 
					txt(1).Enabled = True
				Else
					txt(1).Enabled = False
				End If
				
			Case 1
				lblFormula.Text = formulasHelp(cmb(1).SelectedIndex)
				' Replaces the selection with the padded text; Mid is 1-based, so with "ab" and
				' the cursor at 1 this gives "a X b".
				txt(txti).Text = Mid(txt(txti).Text, 1, txt(txti).SelectionStart) & " " & cmb(1).Text & " " & Mid(txt(txti).Text, txt(txti).SelectionStart + txt(txti).SelectionLength + 1)
				
			Case 2
				' Keeps the text before "   (" and replaces the whole box, so "Name   (x)" becomes
				' "<<Name>>".
				txt(txti).Text = "<<" & Mid(cmb(2).Text, 1, InStr(1, cmb(2).Text, "   (", CompareMethod.Text) - 1) & ">>"
				
			Case 3
				txt(txti).Text = Mid(txt(txti).Text, 1, txt(txti).SelectionStart) & " {{" & _
					Mid(cmb(3).Text, 1, InStr(1, cmb(3).Text, "   (", CompareMethod.Text) - 1) & "}} " & _
					Mid(txt(txti).Text, txt(txti).SelectionStart + txt(txti).SelectionLength + 1)
		End Select
		
	End Sub
	
	Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
		Dim Index As Short = cmd.GetIndex(eventSender)
		
		Select Case Index
			
			Case 0
				If DataGridView1.RowCount < 1 Then
					MsgBox(locale.getMessage(3216), MsgBoxStyle.OkOnly, vProdName)
				ElseIf cmb(0).SelectedIndex < 0 Then 
					MsgBox(locale.getMessage(3217), MsgBoxStyle.OkOnly, vProdName)
				ElseIf txt(0).Text = "" And cmb(0).SelectedIndex <> 9 Then 
					MsgBox(locale.getMessage(3218), MsgBoxStyle.OkOnly, vProdName)
				ElseIf txt(1).Text = "" And cmb(0).SelectedIndex = 8 Then 
					MsgBox(locale.getMessage(3219), MsgBoxStyle.OkOnly, vProdName)
				Else
					' Closed: a dialog shown with ShowDialog is not disposed, so gOk stays readable.
					gOk = True
					Me.Close()
				End If
			Case 1
				gOk = False
				Me.Close()
				
		End Select
	End Sub
	
	Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
		Dim Index As Short = txt.GetIndex(eventSender)
		
		' Records the focused box so later combo picks insert there.
		txti = Index
	End Sub
End Class
