''' <summary>
''' Tells the installed version and its date. The program names no update server, so nothing is
''' fetched.
''' </summary>
Public Class InfoUpdate
    Private Sub InfoUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ApplicationTitle.Text = Startform.ApplicationTitle.Text
        InfoLabel.Text = "Installed version: " & Startform.AppVersion.Text & ControlChars.NewLine &
            "Version date: " & Date.ParseExact(VersionDateID.ToString, "yyyyMMdd", Nothing).ToString("yyyy-MM-dd")
        OKButton.Select()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
