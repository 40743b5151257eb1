' Stand-in for the COM components ADODB.Connection and MSDASC.DataLinks (the Windows Data Link
' dialog), which do not exist here: a plain dialog that takes an OLE DB connection string.

Namespace Global.ADODB
    Public Class Connection
        Public Property ConnectionString As String = ""
    End Class
End Namespace

Namespace Global.MSDASC
    Public Class DataLinks
        ''' <summary>The owner window of the dialog.</summary>
        Public Property hWnd As Integer

        ''' <summary>Asks for a new connection string; Cancel gives Nothing.</summary>
        Public Function PromptNew() As Object
            Using f As New Form, txt As New TextBox, ok As New Button, cancel As New Button
                f.Text = "Data Link"
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.ClientSize = New Size(420, 70)
                txt.SetBounds(8, 8, 404, 20)
                ok.SetBounds(256, 38, 75, 24) : ok.Text = "OK" : ok.DialogResult = DialogResult.OK
                cancel.SetBounds(337, 38, 75, 24) : cancel.Text = "Cancel" : cancel.DialogResult = DialogResult.Cancel
                f.Controls.AddRange(New Control() {txt, ok, cancel})
                f.AcceptButton = ok : f.CancelButton = cancel
                If f.ShowDialog(Control.FromHandle(New IntPtr(hWnd))) <> DialogResult.OK Then Return Nothing
                Return New ADODB.Connection With {.ConnectionString = txt.Text}
            End Using
        End Function
    End Class
End Namespace
