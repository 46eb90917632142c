' Main window that collects substance, water and sunlight spectra in three grids, and on request
' works out half-lives for every month of the chosen location. At load, SQLite lookups fill the
' combo boxes. Choosing a water body, location or month then reloads the matching grid and text
' boxes through the SelectedIndexChanged handlers. On calculation, each grid is read into shared
' form-level arrays, resampled onto whole wavelengths 0 to 800, and wrapped in Substance, Water
' and Radiation objects for one Study. Every loader overwrites Wavelength and num_data, so each
' object must be built right after its own loader runs.
Imports evlebex.Module1
Imports System.Data.SqlTypes
Imports System.Math
Imports System.Data.SQLite
Imports System.ComponentModel


Public Class MainForm

    ''' <summary>
    ''' Working buffers with 1001 slots (0 to 1000). Raw grid rows are read in by row index, then
    ''' indices 0 to 800 are overwritten with the 1 nm resampled values. Wavelength is shared by all
    ''' three loaders, and each one resets it.
    ''' </summary>
    Dim Wavelength(1000) As Double
    Dim WaterExtinctioncoefficient(1000) As Double
    Dim SubstanceExtinctioncoefficient(1000) As Double
    Dim LightIntensity(1000) As Double
    Dim Quantumyield(1000) As Double
    ''' <summary>
    ''' Each loader sets this to Rows.Count minus 2, so a Rows.Count of 6 gives 4. It must be copied
    ''' into NumData straight after the loader that set it.
    ''' </summary>
    Dim num_data As Integer
    ''' <summary>
    ''' Depth_in_cm per water body in combo box order, so waterdepth(i) belongs to WaterComboBox
    ''' item i. It has 11 slots, 0 to 10.
    ''' </summary>
    Dim waterdepth(10) As Double


    ' Exit and About Menu
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ReleaseForm.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Routes the menu exit through the button handler so both share one exit path.
        ExitButton.PerformClick()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Application.Exit()
    End Sub

    Private Sub CheckUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckUpdatesToolStripMenuItem.Click
        InfoUpdate.Show()
    End Sub

    ' copy paste from/to Excel
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' Copies the whole grid, headers included, as one block, then clears the selection so the
        ' grid is not left fully selected.
        With ExpDataDGV
            .MultiSelect = True
            .SelectAll()
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            Clipboard.SetDataObject(.GetClipboardContent(), True)
            For Each cell In .SelectedCells
                cell.selected = False
            Next
        End With
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        With ExpDataDGV
            ' Pasting starts at the top-left selected cell and writes tab-separated columns and
            ' CRLF-separated rows. Nothing happens when no cell is selected or the clipboard holds
            ' no text.
            If IsNothing(ExpDataDGV) OrElse Not Clipboard.ContainsText() Then Exit Sub
            If .SelectedCells.Count > 0 Then
                Dim separator() As String = {vbCrLf}
                Dim pastedRows() As String = Nothing
                Dim pastedRowCells() As String = Nothing
                Dim separator2() As Char = {ControlChars.Tab}
                Dim topLeftCell As DataGridViewCell = GetTopLeftSelectedCell(.SelectedCells)
                If Not IsNothing(topLeftCell) Then
                    Dim pasteText As String = Clipboard.GetText(TextDataFormat.Text)
                    Dim columnIndex As Integer = topLeftCell.ColumnIndex
                    Dim rowIndex As Integer = topLeftCell.RowIndex
                    Dim colCount As Integer = .Columns.Count
                    pastedRows = pasteText.Split(separator, StringSplitOptions.None)
                    ' Stops at Length - 2, so the piece after the final CRLF is skipped. That
                    ' piece is empty when the text ends with CRLF, as text copied from Excel does;
                    ' if the text has no trailing CRLF, its last row is skipped instead.
                    For y As Integer = 0 To pastedRows.Length - 2
                        pastedRowCells = pastedRows(y).Split(separator2)
                        ' The paste never adds rows or columns: values that fall below the last
                        ' row or right of the last column are dropped.
                        Dim rowCount As Integer = .Rows.Count
                        For x As Integer = 0 To pastedRowCells.Length - 1
                            'skip data that does not fit into the grid
                            If (rowIndex + y > rowCount - 1 OrElse columnIndex + x + 1 > colCount) Then
                                Continue For
                            End If

                            If Not .CurrentCell.ReadOnly = True And Not .CurrentCell.ValueType.IsValueType = True Then
                                ' Each value goes in through the cell's editing control rather
                                ' than Value, so it passes the same editing and validation as
                                ' typed input. If Validate fails, the rest of the paste is
                                ' abandoned, and cells already written keep their new values.
                                .CurrentCell = .Rows(rowIndex + y).Cells(columnIndex + x)
                                .BeginEdit(False)
                                .EditingControl.Text = pastedRowCells(x)
                                If Not Validate() Then
                                    Return
                                End If
                                ' The current cell returns to the top-left cell after every value,
                                ' so from the second value on, the ReadOnly and ValueType test
                                ' above examines that cell.
                                .CurrentCell = topLeftCell
                                .EndEdit()
                            End If

                        Next
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Orders the selected cells by row, then column, and returns the first, so the top row
    ''' outranks the left column. For cells (row 2, col 0) and (row 1, col 2), (1, 2) is returned.
    ''' Returns Nothing for a null or empty collection.
    ''' </summary>
    Function GetTopLeftSelectedCell(ByVal cells As DataGridViewSelectedCellCollection) As DataGridViewCell
        If Not IsNothing(cells) AndAlso cells.Count > 0 Then
            Dim serialized As List(Of DataGridViewCell) _
                = (From c As DataGridViewCell In cells Order By c.RowIndex, c.ColumnIndex Select c).ToList()
            Return serialized(0)
        End If
        Return Nothing
    End Function

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        TabPage1.Text = "Substance"
        TabPage2.Text = "Water"
        TabPage3.Text = "Light"

        'call functions to put design of DGV
        DesignSubstanceGrid()
        DesignLightGrid()
        DesignWaterGrid()
        ' Order matters here because each SelectedIndex assignment fires its handler. The water
        ' index loads the water grid and depth. The location index fires ComposeLightData before
        ' any month is selected, so Month_ID is 0. LoadMonths needs the selected location, and
        ' setting MonthComboBox then reloads the light data for the first month.
        LoadWaterBody()
        WaterComboBox.SelectedIndex = 0
        LoadLocation()
        LocationComboBox.SelectedIndex = 0
        LoadMonths()
        MonthComboBox.SelectedIndex = 0

        'Call function to make DGV copy'pastable
        DesignDataGridView(ExpDataDGV)
        DesignDataGridView(WaterDataGridView)
        DesignDataGridView(LightDataGridView)
    End Sub

    Sub LoadWaterBody()

        ' Reads every water body in table order. On a database error the message is shown and the
        ' table stays empty, so no items are added; Finally closes and disposes the connection
        ' either way.
        Dim SQLconnection As New SQLiteConnection("Data Source=" & dbsource)
        Dim SQLcommand As New SQLiteCommand

        ' Create Table
        Dim DT As New DataTable
        Try
            Dim SDA As New SQLiteDataAdapter
            DT.Clear()
            SQLconnection.Open()
            SQLcommand = New SQLiteCommand("SELECT Name, Depth_in_cm FROM T_water", SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            SQLconnection.Close()
            SQLconnection.Dispose()
        End Try
        ' fill combobox with water bodies
        Dim i As Integer = 0
        For Each dataRow In DT.Rows
            WaterComboBox.Items.Add(dataRow("Name"))
            ' Row i of T_water becomes combo box item i and waterdepth(i), which keeps the two
            ' aligned by position.
            waterdepth(i) = dataRow("Depth_in_cm")
            i = i + 1
        Next
        DT.Dispose()
    End Sub

    Sub LoadLocation()
        ' Connection / command
        Dim SQLconnection As New SQLiteConnection("Data Source=" & dbsource)
        Dim SQLcommand As New SQLiteCommand

        ' Create Table
        Dim DT As New DataTable
        Try
            Dim SDA As New SQLiteDataAdapter
            DT.Clear()
            SQLconnection.Open()
            ' Locations enter the combo box in table order; elsewhere the code takes Location_ID
            ' to be the combo box position plus one.
            SQLcommand = New SQLiteCommand("SELECT Location FROM T_Location", SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            SQLconnection.Close()
            SQLconnection.Dispose()
        End Try
        ' fill combobox with locations
        For Each dataRow In DT.Rows
            LocationComboBox.Items.Add(dataRow("Location"))
        Next
        DT.Dispose()
    End Sub

    Sub LoadMonths()
        Dim SQLconnection As New SQLiteConnection("Data Source=" & dbsource)
        Dim SQLcommand As New SQLiteCommand

        ' Create Table
        Dim DT As New DataTable
        Try
            Dim SDA As New SQLiteDataAdapter
            DT.Clear()
            SQLconnection.Open()
            ' Months are filtered by the selected location's position plus one, so a location must
            ' already be selected. In this form LoadMonths is called only at load, so the list
            ' belongs to the first location.
            SQLcommand = New SQLiteCommand("SELECT Name_of_Month FROM T_Month WHERE Location_ID =" & (LocationComboBox.SelectedIndex + 1).ToString, SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            SQLconnection.Close()
            SQLconnection.Dispose()
        End Try
        ' fill combobox with months
        For Each dataRow In DT.Rows
            MonthComboBox.Items.Add(dataRow("Name_of_Month"))
        Next
        DT.Dispose()
    End Sub

    Sub DesignWaterGrid()
        With WaterDataGridView
            ' WavLen and Absorp are the names LoadWaterData reads cells by;
            ' WaterComboBox_SelectedIndexChanged fills the columns by position.
            .Columns.Add("WavLen", "Wavelength (nm)")
            .Columns.Add("Absorp", "Absorption (-)")

            ' The wavelength column keeps at least 110 px and the data columns at least 175 px,
            ' while Fill mode spreads any extra width.
            .Columns(0).MinimumWidth = 110

            For i = 1 To .Columns.Count - 1
                .Columns(i).MinimumWidth = 175
            Next

            'Autosize columns
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            For i = 0 To .Columns.Count - 1
                'center text in columns
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
                'disable ability to sort by click on columns
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            ' Sorting and column reordering are off, so rows stay in the order the loaders read
            ' them. The resampling walks the rows in order and expects rising wavelengths.
            .AllowUserToOrderColumns = False
        End With

    End Sub

    Sub DesignLightGrid()
        With LightDataGridView
            ' WavLen and Int are the names LoadLightData reads by; ComposeLightData fills the two
            ' columns by position.
            .Columns.Add("WavLen", "Wavelength (nm)")
            .Columns.Add("Int", "Intensity (Phot/(cm² s n))")

            .Columns(0).MinimumWidth = 110

            For i = 1 To .Columns.Count - 1
                .Columns(i).MinimumWidth = 175
            Next

            'Autosize columns
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            For i = 0 To .Columns.Count - 1
                'center text in columns
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
                'disable ability to sort by click on columns
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable

            Next
            .AllowUserToOrderColumns = False
        End With

    End Sub

    Sub DesignSubstanceGrid()
        With ExpDataDGV
            ' WavLen, ExtCoef and QuaYield are the names LoadSubstanceData reads by.
            .Columns.Add("WavLen", "Wavelength (nm)")
            .Columns.Add("ExtCoef", "Extinction coefficient (-)")
            .Columns.Add("QuaYield", "Quantum yield (-)")

            'Autosize columns
            .Columns(0).MinimumWidth = 110

            For i = 1 To .Columns.Count - 1
                .Columns(i).MinimumWidth = 175
            Next

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            For i = 0 To .Columns.Count - 1
                'center text in columns
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(i).HeaderCell.Style.Alignment = .Columns(i).DefaultCellStyle.Alignment
                'disable ability to sort by click on columns
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable

            Next
            .AllowUserToOrderColumns = False
        End With

    End Sub


    ''' <summary>
    ''' The study is built only when CheckInput passes, and this form is disabled once Result is
    ''' shown.
    ''' </summary>
    Private Sub CaliButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CaliButton.Click
        If CheckInput() Then
            CreateStudy()
            Result.Show()
            Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the substance grid has more than one row and the concentration box is
    ''' not empty. The first failing check switches to the substance tab, shows a message and
    ''' returns False, so later checks are skipped.
    ''' </summary>
    Function CheckInput() As Boolean
        Dim Check As Boolean = False
        ' Check Experimental data
        If ExpDataDGV.RowCount <= 1 Then
            InputDataTabControl.SelectedIndex = 0
            MsgBox("Please enter experimental data.", MsgBoxStyle.Question)
            Check = False
            Return Check
        Else
            Check = True
        End If

        ' Check concentration
        If ConcTextBox.Text = "" Then
            InputDataTabControl.SelectedIndex = 0
            ' The empty box is highlighted until a later check finds it filled and restores black
            ' on white.
            ConcTextBox.BackColor = BravavexGreen
            ConcTextBox.ForeColor = Color.White
            MsgBox("Please enter a concentration of substance in mol/L.", MsgBoxStyle.Question)
            Check = False
            Return Check
        Else
            ConcTextBox.BackColor = Color.White
            ConcTextBox.ForeColor = Color.Black
            Check = True
            Return Check
        End If

    End Function

    ''' <summary>
    ''' Builds one Study from the three grids and runs it once per month of the selected location.
    ''' Each result goes into results at the month's position. Afterwards the user's month is
    ''' selected again, which reloads its light data.
    ''' </summary>
    Sub CreateStudy()
        ' save selected index of Month
        Dim m As Integer = MonthComboBox.SelectedIndex

        ' make result class
        Dim newStudy As Study
        If SubstanceTextBox.Text = "" Then ' make some dummy name if not entered
            SubstanceTextBox.Text = "Substance"
        End If
        ' The Study is named after the substance. An empty name box is filled with "Substance"
        ' first, and that text stays in the box.
        newStudy = New Study(SubstanceTextBox.Text)

        ' DATA
        ' load substance data
        LoadSubstanceData()
        ' make substance
        Dim sub1 As New Substance(SubstanceTextBox.Text, ConcTextBox.Text, Wavelength, SubstanceExtinctioncoefficient, Quantumyield)
        ' NumData is copied at once because the next loader overwrites num_data. The same
        ' Wavelength array reaches every constructor and is rewritten by each loader, ending as 0
        ' to 800 each time.
        sub1.NumData = num_data
        newStudy.SubstanceData = sub1

        ' load waterdata
        LoadWaterData()
        ' make water
        Dim waterBody As New Water(WaterComboBox.SelectedItem, Wavelength, WaterExtinctioncoefficient)
        waterBody.WaterId = WaterComboBox.SelectedIndex + 1
        ' The water ID and depth both come from the combo box position: the ID is position plus
        ' one, and the depth is waterdepth at that position.
        waterBody.Depth = waterdepth(WaterComboBox.SelectedIndex)
        waterBody.NumData = num_data
        newStudy.WaterData = waterBody


        ' Loop over all Months and make calculations
        Dim i As Integer
        For i = 0 To MonthComboBox.Items.Count - 1
            ' Setting SelectedIndex fires MonthComboBox_SelectedIndexChanged. That handler reloads
            ' the light grid and the min, max and day-length boxes for this month before
            ' LoadLightData reads them.
            MonthComboBox.SelectedIndex = i
            results(i) = New CalcResults

            ' load lightdata
            LoadLightData()
            ' make radiation
            Dim sun As New Radiation(LocationComboBox.SelectedItem, Wavelength, LightIntensity)
            sun.LocationId = LocationComboBox.SelectedIndex + 1
            sun.Month = MonthComboBox.SelectedItem
            sun.MonthId = MonthComboBox.SelectedIndex + 1
            sun.NumData = num_data
            sun.MinIntensity = MinITextBox.Text
            sun.MaxIntensity = MaxITextBox.Text
            sun.LigthDayHours = LightDayTextBox.Text
            newStudy.LightData = sun
            ' The same Study is reused each month with only LightData replaced, and its DT50
            ' values are copied out right after each calculation.
            newStudy.CalcultateHalftime()
            results(i).DT50 = newStudy.DT50
            results(i).DT50max = newStudy.DT50max
            results(i).DT50min = newStudy.DT50min

        Next
        'reset selected index of Month
        MonthComboBox.SelectedIndex = m

    End Sub

    ''' <summary>
    ''' Reads the substance grid into the shared arrays and resamples it to 1 nm steps from 0 to
    ''' 800. Empty cells leave 0 in place.
    ''' </summary>
    Sub LoadSubstanceData()
        Dim i As Integer

        ' Initialise substance data
        For i = 0 To 1000 Step 1
            Wavelength(i) = 0
            SubstanceExtinctioncoefficient(i) = 0
            Quantumyield(i) = 0
        Next i

        ' Load Data from DGV into Vectors
        num_data = 0
        With ExpDataDGV
            For i = 0 To .Rows.Count - 1
                ' check if empty
                If .Item("WavLen", i).Value Is Nothing Then

                Else
                    Wavelength(i) = .Item("WavLen", i).Value
                End If
                If .Item("ExtCoef", i).Value Is Nothing Then

                Else
                    SubstanceExtinctioncoefficient(i) = .Item("ExtCoef", i).Value
                End If
                If .Item("QuaYield", i).Value Is Nothing Then

                Else
                    Quantumyield(i) = .Item("QuaYield", i).Value
                End If
            Next
            ' With Rows.Count 6 this gives 4. The resampling below treats k reaching this value as
            ' the end of the data.
            num_data = .Rows.Count() - 2
        End With

        ' Interpolate DGV values to linespecturm resolution
        Dim SubstanceExtinctioncoefficientC(800) As Double
        Dim QuantumyieldC(800) As Double
        Dim k As Integer = 0

        For i = 0 To 800 Step 1

            SubstanceExtinctioncoefficientC(i) = 0
            QuantumyieldC(i) = 0


            ' k walks the raw points. While i is below Wavelength(k) the value stays 0; otherwise
            ' LINT gets segment k to k+1 and i, and k moves on by one once i reaches
            ' Wavelength(k+1). For raw points 290, 300, 310 with num_data 2: i 289 gives 0; i 300
            ' uses segment 290–300, then k becomes 1; i 310 makes k 2, so from 310 on the value is
            ' zeroed.
            If (Wavelength(k) <= i) Then
                SubstanceExtinctioncoefficientC(i) = LINT({Wavelength(k), Wavelength(k + 1)}, {SubstanceExtinctioncoefficient(k), SubstanceExtinctioncoefficient(k + 1)}, i)
                QuantumyieldC(i) = LINT({Wavelength(k), Wavelength(k + 1)}, {Quantumyield(k), Quantumyield(k + 1)}, i)
                If (Wavelength(k + 1) <= i) Then
                    k += 1
                End If
            End If
            ' Once k reaches num_data, every wavelength from there up to 800 gets 0.
            If (k >= num_data) Then
                SubstanceExtinctioncoefficientC(i) = 0
                QuantumyieldC(i) = 0
            End If

        Next

        ' Write back interpolated Values to Vector
        For i = 0 To 800 Step 1
            ' Indices 0 to 800 now hold wavelength i and the value at i; slots 801 to 1000 keep
            ' whatever the raw read left there.
            Wavelength(i) = i
            SubstanceExtinctioncoefficient(i) = SubstanceExtinctioncoefficientC(i)
            Quantumyield(i) = QuantumyieldC(i)
        Next i

    End Sub

    ''' <summary>
    ''' The same read and resampling as LoadSubstanceData, applied to the Absorp column into
    ''' WaterExtinctioncoefficient.
    ''' </summary>
    Sub LoadWaterData()
        Dim i As Integer

        ' Initialise water data
        For i = 0 To 1000 Step 1
            Wavelength(i) = 0
            WaterExtinctioncoefficient(i) = 0
        Next i

        ' Load Data from DGV into Vectors
        num_data = 0
        With WaterDataGridView
            For i = 0 To .Rows.Count - 1
                ' check if empty
                If .Item("WavLen", i).Value Is Nothing Then

                Else
                    Wavelength(i) = .Item("WavLen", i).Value
                End If
                If .Item("Absorp", i).Value Is Nothing Then

                Else
                    WaterExtinctioncoefficient(i) = .Item("Absorp", i).Value
                End If
            Next i
            num_data = .Rows.Count() - 2
        End With


        ' Interpolate DGV values to linespecturm resolution
        Dim WaterExtinctioncoefficientC(800) As Double
        Dim k As Integer = 0

        For i = 0 To 800 Step 1
            WaterExtinctioncoefficientC(i) = 0

            If (Wavelength(k) <= i) Then
                WaterExtinctioncoefficientC(i) = LINT({Wavelength(k), Wavelength(k + 1)}, {WaterExtinctioncoefficient(k), WaterExtinctioncoefficient(k + 1)}, i)
                If (Wavelength(k + 1) <= i) Then
                    k += 1
                End If
            End If
            ' Past the last counted point the absorption is 0, as in the substance resampling.
            If (k >= num_data) Then
                WaterExtinctioncoefficientC(i) = 0
            End If

        Next

        ' Write back interpolated Values to Vector
        For i = 0 To 800 Step 1
            Wavelength(i) = i
            WaterExtinctioncoefficient(i) = WaterExtinctioncoefficientC(i)
        Next i

    End Sub

    ''' <summary>
    ''' The same steps applied to the Int column into LightIntensity. It reads whatever
    ''' ComposeLightData last put in the grid, so the month must be selected first.
    ''' </summary>
    Sub LoadLightData()
        Dim i As Integer

        ' Initialise light data
        For i = 0 To 1000 Step 1
            Wavelength(i) = 0
            LightIntensity(i) = 0
        Next i

        ' Load Data from DGV into Vectors
        num_data = 0
        With LightDataGridView
            For i = 0 To .Rows.Count - 1
                ' check if empty
                If .Item("WavLen", i).Value Is Nothing Then

                Else
                    Wavelength(i) = .Item("WavLen", i).Value
                End If
                If .Item("Int", i).Value Is Nothing Then

                Else
                    LightIntensity(i) = .Item("Int", i).Value
                End If
            Next i
            num_data = .Rows.Count() - 2
        End With


        ' Interpolate DGV values to linespecturm resolution
        Dim LightIntensityC(800) As Double
        Dim k As Integer = 0

        For i = 0 To 800 Step 1
            LightIntensityC(i) = 0

            If (Wavelength(k) <= i) Then
                LightIntensityC(i) = LINT({Wavelength(k), Wavelength(k + 1)}, {LightIntensity(k), LightIntensity(k + 1)}, i)
                If (Wavelength(k + 1) <= i) Then
                    k += 1
                End If
            End If
            ' Past the last counted point the intensity is 0.
            If (k >= num_data) Then
                LightIntensityC(i) = 0
            End If

        Next

        ' Write back interpolated Values to Vector
        For i = 0 To 800 Step 1
            Wavelength(i) = i
            LightIntensity(i) = LightIntensityC(i)
        Next i

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub


    ''' <summary>
    ''' Reloads the water grid with T_Absorption rows whose Water_ID is the selected position plus
    ''' one, then shows that body's depth.
    ''' </summary>
    Private Sub WaterComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WaterComboBox.SelectedIndexChanged

        Dim SQLconnection As New SQLiteConnection("Data Source=" & dbsource)
        Dim SQLcommand As New SQLiteCommand

        ' Create Table
        Dim DT As New DataTable
        Try
            Dim SDA As New SQLiteDataAdapter
            DT.Clear()
            SQLconnection.Open()
            SQLcommand = New SQLiteCommand("SELECT Wavelength, Absorption FROM T_Absorption WHERE Water_ID =" & (WaterComboBox.SelectedIndex + 1).ToString, SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            SQLconnection.Close()
            SQLconnection.Dispose()
        End Try
        ' fill DGV with absorption data
        With WaterDataGridView
            ' The grid is cleared before filling, so a failed query leaves it empty rather than
            ' showing the previous body.
            .Rows.Clear()
            For Each dataRow In DT.Rows
                .Rows.Add({dataRow("Wavelength"), dataRow("Absorption")})
            Next
        End With
        DepthTextBox.Text = waterdepth(WaterComboBox.SelectedIndex).ToString()
        DT.Dispose()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        ComposeLightData()
    End Sub

    ''' <summary>
    ''' Runs two queries, both taking position plus one as the location and month IDs. The first
    ''' loads the spectrum into the light grid; the second loads the day length and intensity limits
    ''' into the text boxes.
    ''' </summary>
    Sub ComposeLightData()
        ' Connection / command
        Dim SQLconnection As New SQLiteConnection("Data Source=" & dbsource)
        Dim SQLcommand As New SQLiteCommand

        ' Create Table
        Dim DT As New DataTable
        Dim StrSQL As String = ""
        Try
            Dim SDA As New SQLiteDataAdapter
            DT.Clear()
            SQLconnection.Open()
            StrSQL = "SELECT Wavelength, Intensity FROM T_Radiation WHERE Location_ID =" & (LocationComboBox.SelectedIndex + 1).ToString & " AND Month_ID = " & (MonthComboBox.SelectedIndex + 1).ToString
            SQLcommand = New SQLiteCommand(StrSQL, SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            ' The connection is only closed here, not disposed, so it can be opened again for the
            ' second query.
            SQLconnection.Close()
        End Try
        ' fill DGV
        With LightDataGridView
            .Rows.Clear()
            For Each dataRow In DT.Rows
                .Rows.Add({dataRow("Wavelength"), dataRow("Intensity")})
            Next
        End With

        ' Create Table
        Try
            Dim SDA As New SQLiteDataAdapter
            ' DT is reused: Clear drops the spectrum rows before the monthly row is filled in.
            DT.Clear()
            SQLconnection.Open()
            StrSQL = "SELECT Light_Day_Hours, Maximum_Intensity, Minimum_Intensity FROM T_Month WHERE Location_ID =" & (LocationComboBox.SelectedIndex + 1).ToString & " AND Month_ID = " & (MonthComboBox.SelectedIndex + 1).ToString
            SQLcommand = New SQLiteCommand(StrSQL, SQLconnection)
            SDA.SelectCommand = SQLcommand
            SDA.Fill(DT)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            SQLcommand.Dispose()
            SQLconnection.Close()
            SQLconnection.Dispose()
        End Try
        ' fill MontlyData
        For Each dataRow In DT.Rows
            ' If several T_Month rows match, the last one's values remain; if none match, the
            ' boxes keep their previous values.
            MinITextBox.Text = dataRow("Minimum_Intensity")
            LightDayTextBox.Text = dataRow("Light_Day_Hours")
            MaxITextBox.Text = dataRow("Maximum_Intensity")
        Next
        DT.Dispose()
    End Sub

    Private Sub LocationComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LocationComboBox.SelectedIndexChanged
        ' A location change reloads the light data for the current month position, but the month
        ' list itself is not reloaded.
        ComposeLightData()
    End Sub
End Class
