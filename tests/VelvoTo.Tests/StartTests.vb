''' <summary>
''' Checks that a newly built main form opens on its first tab page.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FormBuildsBehindTheLicenceAndShowsItsFirstPage()
        Using f = NewForm()
            Assert.Equal(0, f.TabControl1.SelectedIndex)
        End Using
    End Sub
End Class
