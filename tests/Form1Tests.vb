Public Class Form1Tests
    Inherits RunFolder

    <Fact>
    Public Sub LoadStartsTheGameClient()
        Using form As New our.Form1
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
