Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

''' <summary>What ends at the host: the clipboard, files, the printer, and closing.</summary>
Public Class ToolbarTests
    ''' <summary>
    ''' The GUID in the folder's name keeps test runs from sharing files; the save test deletes the
    ''' folder at its end.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "evlebex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Presses the open dialog's OK: a save dialog writes its proposed name into the folder.</summary>
    Private Shared Sub AcceptDialog(Optional folder As String = Nothing)
        ' The dialog is taken to be the last open form. With a folder, the code reaches through
        ' the dialog's private owner field to the FileDialog's private file name box and save
        ' button, each found by name through reflection. It puts the folder in front of the
        ' proposed name, so that a proposed Test_<day>__Report.txt is written inside that folder.
        Ui.Later(Sub()
                     Dim dialog = Application.OpenForms.Cast(Of Form).Last()
                     If folder Is Nothing Then
                         ' Without a folder, the button labelled OK is pressed and whatever the
                         ' dialog offers is accepted.
                         dialog.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                     Else
                         Dim owner = dialog.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                         Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
                         Dim fileName = CType(field("fileNameComboBox"), ComboBox)
                         fileName.Text = Path.Combine(folder, fileName.Text)
                         CType(field("openSaveButton"), Button).PerformClick()
                     End If
                 End Sub)
    End Sub

    ''' <summary>Tab-separated rows from the clipboard land in the substance grid.</summary>
    <Fact>
    Sub PasteFromClipboardFillsTheGrid()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   ' Two tab-separated rows pasted at the top-left cell fill two rows of three
                   ' columns.
                   Ui.XSel("290" & vbTab & "100" & vbTab & "0.5" & vbCrLf & "300" & vbTab & "50" & vbTab & "0.25" & vbCrLf)
                   main.ExpDataDGV.CurrentCell = main.ExpDataDGV.Item(0, 0)
                   main.PasteToolStripMenuItem.PerformClick()
                   Assert.Equal({"290", "100", "0.5", "300", "50", "0.25"}, {0, 1}.SelectMany(Function(r) {0, 1, 2}.Select(Function(c) CStr(main.ExpDataDGV.Item(c, r).Value))))

                   ' From a cell right of the first column, what runs past the last column is left out.
                   Ui.XSel("90" & vbTab & "0.4" & vbTab & "7" & vbCrLf)
                   main.ExpDataDGV.CurrentCell = main.ExpDataDGV.Item(1, 1)
                   main.PasteToolStripMenuItem.PerformClick()
                   ' The first column keeps 300 and the next two take 90 and 0.4; the third value,
                   ' 7, has no column to go to.
                   Assert.Equal({"300", "90", "0.4"}, {0, 1, 2}.Select(Function(c) CStr(main.ExpDataDGV.Item(c, 1).Value)))
               End Sub)
    End Sub

    ''' <summary>The substance grid with its headers is on the clipboard as text.</summary>
    <Fact>
    Sub CopyIntoClipboardPutsTheGridAsText()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   main.ExpDataDGV.Rows.Add("290", "100", "0.5")
                   main.CopyToolStripMenuItem.PerformClick()
                   ' The copy must carry the three column headers as well as the data row, each
                   ' separated by tabs.
                   Dim text = Ui.XClip("-o")
                   Assert.Contains("Wavelength (nm)" & vbTab & "Extinction coefficient (-)" & vbTab & "Quantum yield (-)", text)
                   Assert.Contains("290" & vbTab & "100" & vbTab & "0.5", text)
               End Sub)
    End Sub

    ''' <summary>Save writes the report or the chart; Save all writes every chart and the report.</summary>
    <Fact>
    Sub SaveAndSaveAllWriteTheFiles()
        Ui.Run(Sub()
                   Dim result = Ui.OpenResult()
                   Dim folder = NewFolder()
                   Dim day = Date.Today.ToString("yyyyMMdd")
                   ' Tab 4 is Report, so Save writes a text file; tab 3 is Result, so the second
                   ' Save writes a JPEG. Both names carry today's date.
                   result.ResultTabControl.SelectedIndex = 4
                   AcceptDialog(folder)
                   result.SpeichernToolStripButton.PerformClick()
                   Ui.ThrowLaterFailure()
                   ' Line ends are unified and trailing line feeds dropped, so the box's text and
                   ' the file compare equal whichever line ending either uses; text ending in CR
                   ' LF loses that ending.
                   Dim lines = Function(t As String) t.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).TrimEnd(ChrW(10))
                   Assert.Equal(lines(result.ReportRichTextBox.Text), lines(File.ReadAllText(Path.Combine(folder, "Test_" & day & "__Report.txt"))))

                   result.ResultTabControl.SelectedIndex = 3
                   AcceptDialog(folder)
                   result.SpeichernToolStripButton.PerformClick()
                   Ui.ThrowLaterFailure()
                   ' The Using block releases the image file before the folder is deleted. The
                   ' saved picture must have the chart control's size.
                   Using saved = Image.FromFile(Path.Combine(folder, "Test_" & day & "_Result.jpeg"))
                       Assert.Equal(result.ResultChart.Size, saved.Size)
                       Assert.Equal(Imaging.ImageFormat.Jpeg, saved.RawFormat)
                   End Using

                   ' Save all opens at the folder of the last save.
                   AcceptDialog()
                   result.SaveAllToolStripButton1.PerformClick()
                   Ui.ThrowLaterFailure()
                   ' Four charts plus one light chart per month make 16 JPEGs, and with the report
                   ' that is 17 files; adding the two single saves gives 19. The chart names carry
                   ' Clearlake without a space, the report name Clear lake with one.
                   Dim names = {"Substance_Extinction coefficient (-)", "Substance_Quantum yield (-)", "Water", "Result"}.
                       Concat(Ui.Forms.MainForm.MonthComboBox.Items.Cast(Of String).Select(Function(m) "Light_" & m)).
                       Select(Function(n) "Test_Clearlake_" & day & "_" & n & ".jpeg").Concat({"Test_Clear lake_" & day & "_Report.txt"})
                   For Each name In names
                       Assert.True(File.Exists(Path.Combine(folder, name)), name)
                   Next
                   Assert.Equal(19, Directory.GetFiles(folder).Length)
                   ' The folder is deleted recursively, and only when every check above has
                   ' passed, since a failed assertion ends the test first.
                   Directory.Delete(folder, True)
               End Sub)
    End Sub

    ''' <summary>The report prints its lines over pages; a chart prints on one page.</summary>
    <Fact>
    Sub PrintPagesTheReportAndPrintsAChart()
        Ui.Run(Sub()
                   Dim result = Ui.OpenResult()
                   Dim document = result.PrintDocument1
                   Dim perPage As Integer
                   ' The handler records how many report lines fit the margin height, less one and
                   ' rounded up: a 750-unit margin with 15-unit lines gives 49.
                   AddHandler document.PrintPage, Sub(sender, e) perPage = CInt(Math.Ceiling(e.MarginBounds.Height / result.ReportRichTextBox.Font.GetHeight(e.Graphics) - 1))
                   result.ResultTabControl.SelectedIndex = 4
                   Dim preview As New PreviewPrintController
                   ' A PreviewPrintController keeps the pages instead of sending them to a
                   ' printer, and GetPreviewPageInfo returns one entry per page.
                   document.PrintController = preview
                   document.DefaultPageSettings.Landscape = True
                   document.Print()
                   Dim lines = result.ReportRichTextBox.Lines.Length
                   Assert.True(lines > perPage)
                   ' The expected page count is lines over lines per page, rounded up: 120 lines
                   ' at 49 per page gives 3.
                   Assert.Equal(CInt(Math.Ceiling(lines / perPage)), preview.GetPreviewPageInfo().Length)

                   result.ResultTabControl.SelectedIndex = 3
                   ' A fresh controller means only the chart's pages are counted, and the chart
                   ' must fit on one page.
                   preview = New PreviewPrintController
                   document.PrintController = preview
                   document.Print()
                   Assert.Single(preview.GetPreviewPageInfo())
               End Sub)
    End Sub

    ''' <summary>Copy puts the selected report text, or the chart as an image, on the clipboard.</summary>
    <Fact>
    Sub CopyPutsReportTextOrChartOnTheClipboard()
        Ui.Run(Sub()
                   Dim result = Ui.OpenResult()
                   result.ResultTabControl.SelectedIndex = 4
                   result.ReportRichTextBox.SelectAll()
                   result.KopierenToolStripButton.PerformClick()
                   ' Copied report text is offered both as rich text and as plain text.
                   Assert.Contains("RICHTEXTFORMAT", Ui.XClip("-o -t TARGETS"))
                   Assert.Contains("RESULTS OF THE CALCULATION", Ui.XClip("-o"))
                   ' With nothing selected, Copy leaves the clipboard as it was.
                   result.ReportRichTextBox.DeselectAll()
                   result.KopierenToolStripButton.PerformClick()
                   Assert.Contains("RESULTS OF THE CALCULATION", Ui.XClip("-o"))

                   result.ResultTabControl.SelectedIndex = 3
                   result.KopierenToolStripButton.PerformClick()
                   ' On the chart tab, Copy puts an image on the clipboard instead of text.
                   Assert.Contains("PIXMAP", Ui.XClip("-o -t TARGETS"))
                   ' Another program's paste: the chart itself, as PNG data.
                   Assert.Contains("PNG" & vbCrLf, Ui.XClip("-o -t BITMAP"))
               End Sub)
    End Sub

    ''' <summary>Cancel closes Result, enables MainForm and restores its location.</summary>
    <Fact>
    Sub CancelReturnsToTheInputs()
        Ui.Run(Sub()
                   Dim result = Ui.OpenResult()
                   Dim main = Ui.Forms.MainForm
                   main.LocationComboBox.SelectedIndex = 1
                   result.CancButton.PerformClick()
                   Assert.True(result.IsDisposed)
                   Assert.True(main.Enabled)
                   ' The location chosen while Result was open must be set back to index 0 when
                   ' Cancel closes Result.
                   Assert.Equal(0, main.LocationComboBox.SelectedIndex)
               End Sub)
    End Sub

    ''' <summary>Exit, from the menu, closes the program's forms.</summary>
    <Fact>
    Sub ExitClosesTheForms()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
                   ' Exit must dispose MainForm and leave none of the program's forms open.
                   Assert.Empty(Application.OpenForms)
               End Sub)
    End Sub
End Class
