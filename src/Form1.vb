Option Explicit On
Imports System.IO
Imports System.Data.OleDb
Imports System.Data
Imports System.Threading


Public Class Form1
    Inherits System.Windows.Forms.Form

    Private ds As New DataSet()
    ''' <summary>
    ''' delete, updateRec and insertRec build their own connections from strPath, which Form1_Load
    ''' sets. This path and strPath must name the same file.
    ''' </summary>
    Private connString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\TerraRover\elmeDor.las"
    Private myConnection As New System.Data.OleDb.OleDbConnection

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for dialogs such as OpenFileDialog.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim objWriter As StreamWriter
        ' First, handle the case where the .NET program has 
        ' a lock on the file from writing previously and didn't
        ' release it properly.
        Try
            ' Deleting first makes the file hold only this one line, since AppendText would
            ' otherwise add to the previous dig line. A missing file or diskette raises an error
            ' here and is ignored.
            Kill("A:\newLine.txt")
        Catch ex As Exception
            ' oh well, we tried
        End Try
        ' Ok, now do our stuff
        Dim strDigline As String
        Dim point1_latitude As String = TextBox1.Text
        Dim point1_longitude As String = TextBox2.Text
        Dim point2_latitude As String = TextBox3.Text
        Dim point2_longitude As String = TextBox4.Text
        Dim point_description As String = TextBox5.Text
        strDigline = point1_latitude & "," & point1_longitude & "," & point2_latitude & "," & point2_longitude & "," & point_description
        Try
            objWriter = System.IO.File.AppendText("A:\newLine.txt")
            ' Write adds no line ending, so the file is one comma-separated line: A lat, A long, B
            ' lat, B long, description.
            objWriter.Write(strDigline)
            objWriter.Flush()
        Catch ex As Exception
            MsgBox("File could not be opened or written to." & vbCrLf & _
               "Please verify that the filename is correct, and that you have read permissions for the desired directory." _
               & vbCrLf & vbCrLf & _
               "Exception: " & ex.Message)
            Exit Sub
        Finally
            If Not IsNothing(objWriter) Then
                objWriter.Close()
            End If
        End Try
        MsgBox("New Digline ready for the Dragline!")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox8.Text = Nothing
        strPath = "C:\TerraRover\elmeDor.las"
        myConnection.ConnectionString = connString
        Dim da As New OleDbDataAdapter("Select wID, coord1_lat, coord1_long, coord1_desc, coord2_lat, coord2_long from TR_waypoints", myConnection)
        ' Fill opens and closes myConnection itself when it is closed, so no explicit Open is
        ' needed.
        da.Fill(ds, "TR_waypoints")
        DataGrid1.DataSource = ds.Tables(0)
        ' sets the column names in the figured order 

        Dim ts As New DataGridTableStyle()
        ' Must equal the table name given to Fill, or the grid ignores this style and shows the
        ' raw columns.
        ts.MappingName = "TR_waypoints"

        Dim cs1 As New DataGridTextBoxColumn()
        Dim cs2 As New DataGridTextBoxColumn()
        Dim cs3 As New DataGridTextBoxColumn()
        Dim cs4 As New DataGridTextBoxColumn()
        Dim cs5 As New DataGridTextBoxColumn()
        Dim cs6 As New DataGridTextBoxColumn()

        With cs1
            .MappingName = "coord1_lat"
            .HeaderText = "ptA Latitude"
            .Width = 80
        End With

        With cs2
            .MappingName = "coord1_long"
            .HeaderText = "pbA Longitude"
            .Width = 80
        End With

        With cs3
            .MappingName = "coord1_desc"
            .HeaderText = "Waypoint Description"
            .Width = 200
        End With

        With cs4
            .MappingName = "coord2_lat"
            .HeaderText = "ptB Latitude"
            .Width = 80
        End With

        With cs5
            .MappingName = "coord2_long"
            .HeaderText = "ptB Longitude"
            .Width = 80
        End With

        With cs6
            .MappingName = "wID"
            .HeaderText = "Waypoint ID"
            ' Width 0 hides the id but keeps it as column 5, so getContents can still read it.
            .Width = 0
        End With

        ' The order of adding sets the column indexes that getContents reads: 0 to 4 are the
        ' coordinates and description, and 5 is wID. Reordering shifts every value copied into tb1
        ' to tb6 and the id used by delete and updateRec.
        With ts.GridColumnStyles
            .Add(cs1)
            .Add(cs2)
            .Add(cs3)
            .Add(cs4)
            .Add(cs5)
            .Add(cs6)
        End With

        DataGrid1.TableStyles.Add(ts)
        DataGrid1.Select(0)

        ' This sub routine will load the textbox contents when the
        '     form loads.  Placing the following line of code in the 
        '     "Form_Load" event will pre-load the textboxes with the 
        '     contents of the contact for row 0 (the first row).
        '
        ' You also call this routine in the CurrentCellChanged event
        '   of the DataGrid and it will refresh the 
        '   textboxes with the information of the newly selected row 
        '   in the datagrid.
        getContents()

    End Sub

    Private Sub convertPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles convertPB.Click
        'Converts decimal min to decimal deg
        Dim Degrees As String = txtDeg.Text
        Dim whole_minutes As String = TextBox6.Text
        Dim decimal_minutes As String = TextBox7.Text
        If decimal_minutes = Nothing Then
            decimal_minutes = 0
        End If
        ' The String is converted to Double for the division and the quotient is stored back as
        ' text, so "30" / 60 gives "0.5".
        Dim conv_minutes As String = (decimal_minutes / 60)

        Dim decimalDegree As String
        Dim Length As Integer = conv_minutes.Length

        ' Put code here if you're cutting off beginning.
        ' A quotient of one character, such as "0", leaves nothing.
        Dim fromStart As String = Mid(conv_minutes, 3, Math.Max(Length - 2, 0))
        ' Put code here if you're only showing the first 6 characters
        Dim new_decimal As String = Mid(fromStart, 1, 6)

        ' Degrees, whole_minutes and new_decimal are all Strings, so + joins text rather than
        ' adding. Example: 45, 12 and 30 give a quotient of "0.5", then "5", and the result is
        ' "4512.5".
        decimalDegree = Degrees + whole_minutes + "." + new_decimal
        TextBox8.Text = decimalDegree
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' if user selects #1, then mute all other radiobuttons
        If CheckBox1.Checked Then
            ' Unchecking the others raises their CheckedChanged too, but those handlers act only
            ' when checked, so this does not cascade. At most one box stays checked.
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub copyPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyPB.Click
        ' check ID1 button and copy new data to appropriate textbox
        If CheckBox1.Checked Then
            ' Because the handlers keep at most one box checked, the converted value goes to
            ' exactly one of the four fields, or to none.
            TextBox1.Text = TextBox8.Text
        End If
        If CheckBox2.Checked Then
            TextBox2.Text = TextBox8.Text
        End If
        If CheckBox3.Checked Then
            TextBox3.Text = TextBox8.Text
        End If
        If CheckBox4.Checked Then
            TextBox4.Text = TextBox8.Text
        End If
    End Sub

    Private Sub btnClearCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearCalc.Click
        txtDeg.Text = Nothing
        TextBox6.Text = Nothing
        TextBox7.Text = Nothing
        TextBox8.Text = Nothing
        txtDeg.Focus()
    End Sub

    Private Sub btnClearLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLine.Click
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing
    End Sub

    Private Sub getContents()
        ' Any exception, such as reading a row that is not there, leaves tb1 to tb6 with the
        ' values they already had.
        Try
            ' Get the Current Cell or Selected Row from the Datagrid
            Dim intCurrentRow As Integer = DataGrid1.CurrentRowIndex

            ' get contents of cells for that row
            ' c1 = 1st cell, c2=2nd cell, etc.

            f1 = Convert.ToString(DataGrid1(intCurrentRow, 0))
            f2 = Convert.ToString(DataGrid1(intCurrentRow, 1))
            f3 = Convert.ToString(DataGrid1(intCurrentRow, 2))
            f4 = Convert.ToString(DataGrid1(intCurrentRow, 3))
            f5 = Convert.ToString(DataGrid1(intCurrentRow, 4))
            f6 = Convert.ToString(DataGrid1(intCurrentRow, 5))
            ' f6 represents the hidden field that contains the Autonumber (unique ID) so
            '   that we can return a recordID to the modules for deleting, 
            '   updating, or inserting
            ' Load the textboxes with the values in the fields of the selected row
            tb1.Text = f1
            tb2.Text = f2
            tb3.Text = f3
            tb4.Text = f4
            tb5.Text = f5
            ' tb6 only shows the id. delete and updateRec use f6, not tb6.
            tb6.Text = f6


        Catch ex As Exception

        End Try


    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

        ' When the user selects a new cell in any datagrid row, calls the 
        '       routine that loads the textboxes.
        getContents()

    End Sub

    Function delete() As String
        ' Creates connection to the db
        ' deletes the current record 
        Dim connDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try

            Dim comDelete As New OleDbCommand
            comDelete.CommandText = "Delete From TR_waypoints WHERE wID=?"
            ' The ? is positional. CInt(f6) throws on an empty or non-numeric id, the Catch
            ' reports it, and nothing is deleted.
            comDelete.Parameters.Add(New OleDbParameter("wID", CInt(f6)))
            comDelete.Connection = connDB

            comDelete.Connection.Open()
            comDelete.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("The waypoint could not be deleted." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
        Finally
            connDB.Close()
        End Try
    End Function

    Function updateRec() As String
        ' Creates connection to the db and updates the record

        Dim connDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try

            Dim comUpdate As New OleDbCommand

            ' OLE DB matches each ? by position, not by name, so the five tb values and then wID
            ' must be added in exactly this order. tb3 holds the description because grid column 2
            ' is coord1_desc.
            comUpdate.CommandText = "Update TR_waypoints Set coord1_lat=?, coord1_long=?, coord1_desc=?, coord2_lat=?, coord2_long=? WHERE wID=?"
            comUpdate.Parameters.Add(New OleDbParameter("coord1_lat", tb1.Text))
            comUpdate.Parameters.Add(New OleDbParameter("coord1_long", tb2.Text))
            comUpdate.Parameters.Add(New OleDbParameter("coord1_desc", tb3.Text))
            comUpdate.Parameters.Add(New OleDbParameter("coord2_lat", tb4.Text))
            comUpdate.Parameters.Add(New OleDbParameter("coord2_long", tb5.Text))
            comUpdate.Parameters.Add(New OleDbParameter("wID", CInt(f6)))

            comUpdate.Connection = connDB

            comUpdate.Connection.Open()
            comUpdate.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("The waypoint could not be updated." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
            Return ex.Message
        Finally
            connDB.Close()
        End Try
    End Function

    Function insertRec() As String
        ' Creates insert statement and creates a new waypoint
        Dim connDB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try

            Dim comInsert As New OleDbCommand

            ' Only the point B fields are forced to 0 when empty or non-numeric, and the 0 is
            ' written back into the textbox. Point A and the description go in as typed.
            If TextBox3.Text = Nothing Then
                TextBox3.Text = 0
            End If

            If TextBox4.Text = Nothing Then
                TextBox4.Text = 0
            End If

            If IsNumeric(TextBox3.Text) = False Then
                TextBox3.Text = 0
            End If

            If IsNumeric(TextBox4.Text) = False Then
                TextBox4.Text = 0
            End If

            ' wID is left out so Jet assigns it. TextBox5 is the description and TextBox3 and
            ' TextBox4 are point B, so the parameter order here does not follow the textbox
            ' numbers.
            comInsert.CommandText = "Insert Into TR_waypoints (coord1_lat,coord1_long,coord1_desc,coord2_lat,coord2_long) " & _
                "Values (?, ?, ?, ?, ?)"
            comInsert.Parameters.Add(New OleDbParameter("coord1_lat", TextBox1.Text))
            comInsert.Parameters.Add(New OleDbParameter("coord1_long", TextBox2.Text))
            comInsert.Parameters.Add(New OleDbParameter("coord1_desc", TextBox5.Text))
            comInsert.Parameters.Add(New OleDbParameter("coord2_lat", TextBox3.Text))
            comInsert.Parameters.Add(New OleDbParameter("coord2_long", TextBox4.Text))
            comInsert.Connection = connDB

            comInsert.Connection.Open()
            comInsert.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("The waypoint could not be added." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
            Return ex.Message
        Finally
            connDB.Close()
        End Try

    End Function

    Private Sub pbUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbUpdate.Click
        ' A failed update returns its error and leaves tb1 to tb5 as typed.
        If updateRec() IsNot Nothing Then Exit Sub
        loadGrid()
        ' Moving to row 0 raises CurrentCellChanged when the row changes, which refreshes tb1 to
        ' tb6 from the reloaded data.
        DataGrid1.CurrentRowIndex = 0
    End Sub

    Public Function loadGrid()
        ' This routine reloads the datagrid with all the contents currently in the database
        ' Used whenever an update, insert, or delete has occurred so the datagrid shows teh 
        ' modified db table
        Try
            ' Fill here loads no primary key to merge rows on, so without clearing it would add a
            ' second copy of every row to the existing table.
            ds.Clear()
        Catch ex As Exception
        End Try

        myConnection.ConnectionString = connString
        Dim da As New OleDbDataAdapter("Select wID, coord1_lat, coord1_long, coord1_desc, coord2_lat, coord2_long from TR_waypoints", myConnection)

        Try
            da.Fill(ds, "TR_waypoints")
            DataGrid1.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox("Database Error")
        End Try


        ' sets the column names in the figured order 

        Dim ts As New DataGridTableStyle()
        ts.MappingName = "TR_waypoints"

        Dim cs1 As New DataGridTextBoxColumn()
        Dim cs2 As New DataGridTextBoxColumn()
        Dim cs3 As New DataGridTextBoxColumn()
        Dim cs4 As New DataGridTextBoxColumn()
        Dim cs5 As New DataGridTextBoxColumn()
        Dim cs6 As New DataGridTextBoxColumn()

        With cs1
            .MappingName = "coord1_lat"
            .HeaderText = "ptA Latitude"
            .Width = 80
        End With

        With cs2
            .MappingName = "coord1_long"
            .HeaderText = "pbA Longitude"
            .Width = 80
        End With

        With cs3
            .MappingName = "coord1_desc"
            .HeaderText = "Waypoint Description"
            .Width = 200
        End With

        With cs4
            .MappingName = "coord2_lat"
            .HeaderText = "ptB Latitude"
            .Width = 80
        End With

        With cs5
            .MappingName = "coord2_long"
            .HeaderText = "ptB Longitude"
            .Width = 80
        End With

        With cs6
            .MappingName = "wID"
            .HeaderText = "Waypoint ID"
            .Width = 0
        End With

        With ts.GridColumnStyles
            .Add(cs1)
            .Add(cs2)
            .Add(cs3)
            .Add(cs4)
            .Add(cs5)
            .Add(cs6)
        End With


        Try
            ' The grid already holds a style mapped to TR_waypoints from Form1_Load, and adding
            ' another with the same mapping name throws. The Try lets the reload go on to
            ' getContents with the first style kept.
            DataGrid1.TableStyles.Add(ts)
            DataGrid1.Select(0)
        Catch ex As Exception

        End Try

        getContents()
        Return Nothing
    End Function

    Private Sub pbLoadDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLoadDB.Click
        MsgBox("Thank you for reviewing our software." & vbCrLf & vbCrLf & _
        "The full version lets you open files from any location.", MsgBoxStyle.Information, _
        "  Waypoint Software")
    End Sub

    Private Sub pbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDelete.Click
        ' Prompts the user to confirm the delete operation to avoid accidental record deletion

        Dim Msg, Style, Title, Response
        Msg = "Are you sure?" + vbCrLf + "Click OK to delete the waypoint." + vbCrLf + "Otherwise, click Cancel."   ' Define message.
        ' vbDefaultButton2 makes Cancel the default, so pressing Enter does not delete.
        Style = vbOKCancel + vbQuestion + vbDefaultButton2 ' Define buttons.
        Title = "DELETE CURRENT WAYPOINT?"    ' Define title.
        ' Display message.
        Response = MsgBox(Msg, Style, Title)
        ' Closing the box with Esc also returns vbCancel, so only OK reaches delete.
        If Response = vbCancel Then    ' User chose Cancel.
            Exit Sub
        End If
        delete()
        loadGrid()
        DataGrid1.CurrentRowIndex = 0
    End Sub

    Private Sub pbAdd2WP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAdd2WP.Click
        ' Inserts the new waypoint data into the db
        ' A failed insert returns its error and keeps the new waypoint Textboxes.
        If insertRec() IsNot Nothing Then Exit Sub
        loadGrid()
        DataGrid1.CurrentRowIndex = 0

        ' Clear the new waypoint Textboxes
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        TextBox5.Text = Nothing
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Opens the vendor website
        Try

            System.Diagnostics.Process.Start("http://gps.example")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblFileLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFileLocation.Click
        ' Opens the vendor website
        Try

            System.Diagnostics.Process.Start("http://gps.example")

        Catch ex As Exception

        End Try

    End Sub

End Class
