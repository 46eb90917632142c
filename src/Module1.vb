' Holds shared state and helpers: the results array, a colour, the database path, a grid font
' styler, a plain-text report builder, and small numeric and string helpers. WriteReport reads
' controls on Startform and MainForm together with results. Its output is therefore meaningful
' only after results is filled for every month in MainForm.MonthComboBox. DGVtoString turns a grid
' into tab-separated text, and WriteReport uses it for the UV spectrum table.
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Module Module1

    'Declaration of public variables
    Public VersionDateID As Integer
    ''' <summary>
    ''' Thirteen slots, indexes 0 to 12. WriteReport reads one slot per month combo item, so that
    ''' list may hold at most 13 entries.
    ''' </summary>
    Public results(0 To 12) As CalcResults
    Public BravavexGreen As Color = Color.FromArgb(0, 147, 116)
    ''' <summary>
    ''' The path is built from the executable's folder, not the working directory, so the database
    ''' must sit in a Data subfolder beside the program.
    ''' </summary>
    Public dbsource As String = Path.GetDirectoryName(Application.ExecutablePath) & "\Data\Evlebex.sqlite"

    ''' <summary>
    ''' Only columns that exist at call time get the font. Columns added later keep their own style.
    ''' </summary>
    Sub DesignDataGridView(ByVal DGV As DataGridView)
        With DGV

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 10, FontStyle.Regular)
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).DefaultCellStyle.Font = New Font("Arial", 10, FontStyle.Regular)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sections are appended top to bottom as tab-separated lines: heading, environment, substance
    ''' with spectrum table, then one half-life row and one rate row per month. The location and
    ''' water combo boxes need a selection, because SelectedItem.ToString throws when nothing is
    ''' selected.
    ''' </summary>
    Function WriteReport() As System.Text.StringBuilder
        Dim report As New System.Text.StringBuilder
        'Heading and general information
        report.AppendLine()
        report.AppendLine("EVLEBEX")
        report.AppendLine("Calculation of the Abiotic Degradation of Chemicals in Water")
        report.AppendLine(Startform.Copyright.Text)
        report.AppendLine()
        report.AppendLine()
        report.AppendLine("Version:" & vbTab & Startform.AppVersion.Text)
        report.AppendLine("Date of this report:" & vbTab & DateTime.Today.ToString("dd/MM/yyyy") & " " & Now.ToShortTimeString)
        report.AppendLine()
        report.AppendLine()

        'Environmental settings
        report.AppendLine("ENVIRONMENTAL SETTINGS")
        report.AppendLine()
        report.AppendLine()
        report.AppendLine("Location (radiation data):" & vbTab & MainForm.LocationComboBox.SelectedItem.ToString)
        report.AppendLine("Water body:" & vbTab & MainForm.WaterComboBox.SelectedItem.ToString)
        report.AppendLine("Depth in cm (Water body):" & vbTab & MainForm.DepthTextBox.Text)
        report.AppendLine()
        report.AppendLine()
        report.AppendLine()
        report.AppendLine()


        'Substance information
        report.AppendLine("SUBSTANCE SPECIFIC DATA USED IN THE CALCULATION")
        report.AppendLine()
        report.AppendLine()
        report.AppendLine("Substance name: " & vbTab & MainForm.SubstanceTextBox.Text)
        report.AppendLine("Initial concentration (mol/L): " & vbTab & MainForm.ConcTextBox.Text)
        report.AppendLine()
        report.AppendLine("UV-Spectrum of the substance")
        report.AppendLine()
        report.AppendLine(DGVtoString(MainForm.ExpDataDGV))
        report.AppendLine()
        report.AppendLine()

        'Result for abioitic degradation
        report.AppendLine("RESULTS OF THE CALCULATION")
        report.AppendLine()
        report.AppendLine()

        report.AppendLine("Half-lifes")
        report.AppendLine("Month" & vbTab & "Min DegT50" & vbTab & "Unit" & vbTab & "DegT50" & vbTab & "Unit" & vbTab & "Max DegT50" & vbTab & "Unit")
        For i As Integer = 0 To MainForm.MonthComboBox.Items.Count - 1
            ' Only the central DT50, rounded to two decimals, picks the unit for the whole row.
            ' DT50 = 400 d prints as 1.10 y, and min and max are divided by 365 too. DT50 =
            ' 365.004 rounds to 365.00, so that row stays in days.
            If results(i).DT50.ToString("0.00") > 365 Then
                report.AppendLine(MainForm.MonthComboBox.Items(i).ToString & vbTab & (results(i).DT50min / 365).ToString("0.00") & vbTab & " y" & vbTab & (results(i).DT50 / 365).ToString("0.00") & vbTab & " y" & vbTab & (results(i).DT50max / 365).ToString("0.00") & vbTab & " y")

            Else
                report.AppendLine(MainForm.MonthComboBox.Items(i).ToString & vbTab & results(i).DT50min.ToString("0.00") & vbTab & " d" & vbTab & results(i).DT50.ToString("0.00") & vbTab & " d" & vbTab & results(i).DT50max.ToString("0.00") & vbTab & " d")

            End If
        Next

        report.AppendLine()
        report.AppendLine()

        report.AppendLine("Photolysis rates")
        report.AppendLine("Month" & vbTab & "Min k_phot" & vbTab & "Unit" & vbTab & "k_phot" & vbTab & "Unit" & vbTab & "Max k_phot" & vbTab & "Unit")

        For i As Integer = 0 To MainForm.MonthComboBox.Items.Count - 1

            ' Each rate is ln 2 over the half-life, in the unit chosen for the half-life table.
            ' DT50 = 730 d gives 0.693 / 2 y = 0.347 1/y, and DT50 = 10 d gives 0.069 1/d.
            If results(i).DT50.ToString("0.00") > 365 Then
                report.AppendLine(MainForm.MonthComboBox.Items(i).ToString & vbTab & ((Log(2) / (results(i).DT50min / 365)).ToString("0.000")) & vbTab & " 1/y" & vbTab & (Log(2) / (results(i).DT50 / 365)).ToString("0.000") & vbTab & " 1/y" & vbTab & (Log(2) / (results(i).DT50max / 365)).ToString("0.000") & vbTab & " 1/y")

            Else
                report.AppendLine(MainForm.MonthComboBox.Items(i).ToString & vbTab & ((Log(2) / results(i).DT50min).ToString("0.000")) & vbTab & " 1/d" & vbTab & (Log(2) / results(i).DT50).ToString("0.000") & vbTab & " 1/d" & vbTab & (Log(2) / results(i).DT50max).ToString("0.000") & vbTab & " 1/d")
            End If
        Next

        report.AppendLine()
        report.AppendLine()
        WriteReport = report
    End Function

    ''' <summary>
    ''' Hidden columns are skipped in both the header and the rows. Every field, the last one
    ''' included, is followed by a tab, and each line ends with a bare carriage return (vbCr).
    ''' </summary>
    Function DGVtoString(ByVal DGV As DataGridView) As String

        'Write the Headertext of the DataGridView to a String
        Dim streamtext As String = ""
        With DGV
            For i = 0 To .ColumnCount - 1
                If .Columns(i).Visible = True Then
                    streamtext = streamtext & .Columns(i).HeaderText & vbTab
                End If
            Next i
            streamtext = streamtext & vbCr
            'Write the content of the DataGridView to a String
            For j = 0 To .Rows.Count - 1
                For k = 0 To .ColumnCount - 1
                    If .Columns(k).Visible = True Then
                        ' An empty cell of a data row writes its tab alone, so the later values keep
                        ' their columns; the empty new-row line stays empty.
                        If .Item(k, j).Value Is Nothing Then
                            If Not .Rows(j).IsNewRow Then streamtext = streamtext & vbTab
                        Else
                            streamtext = streamtext & .Item(k, j).Value.ToString & vbTab
                        End If
                    End If
                Next
                streamtext = streamtext & vbCr

            Next j
        End With
        DGVtoString = streamtext

    End Function

    ''' <summary>
    ''' Fits a straight line through the first two points only and evaluates it at xWert,
    ''' extrapolating outside them. With X = {300, 310}, Y = {2, 4} and xWert = 305, the slope is
    ''' 0.2 and the result is 0.2*305 + 2 - 60 = 3.
    ''' </summary>
    Function LINT(X As Array, Y As Array, xWert As Double) As Double
        LINT = (Y(1) - Y(0)) / (X(1) - X(0)) * xWert + Y(0) - (Y(1) - Y(0)) / (X(1) - X(0)) * X(0)

    End Function

    ''' <summary>
    ''' Removes every space: "1 000" becomes "1000". Tabs and other whitespace stay.
    ''' </summary>
    Function ReplaceSpaces(ByVal a As String) As String
        Return a.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Removes every dot, so "1.5" becomes "15".
    ''' </summary>
    Function ReplaceDots(ByVal a As String) As String
        Return a.Replace(".", "")
    End Function

End Module
