''' <summary>
''' Opens MainForm and checks that its combo boxes, grids and text boxes are filled at load and
''' follow a change of water body, month or location. It also checks that the About and Check
''' updates menu items open forms showing the expected text.
''' </summary>
Public Class MainFormTests
    ''' <summary>The three combo boxes and both grids fill from the database.</summary>
    <Fact>
    Sub LoadFillsTheInputsFromTheDatabase()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   ' The water bodies must come in exactly this order; index 2, used further down,
                   ' is the humic pond.
                   Assert.Equal({"Clear lake", "River", "Humic pond"}, main.WaterComboBox.Items.Cast(Of String))
                   Assert.Equal(3, main.LocationComboBox.Items.Count)
                   Assert.Equal(12, main.MonthComboBox.Items.Count)
                   Assert.Equal("January", main.MonthComboBox.SelectedItem)
                   ' Both spectra start at 290 nm. The light grid's last data row, 800 nm, sits at
                   ' Rows.Count - 2, because the final row is the empty one for new entries.
                   Assert.Equal(290.0, CDbl(main.WaterDataGridView.Item(0, 0).Value))
                   Assert.Equal(290.0, CDbl(main.LightDataGridView.Item(0, 0).Value))
                   Assert.Equal(800.0, CDbl(main.LightDataGridView.Item(0, main.LightDataGridView.Rows.Count - 2).Value))
               End Sub)
    End Sub

    ''' <summary>Another water body brings its own spectrum and depth.</summary>
    <Fact>
    Sub WaterBodyBringsItsSpectrumAndDepth()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   Assert.Equal("100", main.DepthTextBox.Text)
                   Dim clear = CDbl(main.WaterDataGridView.Item(1, 0).Value)
                   ' Switching from the clear lake, depth 100, to the humic pond must set the
                   ' depth to 30 and raise the first row's absorption more than tenfold.
                   main.WaterComboBox.SelectedIndex = 2
                   Assert.Equal("30", main.DepthTextBox.Text)
                   Assert.True(CDbl(main.WaterDataGridView.Item(1, 0).Value) > 10 * clear)
               End Sub)
    End Sub

    ''' <summary>A month or a location brings its own light spectrum and values.</summary>
    <Fact>
    Sub MonthAndLocationBringTheirLight()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   Dim janHours = main.LightDayTextBox.Text
                   Dim jan = CDbl(main.LightDataGridView.Item(1, 10).Value)
                   ' June, index 5, must have a day more than six hours longer than January's, and
                   ' light in grid row 10 more than three times as strong.
                   main.MonthComboBox.SelectedIndex = 5
                   Assert.True(CDbl(main.LightDayTextBox.Text) > CDbl(janHours) + 6)
                   Dim june = CDbl(main.LightDataGridView.Item(1, 10).Value)
                   Assert.True(june > 3 * jan)
                   ' The third location must change that June light and give a day under 13 hours,
                   ' while both intensity boxes stay filled.
                   main.LocationComboBox.SelectedIndex = 2
                   Assert.True(CDbl(main.LightDayTextBox.Text) < 13)
                   Assert.NotEqual(june, CDbl(main.LightDataGridView.Item(1, 10).Value))
                   Assert.NotEqual("", main.MaxITextBox.Text)
                   Assert.NotEqual("", main.MinITextBox.Text)
               End Sub)
    End Sub

    ''' <summary>About lists the release history from the Version table.</summary>
    <Fact>
    Sub AboutListsTheReleaseHistory()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   Ui.Forms.ReleaseForm = Nothing
                   main.AboutToolStripMenuItem.PerformClick()
                   Dim about = Ui.Forms.ReleaseForm
                   Assert.True(about.Visible)
                   Dim text = about.ReleaseRichTextBox.Text
                   ' Two entries of the release history are looked for, each written as the
                   ' version followed by its date in brackets.
                   Assert.Contains("Version 1.0 (29.11.2011)", text)
                   Assert.Contains("Version 3.0 (03.05.2019)", text)
                   Assert.Equal("Calculation of the Abiotic Degradation of Chemicals in Water", about.SubTitleLabel.Text)
                   about.Close()
               End Sub)
    End Sub

    ''' <summary>Check updates tells the installed version and its date.</summary>
    <Fact>
    Sub CheckUpdatesTellsVersionAndDate()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   Ui.Forms.InfoUpdate = Nothing
                   main.CheckUpdatesToolStripMenuItem.PerformClick()
                   Dim info = Ui.Forms.InfoUpdate
                   Assert.True(info.Visible)
                   Assert.Contains("3.0.0", info.InfoLabel.Text)
                   ' InfoUpdate turns the numeric version date into year-month-day with hyphens,
                   ' and that form is what is looked for here.
                   Assert.Contains("2018-11-27", info.InfoLabel.Text)
                   ' OK closes the form, and the test expects it to be disposed afterwards.
                   info.OKButton.PerformClick()
                   Assert.True(info.IsDisposed)
               End Sub)
    End Sub
End Class
