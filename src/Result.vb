' A results window that takes its data from MainForm's grids and combo boxes, draws four charts
' (substance spectrum, water, light for one month, and monthly half-lives) and shows a
' tab-formatted text report. Result_Load fills the selectors and draws the charts. Changing a
' selector redraws its chart through DrawInputChart, and a month change also writes back to
' MainForm and calls its ComposeLightData first. The save, print and copy buttons all act on
' ResultTabControl.SelectedIndex: 0 to 3 pick a chart and 4 picks the report. Printing needs
' BeginPrint to snapshot the report lines before PrintPage pages through them.
Imports System.IO
Imports System.Drawing.Printing


Public Class Result
    ''' <summary>
    ''' MainForm.LocationComboBox index captured at load, so Cancel can put it back.
    ''' </summary>
    Dim oldindex As Integer = 0
    ''' <summary>
    ''' Folder of the last single save or save-all, used as the starting folder of the save-all
    ''' dialog. It is empty until the first save.
    ''' </summary>
    Dim RememberMyLastPath As String

    ''' <summary>
    ''' Undoes any location change made while this form was open by restoring the index captured in
    ''' Result_Load. It then re-enables and shows MainForm before closing.
    ''' </summary>
    Private Sub CancButton_Click(sender As Object, e As EventArgs) Handles CancButton.Click
        MainForm.LocationComboBox.SelectedIndex = oldindex
        MainForm.Enabled = True
        MainForm.Show()
        Me.Close()
    End Sub

    Private Sub Result_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captured first, before anything below can touch MainForm.
        oldindex = MainForm.LocationComboBox.SelectedIndex
        TabPage1.Text = "Substance"
        TabPage4.Text = "Water"
        TabPage5.Text = "Light"
        TabPage2.Text = "Result"
        TabPage3.Text = "Report"

        ' Column 0 of ExpDataDGV is the X column, so only columns 1 onward become items. With 4
        ' columns the items are headers 1, 2 and 3, and item k matches chart series k in
        ' DrawInputChart.
        For i As Integer = 0 To MainForm.ExpDataDGV.ColumnCount - 2
            SubstanceComboBox.Items.Add(MainForm.ExpDataDGV.Columns(i + 1).HeaderText)
        Next

        ' Setting the index raises SelectedIndexChanged, which draws the substance spectrum chart.
        ' The grid must therefore have at least two columns.
        SubstanceComboBox.SelectedIndex = 0

        For i As Integer = 0 To MainForm.MonthComboBox.Items.Count - 1
            MonthComboBox.Items.Add(MainForm.MonthComboBox.Items.Item(i))
        Next

        ' The selected items are converted to text implicitly, so an empty selection leaves the
        ' box blank.
        WaterTextBox.Text = MainForm.WaterComboBox.SelectedItem
        LocationTextBox.Text = MainForm.LocationComboBox.SelectedItem

        ' The result chart reads only the results array, so it does not depend on the selectors.
        DrawResultChart()
        DrawInputChart(MainForm.WaterDataGridView, WaterChart)

        ' Set after the items exist. A change raises MonthComboBox_SelectedIndexChanged, which
        ' draws the light chart and fills the intensity and day-length boxes. If the index ends up
        ' the same as before (-1), no event fires and those stay empty.
        MonthComboBox.SelectedIndex = MainForm.MonthComboBox.SelectedIndex

        ReportRichTextBox.Text = ""
        ' The tab stops below are applied only after the text is in place, because SelectionTabs
        ' acts on the paragraphs that exist inside the current selection.
        ReportRichTextBox.Text = WriteReport.ToString

        ReportRichTextBox.SelectAll()
        ' Default tab stops for the whole report. The two selections below then override them from
        ' each heading onward.
        ReportRichTextBox.SelectionTabs = New Integer() {300, 400}

        'Marks selection beginning and end
        ReportRichTextBox.Select(ReportRichTextBox.Find("UV-Spectrum of the substance"), ReportRichTextBox.Find("RESULTS OF THE CALCULATION"))

        'Sets tabs
        ReportRichTextBox.SelectionTabs = New Integer() {150, 350, 500}

        'Marks selection beginning and end
        ReportRichTextBox.Select(ReportRichTextBox.Find("RESULTS OF THE CALCULATION"), ReportRichTextBox.Text.Length)

        'Sets tabs
        ReportRichTextBox.SelectionTabs = New Integer() {80, 160, 240, 320, 400, 480, 560}

        'Force Instand to select at position 0
        ReportRichTextBox.SelectAll()

        'Set font
        ReportRichTextBox.SelectionFont = New Drawing.Font("Courier New", 9, FontStyle.Regular)
    End Sub
    
    ''' <summary>
    ''' Rebuilds a line chart from a grid whose column 0 is X and whose other columns each become
    ''' one series. Every series is created hidden, and only one is then enabled. Rows 0 to
    ''' Rows.Count - 2 are used: a grid reporting 5 rows plots rows 0 to 3.
    ''' </summary>
    Sub DrawInputChart(DGV As DataGridView, InputChart As DataVisualization.Charting.Chart)

        Dim Font As System.Drawing.Font

        With InputChart
            .ChartAreas.Clear()
            .ChartAreas.Add("0")
            .Series.Clear()
            .Titles.Clear()

            'Define AxisX range
            .ChartAreas(0).AxisX.Minimum = CDbl(DGV.Item(0, 0).Value)
            ' The X range is taken from the first and last plotted rows, so it spans the data only
            ' when column 0 is in ascending order.
            .ChartAreas(0).AxisX.Maximum = CDbl(DGV.Item(0, DGV.Rows.Count - 2).Value)
            .ChartAreas(0).AxisY.Minimum = 0

            ' Naming the axis
            .ChartAreas(0).AxisX.Title = DGV.Columns(0).HeaderText
            ' The spectrum chart is told apart by its control name. Its Y title follows the chosen
            ' substance, while the other charts use the header of column 1.
            If InputChart.Name = "SubstanceSpectrumChart" Then
                .ChartAreas(0).AxisY.Title = SubstanceComboBox.SelectedItem
            Else
                .ChartAreas(0).AxisY.Title = DGV.Columns(1).HeaderText
            End If

            Font = New Drawing.Font("Arial", 16)

            .ChartAreas(0).AxisX.TitleFont = Font
            .ChartAreas(0).AxisY.TitleFont = Font

            .ChartAreas(0).AxisX.LabelStyle.Font = New Drawing.Font("Thahoma", 12, FontStyle.Regular)
            .ChartAreas(0).AxisY.LabelStyle.Font = New Drawing.Font("Thahoma", 12, FontStyle.Regular)

            ' Creating Series
            For i As Integer = 0 To DGV.ColumnCount - 2
                ' Series i is named after column i + 1, which is the same order SubstanceComboBox
                ' was filled in.
                .Series.Add(New DataVisualization.Charting.Series(DGV.Columns(i + 1).HeaderText))
            Next

            'Customize Series
            For iSeries As Integer = 0 To .Series.Count - 1
                .Series(iSeries).MarkerSize = 8
                .Series(iSeries).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(iSeries).BorderWidth = 3
                .Series(iSeries).IsVisibleInLegend = False
                ' All series start hidden, and the branch below enables exactly one.
                .Series(iSeries).Enabled = False
                .Series(iSeries).Color = Drawing.Color.Coral
            Next

            'Adding Points
            For jSeries As Integer = 0 To DGV.Columns.Count - 2
                ' Every row value is converted with CDbl, so an empty or non-numeric cell in the
                ' plotted rows throws.
                For iRow As Integer = 0 To DGV.Rows.Count - 2
                    .Series(jSeries).Points.AddXY(CDbl(DGV.Item(0, iRow).Value), CDbl(DGV.Item(jSeries + 1, iRow).Value))
                Next
            Next

            'Draw Spectra on chart
            If InputChart.Name = "SubstanceSpectrumChart" Then
                ' Works because combo item k and series k both come from column k + 1.
                .Series(SubstanceComboBox.SelectedIndex).Enabled = True
            Else
                .Series(0).Enabled = True
            End If

            ' Light and water get their own colours, and light its number format
            If InputChart.Name = "LightChart" Then
                .Series(0).Color = Drawing.Color.Gold
                ' Light values get scientific notation on the Y axis, for example 0.00E+00 style
                ' labels.
                .ChartAreas(0).AxisY.LabelStyle.Format = "0.00E+00"
            End If

            If InputChart.Name = "WaterChart" Then
                .Series(0).Color = Drawing.Color.DeepSkyBlue
            End If

        End With
    End Sub

    ''' <summary>
    ''' Plots DT50min, DT50 and DT50max for months 0 to 11 of results, with each point placed on the
    ''' first day of its month in a fixed year. The axis therefore runs from Jan 1 to Dec 1, and
    ''' only the month name is shown. results must hold at least 12 entries.
    ''' </summary>
    Sub DrawResultChart()
        Dim Font As System.Drawing.Font

        With ResultChart
            .ChartAreas.Clear()
            .ChartAreas.Add("0")
            .Series.Clear()
            .Titles.Clear()

            'Define AxisX range
            .ChartAreas(0).AxisX.Minimum = New Date(2018, 1, 1).ToOADate
            .ChartAreas(0).AxisX.Maximum = New Date(2018, 12, 1).ToOADate
            .ChartAreas(0).AxisY.Minimum = 0

            ' Naming the axis
            .ChartAreas(0).AxisX.Title = "Month"
            ' The unit is decided once, from month 0's DT50min alone, and applies to all three
            ' series and every month.
            If results(0).DT50min > 365 Then
                .ChartAreas(0).AxisY.Title = "Half life (y)"
            Else
                .ChartAreas(0).AxisY.Title = "Half life (d)"
            End If

            ' Monthly intervals with the MMM format give one rotated month label per point.
            .ChartAreas(0).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas(0).AxisX.LabelStyle.Format = "MMM"
            .ChartAreas(0).AxisX.LabelStyle.Angle = -90

            Font = New Drawing.Font("Arial", 16)

            .ChartAreas(0).AxisX.TitleFont = Font
            .ChartAreas(0).AxisY.TitleFont = Font

            .ChartAreas(0).AxisX.LabelStyle.Font = New Drawing.Font("Thahoma", 12, FontStyle.Regular)
            .ChartAreas(0).AxisY.LabelStyle.Font = New Drawing.Font("Thahoma", 12, FontStyle.Regular)

            ' Creating Series and adding it to chart
            .Series.Add(New DataVisualization.Charting.Series("Min DegT50"))
            .Series.Add(New DataVisualization.Charting.Series("DegT50"))
            .Series.Add(New DataVisualization.Charting.Series("Max DegT50"))

            'Customize Series
            For iSeries As Integer = 0 To .Series.Count - 1
                .Series(iSeries).MarkerSize = 8
                .Series(iSeries).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(iSeries).BorderWidth = 3
                .Series(iSeries).IsVisibleInLegend = True
            Next

            'Adding Points
            For iMonth As Integer = 0 To 11
                ' When years are used, every value is divided by 365. For example, a DT50 of 730
                ' days is plotted as 2.
                If results(0).DT50min > 365 Then
                    .Series(0).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50min / 365)
                    .Series(1).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50 / 365)
                    .Series(2).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50max / 365)
                Else
                    .Series(0).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50min)
                    .Series(1).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50)
                    .Series(2).Points.AddXY(New Date(2018, iMonth + 1, 1), results(iMonth).DT50max)
                End If
            Next

        End With
    End Sub

    Private Sub SubstanceSpectrumChart_Click(sender As Object, e As EventArgs) Handles SubstanceSpectrumChart.Click

    End Sub

    Private Sub SubstanceComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SubstanceComboBox.SelectedIndexChanged
        DrawInputChart(MainForm.ExpDataDGV, SubstanceSpectrumChart)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        MainForm.MonthComboBox.SelectedIndex = MonthComboBox.SelectedIndex
        MainForm.ComposeLightData()
        DrawInputChart(MainForm.LightDataGridView, LightChart)

        MinITextBox.Text = MainForm.MinITextBox.Text
        MaxITextBox.Text = MainForm.MaxITextBox.Text
        LightDayTextBox.Text = MainForm.LightDayTextBox.Text
    End Sub


    ''' <summary>
    ''' Saves the current tab to a file. The report tab writes plain text, and a chart tab writes an
    ''' image. The suggested name is the substance, today's date as yyyyMMdd, and the tab's caption,
    ''' with the chosen substance or month added on tabs 0 and 2. ReplaceSpaces is applied to the
    ''' whole name.
    ''' </summary>
    Private Sub SpeichernToolStripButton_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripButton.Click
        Dim saveFileDialog As New SaveFileDialog()
        Dim s As String = ""

        s = MainForm.SubstanceTextBox.Text + "_" + Date.Today.ToString("yyyyMMdd") + "_"

        ' Tab 4 is the report tab. Chart tabs are 0 spectrum, 1 water, 2 light and 3 result,
        ' matching the Select Case below.
        If ResultTabControl.SelectedIndex = 4 Then
            saveFileDialog.Filter = "txt files (*.txt)|*.txt"
            saveFileDialog.FilterIndex = 2
            saveFileDialog.FileName = ReplaceSpaces(s) + "_Report"
        Else

            saveFileDialog.Filter = "jpeg files (*.jpeg)|*.jpeg"
            saveFileDialog.FilterIndex = 2

            s += ResultTabControl.TabPages(ResultTabControl.SelectedIndex).Text

            Select Case ResultTabControl.SelectedIndex
                Case 0
                    s += "_" + SubstanceComboBox.SelectedItem
                Case 2
                    s += "_" + MonthComboBox.SelectedItem
                Case Else
            End Select

            saveFileDialog.FileName = ReplaceSpaces(s)
        End If

        If saveFileDialog.ShowDialog = DialogResult.OK Then
            If ResultTabControl.SelectedIndex = 4 Then
                ReportRichTextBox.SaveFile(saveFileDialog.FileName, RichTextBoxStreamType.PlainText)
            Else
                ' The chart is rendered as JPEG into memory and then written out through a Bitmap.
                Using ms As New MemoryStream()
                    Select Case ResultTabControl.SelectedIndex
                        Case 0
                            SubstanceSpectrumChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case 1
                            WaterChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case 2
                            LightChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case 3
                            ResultChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case Else
                    End Select

                    Using bm As New Bitmap(ms)
                        bm.Save(saveFileDialog.FileName)
                    End Using
                End Using
            End If
            ' Updated only when the dialog is confirmed, so a cancelled save keeps the earlier
            ' folder.
            RememberMyLastPath = Path.GetDirectoryName(saveFileDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Writes every view into one chosen folder: one spectrum per substance, the water chart, one
    ''' light chart per month, the result chart and the report. The name prefix adds the water
    ''' selection to the substance and date.
    ''' </summary>
    Private Sub SaveAllToolStripButton1_Click(sender As Object, e As EventArgs) Handles SaveAllToolStripButton1.Click
        Dim existingIndex As Integer
        Dim folderBrowserDialog As New FolderBrowserDialog()
        Dim s As String = ""
        folderBrowserDialog.SelectedPath = RememberMyLastPath

        Dim basename As String = ""
        basename = MainForm.SubstanceTextBox.Text + "_" + MainForm.WaterComboBox.SelectedItem + "_" + Date.Today.ToString("yyyyMMdd") + "_"
        existingIndex = 0

        If folderBrowserDialog.ShowDialog = DialogResult.OK Then

            ' The user's substance choice is saved so it can be restored after the loop.
            existingIndex = SubstanceComboBox.SelectedIndex
            'Save chart tab 0 - substance
            For i As Integer = 0 To SubstanceComboBox.Items.Count - 1
                ' Changing the index fires SubstanceComboBox_SelectedIndexChanged, which redraws
                ' the chart for that substance before it is captured below.
                SubstanceComboBox.SelectedIndex = i
                s = folderBrowserDialog.SelectedPath + Path.DirectorySeparatorChar + ReplaceSpaces(basename + TabPage1.Text) + "_" + SubstanceComboBox.SelectedItem + ".jpeg"

                Using ms As New MemoryStream()
                    SubstanceSpectrumChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Using bm As New Bitmap(ms)
                        bm.Save(s)
                    End Using
                End Using
            Next
            ' Restoring the index redraws the chart the user had selected.
            SubstanceComboBox.SelectedIndex = existingIndex

            'Save chart tab 1 - water
            s = folderBrowserDialog.SelectedPath + Path.DirectorySeparatorChar + ReplaceSpaces(basename + TabPage4.Text) + ".jpeg"
            Using ms As New MemoryStream()
                WaterChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                Using bm As New Bitmap(ms)
                    bm.Save(s)
                End Using
            End Using

            'Save chart tab 2 - light:
            existingIndex = MonthComboBox.SelectedIndex
            For i As Integer = 0 To MonthComboBox.Items.Count - 1
                ' Each change runs MonthComboBox_SelectedIndexChanged, which also moves MainForm's
                ' month and calls ComposeLightData. That is why the original index is restored
                ' after the loop.
                MonthComboBox.SelectedIndex = i
                s = folderBrowserDialog.SelectedPath + Path.DirectorySeparatorChar + ReplaceSpaces(basename + TabPage5.Text) + "_" + MonthComboBox.SelectedItem + ".jpeg"
                Using ms As New MemoryStream()
                    LightChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Using bm As New Bitmap(ms)
                        bm.Save(s)
                    End Using
                End Using
            Next
            MonthComboBox.SelectedIndex = existingIndex

            'Save chart tab 3 - result:
            s = folderBrowserDialog.SelectedPath + Path.DirectorySeparatorChar + ReplaceSpaces(basename + TabPage2.Text) + ".jpeg"
            Using ms As New MemoryStream()
                ResultChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                Using bm As New Bitmap(ms)
                    bm.Save(s)
                End Using
            End Using

            'Save report
            s = folderBrowserDialog.SelectedPath + Path.DirectorySeparatorChar + basename + "Report" + ".txt"
            ' The report name is built from basename directly, without ReplaceSpaces.
            ReportRichTextBox.SaveFile(s, RichTextBoxStreamType.PlainText)

            RememberMyLastPath = folderBrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub DruckenToolStripButton_Click(sender As Object, e As EventArgs) Handles DruckenToolStripButton.Click
        ' Landscape is set before the dialog so that the dialog shows it as the default.
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    ''' <summary>
    ''' iPageNum, iOffset, sData and iArraySize are shared by BeginPrint and PrintPage across the
    ''' pages of one print job.
    ''' </summary>
    Dim iPageNum As Integer
    Dim iOffset As Integer
    Dim sData(10000) As String
    Dim iArraySize As Integer

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        iArraySize = 0
        iOffset = 0
        iPageNum = 0
        For Each strLine As String In ReportRichTextBox.Lines
            sData(iArraySize) = strLine
            iArraySize += 1
        Next
    End Sub


    ''' <summary>
    ''' Called once per page. On the report tab it draws lines from iOffset onward and sets
    ''' HasMorePages while lines remain, so the next call continues where this page stopped.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If ResultTabControl.SelectedIndex = 4 Then
            Dim StartX As Single = e.MarginBounds.Left
            Dim StartY As Single = e.MarginBounds.Top
            Dim LineHeight As Single
            Dim brush As Brush = New SolidBrush(ReportRichTextBox.ForeColor)

            LineHeight = ReportRichTextBox.Font.GetHeight(e.Graphics)
            iPageNum = iPageNum + 1

            ' A line is drawn only if it fits entirely above the bottom margin. With a margin
            ' height of 700 and a line height of 14, lines k = 0 to 48 fit, so 49 lines are
            ' printed per page.
            Do While StartY + LineHeight < e.MarginBounds.Bottom _
                And iOffset < iArraySize
                e.Graphics.DrawString(sData(iOffset), ReportRichTextBox.Font, brush, _
                                      StartX, StartY)
                iOffset = iOffset + 1
                StartY = StartY + LineHeight
            Loop
            brush.Dispose()

            ' HasMorePages defaults to false, so the last page ends the job.
            If iOffset < iArraySize Then
                e.HasMorePages = True
            End If

        Else
            ' The chart image is drawn at the page origin, not inside the margins.
            Using ms As New MemoryStream()

                ' Chart tabs print a single page, because HasMorePages is never set on this
                ' branch.
                Select Case ResultTabControl.SelectedIndex
                    Case 0
                        SubstanceSpectrumChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 1
                        WaterChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 2
                        LightChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 3
                        ResultChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case Else
                End Select

                Using bm As New Bitmap(ms)
                    e.Graphics.DrawImage(bm, 0, 0)
                End Using

            End Using

        End If
    End Sub

    ''' <summary>
    ''' Copies to the clipboard: the selected report text on tab 4, otherwise the current chart as
    ''' an image.
    ''' </summary>
    Private Sub KopierenToolStripButton_Click(sender As Object, e As EventArgs) Handles KopierenToolStripButton.Click
        If ResultTabControl.SelectedIndex = 4 Then
            ' No selection copies nothing: SetText refuses empty text.
            If ReportRichTextBox.SelectionLength = 0 Then Exit Sub
            Dim dataObj As New DataObject()
            ' RTF and plain text are placed on one DataObject, so a paste target can take either
            ' format. True keeps the data on the clipboard after the program exits.
            dataObj.SetText(ReportRichTextBox.SelectedRtf _
                    , TextDataFormat.Rtf)
            dataObj.SetText(ReportRichTextBox.SelectedText _
                    , TextDataFormat.Text)
            Clipboard.SetDataObject(dataObj, True)
        Else
            Using ms As New MemoryStream()

                Select Case ResultTabControl.SelectedIndex
                    Case 0
                        SubstanceSpectrumChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 1
                        WaterChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 2
                        LightChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case 3
                        ResultChart.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case Else
                End Select

                Using bm As New Bitmap(ms)
                    ' A copy of its own: Mono's clipboard reads the image only when a program asks for it.
                    Clipboard.SetImage(New Bitmap(bm))
                End Using
            End Using
        End If
    End Sub
End Class
