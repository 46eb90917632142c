''' <summary>
''' Startup window. On load it builds a Major.Minor.Revision version string, appends it to the title
''' label, hides the separate version label and sets the shared version date. The start button opens
''' the main form.
''' </summary>
Public Class Startform

    Private Sub Startform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppVersion.Text = CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor) & "." & CStr(My.Application.Info.Version.Revision)
        ApplicationTitle.Text = ApplicationTitle.Text & " " & AppVersion.Text
        AppVersion.Visible = False
        'Set versioning date, must be changed for new version
        VersionDateID = 20181127
    End Sub

    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        MainForm.Show()
    End Sub

    Private Sub SubTitleLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubTitleLabel.Click

    End Sub
End Class
