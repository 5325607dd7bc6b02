''' <summary>
''' About window: the program's name and the version of its own assembly.
''' </summary>
Public Class control

    Private Sub control_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        VersionLabel.Text = "Version " & GetType(control).Assembly.GetName().Version.ToString()
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
