''' <summary>
''' Runs the program's own application object and checks Startform's title, and that its start
''' button makes MainForm visible.
''' </summary>
Public Class StartTests
    ''' <summary>The program's own start makes Startform, and Start opens MainForm.</summary>
    <Fact>
    Sub StartShowsStartformAndStartOpensMainForm()
        Ui.Run(Sub()
                   Dim title As String = Nothing
                   Dim mainShown As Boolean
                   Ui.Later(Sub()
                                Dim start = Application.OpenForms.OfType(Of evlebex.Startform).Single()
                                title = start.ApplicationTitle.Text
                                start.StartButton.PerformClick()
                                mainShown = evlebex.My.MyProject.Forms.MainForm.Visible
                                start.Close()
                            End Sub)
                   ' app.Run does not return while its forms are open, so the findings are kept in
                   ' title and mainShown and asserted only after it returns.
                   Dim app As New evlebex.My.MyApplication()
                   app.Run(New String() {})
                   Ui.ThrowLaterFailure()
                   Assert.Equal("EVLEBEX 3.0.0", title)
                   Assert.True(mainShown)
               End Sub)
    End Sub
End Class
