' Shows an about-style window: header text is copied from Startform, a fixed contact block is
' written into one rich text box, and release notes are read from the SQLite Version table into
' another. Clicking the picture or Label2 opens a web page, and OKButton closes the window.
Imports System.Data.SQLite
Public Class ReleaseForm
    Private Sub ReleaseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Copyright.Text = Startform.Copyright.Text
        ApplicationTitle.Text = Startform.ApplicationTitle.Text
        SubTitleLabel.Text = Startform.SubTitleLabel.Text
        Version.Text = Startform.AppVersion.Text
        PictureBox1.Cursor = Cursors.Hand
        Label2.Cursor = Cursors.Hand

        ' Replaces the version text copied from Startform a few lines above.
        Version.Text = "Version 3.0 (03.05.2019)"
        ContactRichTextBox.BackColor = Color.White
        ContactRichTextBox.Text = "Dr. Jane Sample" & ControlChars.NewLine
        ' Selects only the first line, the contact name, so that only it is coloured before the
        ' remaining lines are appended.
        ContactRichTextBox.Select(0, ContactRichTextBox.Lines(0).Length)
        ContactRichTextBox.SelectionColor = Color.FromArgb(57, 142, 196)
        ContactRichTextBox.DeselectAll()
        ContactRichTextBox.AppendText("Sample Institute" & ControlChars.NewLine)
        ContactRichTextBox.AppendText("Example Street 1" & ControlChars.NewLine)
        ContactRichTextBox.AppendText("12345 Sampletown, Germany" & ControlChars.NewLine)
        ContactRichTextBox.AppendText("Phone +49 0000 000-000" & ControlChars.NewLine)
        ContactRichTextBox.AppendText("jane.sample@institute.example")

        ReleaseRichTextBox.BackColor = Color.White

        Dim connect As New SQLiteConnection("Data Source=" & Module1.dbsource)
        Dim command As New SQLiteCommand
        Dim dbTable As New DataTable
        ' On any failure the exception is shown in a message box and loading goes on, so an empty
        ' table simply adds no release notes; Finally closes the connection either way.
        Try
            Dim dataAdapter As New SQLiteDataAdapter()
            dbTable.Clear()
            connect.Open()
            command = New SQLiteCommand("SELECT Date, Version, Note FROM Version", connect)
            dataAdapter.SelectCommand = command
            dataAdapter.Fill(dbTable)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            command.Dispose()
            connect.Close()
            connect.Dispose()
        End Try
        ' Each row adds a separator line, then "Version (Date)", then its Note, in the order the
        ' query returned the rows.
        For Each row In dbTable.Rows
            ReleaseRichTextBox.Text += "________________________________" & ControlChars.NewLine
            ReleaseRichTextBox.Text += row("Version") + " (" + row("Date") + ")" + ControlChars.NewLine
            ReleaseRichTextBox.Text += row("Note") + ControlChars.NewLine
        Next
        dbTable.Dispose()
        ReleaseRichTextBox.DeselectAll()
        ' Putting the caret at the end and scrolling shows the last appended row first.
        ReleaseRichTextBox.Select(ReleaseRichTextBox.Text.Length, 1)
        ReleaseRichTextBox.ScrollToCaret()
        ReleaseRichTextBox.Update()

        OKButton.Select()
    End Sub


    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        System.Diagnostics.Process.Start("https://www.institute.example/")
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Reuses the picture's handler, so both controls open the same page.
        PictureBox1_Click(sender, e)
    End Sub


End Class
