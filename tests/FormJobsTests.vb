''' <summary>
''' Each test starts LorvaVik's window as the program does, in a new working folder that holds
''' C:/TerraRover/elmeDor.las with two waypoints and an A: folder for the diskette.
''' </summary>
Public Class FormJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder named by a fresh GUID ("N" gives 32 hex digits with no
    ''' hyphens), so no two tests share a database file or a diskette folder.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "lorvavik-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The path keeps its drive letter as an ordinary folder name beneath the test folder, which is
    ''' where the form's connection looks once the working folder is changed.
    ''' </summary>
    Private ReadOnly database As String = Path.Combine(folder, "C:/TerraRover/elmeDor.las")
    ''' <summary>
    ''' The process-wide working folder is saved so that Dispose can put it back for the tests that
    ''' run afterwards.
    ''' </summary>
    Private ReadOnly oldFolder As String = Environment.CurrentDirectory
    Private ReadOnly form As Form1

    Public Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(database))
        ' An ordinary folder named A: plays the part of the diskette drive, and it is resolved
        ' against the working folder.
        Directory.CreateDirectory(Path.Combine(folder, "A:"))
        ' This connection has no FailIfMissing, so SQLite creates the file. The schema script and
        ' both seed rows then run as one batch before the form ever opens the file.
        Query(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "elmeDor.sql")) &
              "INSERT INTO TR_waypoints (coord1_lat, coord1_long, coord1_desc, coord2_lat, coord2_long) VALUES " &
              "(4512.5, 10230.25, 'North pit', 4513.1, 10231.7), (4520, 10240.5, 'Spoil pile', 4521.2, 10241.9);")
        ' This must come before the form is created and shown, because the grid is filled during
        ' Show through the relative database path.
        Environment.CurrentDirectory = folder
        form = New Form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The working folder is put back before the recursive delete, so the process is not left
        ' sitting in a folder that no longer exists.
        Environment.CurrentDirectory = oldFolder
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Runs SQL on the database file and returns the first column of its rows as text.</summary>
    Private Function Query(ByVal sql As String) As List(Of String)
        Dim values As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & database)
            connection.Open()
            Using reader = New SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    ' Convert.ToString turns a DBNull value into an empty string rather than
                    ' throwing.
                    values.Add(Convert.ToString(reader(0)))
                End While
            End Using
        End Using
        Return values
    End Function

    ''' <summary>The stored waypoints, joined in SQL so that text in a numeric column reads as itself.</summary>
    Private Function Rows() As List(Of String)
        ' SQLite does the concatenation, so each value reads as SQLite prints it: 4525 stored as
        ' REAL reads "4525.0", while text stored in a numeric column keeps its own spelling.
        Return Query("SELECT coord1_lat || '|' || coord1_long || '|' || coord1_desc || '|' || coord2_lat || '|' || coord2_long FROM TR_waypoints ORDER BY wID")
    End Function

    Private Function GridRows() As Integer
        Return CType(form.DataGrid1.DataSource, System.Data.DataTable).Rows.Count
    End Function

    Private Function Picked() As String
        ' The sixth field holds the wID of the current row, so row zero ends in "|1".
        Return String.Join("|", {form.tb1.Text, form.tb2.Text, form.tb3.Text, form.tb4.Text, form.tb5.Text, form.tb6.Text})
    End Function

    Private Sub FillLine(ByVal ParamArray values As String())
        Dim boxes = {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5}
        ' Exactly five values are expected; passing fewer throws an IndexOutOfRangeException.
        For i = 0 To 4
            boxes(i).Text = values(i)
        Next
    End Sub

    ''' <summary>Clicks the button, answers each message box it shows and returns their titles.</summary>
    Private Function Click(ByVal button As Button, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim titles As New List(Of String)
        Dim answered As New HashSet(Of Form)
        ' A Windows Forms timer ticks on the UI thread inside a message box's modal loop, so it
        ' can answer the box that PerformClick is blocked on.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).ToList()
                    ' HashSet.Add returns False for a box already seen, so a box that stays open
                    ' across several ticks is counted once, and the main form is never counted.
                    If box IsNot form AndAlso answered.Add(box) Then
                        titles.Add(box.Text)
                        ' Setting DialogResult on a modal form ends its ShowDialog with that
                        ' answer.
                        box.DialogResult = answer
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        ' Disposing the timer stops it, so it cannot answer boxes raised later in the same test.
        timer.Dispose()
        Return titles
    End Function

    <Fact>
    Public Sub LoadListsTheWaypointsAndPicksRowZero()
        Assert.Equal(2, GridRows())
        Dim style = form.DataGrid1.TableStyles("TR_waypoints")
        Assert.Equal("wID", style.GridColumnStyles(5).MappingName)
        ' A width of zero hides the wID column from view, yet its value still reaches the sixth
        ' picked field.
        Assert.Equal(0, style.GridColumnStyles(5).Width)
        Assert.Equal("4512.5|10230.25|North pit|4513.1|10231.7|1", Picked())
    End Sub

    <Fact>
    Public Sub PickingARowShowsItsValues()
        ' Setting CurrentRowIndex alone is enough to fill the picked fields; no mouse click is
        ' needed.
        form.DataGrid1.CurrentRowIndex = 1
        Assert.Equal("4520|10240.5|Spoil pile|4521.2|10241.9|2", Picked())
    End Sub

    <Fact>
    Public Sub ConvertJoinsDegreesMinutesAndDecimal()
        form.txtDeg.Text = "45"
        form.TextBox6.Text = "12"
        form.TextBox7.Text = "30"
        form.convertPB.PerformClick()
        Assert.Equal("4512.5", form.TextBox8.Text)
        ' An empty or zero decimal part leaves a trailing point: 45, 12 and "" give "4512.".
        For Each noDecimals In {"", "0"}
            form.TextBox7.Text = noDecimals
            form.convertPB.PerformClick()
            Assert.Equal("4512.", form.TextBox8.Text)
        Next
    End Sub

    <Fact>
    Public Sub CopySendsTheResultToTheTickedFieldOnly()
        form.TextBox8.Text = "4512.5"
        form.CheckBox3.Checked = True
        form.copyPB.PerformClick()
        Assert.Equal("||4512.5||", String.Join("|", {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text}))
    End Sub

    <Fact>
    Public Sub TickingABoxUnticksTheOthers()
        Dim boxes = {form.CheckBox1, form.CheckBox2, form.CheckBox3, form.CheckBox4}
        For Each ticked In boxes
            For Each box In boxes
                box.Checked = True
            Next
            ' Unticking a box and then ticking it again forces a change to True, even on a box
            ' that was already ticked.
            ticked.Checked = False
            ticked.Checked = True
            Assert.Equal({ticked}, boxes.Where(Function(box) box.Checked))
        Next
    End Sub

    <Fact>
    Public Sub ClearCalculatorEmptiesItAndFocusesDegrees()
        form.txtDeg.Text = "45"
        form.TextBox6.Text = "12"
        form.TextBox7.Text = "30"
        form.TextBox8.Text = "4512.5"
        ' Focus is moved away first, so the assertion shows that the clear button itself puts
        ' focus on the degrees box.
        form.TextBox8.Focus()
        form.btnClearCalc.PerformClick()
        Assert.Equal("", form.txtDeg.Text & form.TextBox6.Text & form.TextBox7.Text & form.TextBox8.Text)
        Assert.True(form.txtDeg.Focused)
    End Sub

    <Fact>
    Public Sub ClearLineEmptiesTheNewLine()
        FillLine("1", "2", "3", "4", "five")
        form.btnClearLine.PerformClick()
        Assert.Equal("", form.TextBox1.Text & form.TextBox2.Text & form.TextBox3.Text & form.TextBox4.Text & form.TextBox5.Text)
    End Sub

    <Fact>
    Public Sub AddStoresTheNewWaypointAndClearsTheLine()
        FillLine("4530.5", "10250.5", "4531.5", "10251.5", "Ramp")
        ' With the file moved away, FailIfMissing makes Open fail; the single box is the failure
        ' report, and the typed line must survive it.
        File.Move(database, database & ".away")
        Assert.Equal(1, Click(form.pbAdd2WP).Count)
        Assert.Equal("4530.5|10250.5|4531.5|10251.5|Ramp", String.Join("|", {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text}))
        File.Move(database & ".away", database)
        form.pbAdd2WP.PerformClick()
        ' The third and fourth boxes become point B and the fifth becomes the description, so the
        ' stored order differs from the typed order.
        Assert.Equal("4530.5|10250.5|Ramp|4531.5|10251.5", Rows()(2))
        Assert.Equal(3, GridRows())
        Assert.Equal("", form.TextBox1.Text & form.TextBox2.Text & form.TextBox3.Text & form.TextBox4.Text & form.TextBox5.Text)
    End Sub

    <Fact>
    Public Sub AddStoresAnEmptyOrNonNumericPointBAsZero()
        FillLine("4530.5", "10250.5", "", "north", "Ramp")
        form.pbAdd2WP.PerformClick()
        ' Both an empty value and a non-numeric value for point B are stored as REAL 0.
        Assert.Equal("4530.5|10250.5|Ramp|0.0|0.0", Rows()(2))
    End Sub

    <Fact>
    Public Sub UpdateChangesThePickedWaypoint()
        ' With f6 emptied, the update shows one box and leaves tb3 as it was typed.
        f6 = ""
        form.tb3.Text = "Haul road"
        Assert.Equal(1, Click(form.pbUpdate).Count)
        Assert.Equal("Haul road", form.tb3.Text)
        form.DataGrid1.CurrentRowIndex = 1
        form.tb1.Text = "4525"
        form.tb3.Text = "Spoil pile east"
        form.pbUpdate.PerformClick()
        ' The first row stays untouched, and 4525 comes back as 4525.0 because it is stored as
        ' REAL.
        Assert.Equal({"4512.5|10230.25|North pit|4513.1|10231.7", "4525.0|10240.5|Spoil pile east|4521.2|10241.9"}, Rows())
        ' The indexer takes row 1 and column 2, which is the description column, so this shows the
        ' grid was refreshed.
        Assert.Equal("Spoil pile east", form.DataGrid1(1, 2))
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesThePickedWaypointOnlyOnOK()
        form.DataGrid1.CurrentRowIndex = 1
        Assert.Equal({"DELETE CURRENT WAYPOINT?"}, Click(form.pbDelete, DialogResult.Cancel))
        Assert.Equal(2, Rows().Count)
        Click(form.pbDelete)
        Assert.Equal({"4512.5|10230.25|North pit|4513.1|10231.7"}, Rows())
        Assert.Equal(1, GridRows())
    End Sub

    <Fact>
    Public Sub DeleteWithNoPickedIdChangesNothing()
        f6 = ""
        Click(form.pbDelete)
        Assert.Equal(2, Rows().Count)
    End Sub

    <Fact>
    Public Sub DiglineReplacesTheFileOnTheDiskette()
        FillLine("4500.1", "10200.2", "4501.3", "10201.4", "Old line")
        ' An older line is written first, so the second click has to replace the file's contents
        ' rather than append to them.
        Click(form.Button2)
        FillLine("4530.5", "10250.5", "4531.5", "10251.5", "Ramp")
        Assert.Equal(1, Click(form.Button2).Count)
        Assert.Equal("4530.5,10250.5,4531.5,10251.5,Ramp", File.ReadAllText("A:/newLine.txt"))
    End Sub

    <Fact>
    Public Sub DiglineWithNoDisketteReportsOnlyTheFailure()
        ' Removing the diskette folder makes the write fail, so exactly one box appears and no
        ' file is left behind.
        Directory.Delete("A:", True)
        FillLine("4530.5", "10250.5", "4531.5", "10251.5", "Ramp")
        Assert.Equal(1, Click(form.Button2).Count)
        Assert.False(File.Exists("A:/newLine.txt"))
    End Sub

    <Fact>
    Public Sub LoadDatabaseOnlyShowsTheTrialNotice()
        ' The title begins with two spaces, and the grid still holds two rows afterwards.
        Assert.Equal({"  Waypoint Software"}, Click(form.pbLoadDB))
        Assert.Equal(2, GridRows())
    End Sub

End Class
