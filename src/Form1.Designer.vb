Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDeg = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.convertPB = New System.Windows.Forms.Button
        Me.btnClearCalc = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.copyPB = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.btnClearLine = New System.Windows.Forms.Button
        Me.pbAdd2WP = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblFileLocation = New System.Windows.Forms.Label
        Me.pbLoadDB = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.tb1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tb2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tb3 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tb4 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.tb5 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.tb6 = New System.Windows.Forms.TextBox
        Me.pbUpdate = New System.Windows.Forms.Button
        Me.pbDelete = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Panel6.Controls.Add(Me.PictureBox1)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.PictureBox2)
        Me.Panel6.Location = New System.Drawing.Point(10, 5)
        Me.Panel6.Size = New System.Drawing.Size(980, 70)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(0, 5)
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(75, 20)
        Me.Label1.Size = New System.Drawing.Size(500, 30)
        Me.Label1.Text = "Dragline Waypoints and Diglines"
        Me.Label8.Location = New System.Drawing.Point(700, 27)
        Me.Label8.Size = New System.Drawing.Size(210, 18)
        Me.Label8.Text = "Vendor website"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(920, 5)
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtDeg)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.convertPB)
        Me.Panel1.Controls.Add(Me.btnClearCalc)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 80)
        Me.Panel1.Size = New System.Drawing.Size(380, 230)
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(8, 6)
        Me.Label12.Size = New System.Drawing.Size(360, 20)
        Me.Label12.Text = "Coordinate Converter"
        Me.Label14.Location = New System.Drawing.Point(8, 28)
        Me.Label14.Size = New System.Drawing.Size(360, 18)
        Me.Label14.Text = "Enter degrees and minutes, then Convert."
        Me.Label9.Location = New System.Drawing.Point(8, 53)
        Me.Label9.Size = New System.Drawing.Size(95, 20)
        Me.Label9.Text = "Degrees"
        Me.txtDeg.Location = New System.Drawing.Point(105, 50)
        Me.txtDeg.Size = New System.Drawing.Size(70, 20)
        Me.txtDeg.TabIndex = 0
        Me.Label10.Location = New System.Drawing.Point(8, 81)
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.Text = "Whole Minutes"
        Me.TextBox6.Location = New System.Drawing.Point(105, 78)
        Me.TextBox6.Size = New System.Drawing.Size(70, 20)
        Me.TextBox6.TabIndex = 1
        Me.Label11.Location = New System.Drawing.Point(8, 109)
        Me.Label11.Size = New System.Drawing.Size(95, 20)
        Me.Label11.Text = "Decimal Minutes"
        Me.TextBox7.Location = New System.Drawing.Point(105, 106)
        Me.TextBox7.Size = New System.Drawing.Size(70, 20)
        Me.TextBox7.TabIndex = 2
        Me.convertPB.Location = New System.Drawing.Point(8, 140)
        Me.convertPB.Size = New System.Drawing.Size(80, 26)
        Me.convertPB.TabIndex = 3
        Me.convertPB.Text = "Convert"
        Me.btnClearCalc.Location = New System.Drawing.Point(95, 140)
        Me.btnClearCalc.Size = New System.Drawing.Size(80, 26)
        Me.btnClearCalc.TabIndex = 4
        Me.btnClearCalc.Text = "Clear"
        Me.Label13.Location = New System.Drawing.Point(8, 183)
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.Text = "Result"
        Me.TextBox8.Location = New System.Drawing.Point(105, 180)
        Me.TextBox8.Size = New System.Drawing.Size(70, 20)
        Me.TextBox8.TabIndex = 5
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.CheckBox1)
        Me.Panel7.Controls.Add(Me.CheckBox2)
        Me.Panel7.Controls.Add(Me.CheckBox3)
        Me.Panel7.Controls.Add(Me.CheckBox4)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.copyPB)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(190, 50)
        Me.Panel7.Size = New System.Drawing.Size(180, 170)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(6, 4)
        Me.Label7.Size = New System.Drawing.Size(165, 18)
        Me.Label7.Text = "Copy Result To"
        Me.CheckBox1.Location = New System.Drawing.Point(8, 24)
        Me.CheckBox1.Size = New System.Drawing.Size(165, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "ptA Latitude"
        Me.CheckBox2.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox2.Size = New System.Drawing.Size(165, 20)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "ptA Longitude"
        Me.CheckBox3.Location = New System.Drawing.Point(8, 68)
        Me.CheckBox3.Size = New System.Drawing.Size(165, 20)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "ptB Latitude"
        Me.CheckBox4.Location = New System.Drawing.Point(8, 90)
        Me.CheckBox4.Size = New System.Drawing.Size(165, 20)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "ptB Longitude"
        Me.Label16.Location = New System.Drawing.Point(6, 114)
        Me.Label16.Size = New System.Drawing.Size(165, 18)
        Me.Label16.Text = "Tick one, then Copy."
        Me.copyPB.Location = New System.Drawing.Point(8, 134)
        Me.copyPB.Size = New System.Drawing.Size(80, 26)
        Me.copyPB.TabIndex = 4
        Me.copyPB.Text = "Copy"
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.btnClearLine)
        Me.Panel2.Controls.Add(Me.pbAdd2WP)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(400, 80)
        Me.Panel2.Size = New System.Drawing.Size(590, 230)
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(8, 6)
        Me.Label15.Size = New System.Drawing.Size(570, 20)
        Me.Label15.Text = "New Digline"
        Me.Label5.Location = New System.Drawing.Point(8, 28)
        Me.Label5.Size = New System.Drawing.Size(570, 18)
        Me.Label5.Text = "Fill both points and a description, then add it as a waypoint or send it to the dragline."
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(8, 50)
        Me.Panel3.Size = New System.Drawing.Size(280, 82)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(6, 4)
        Me.Label3.Size = New System.Drawing.Size(265, 18)
        Me.Label3.Text = "Point A"
        Me.Label28.Location = New System.Drawing.Point(6, 29)
        Me.Label28.Size = New System.Drawing.Size(80, 20)
        Me.Label28.Text = "Latitude"
        Me.TextBox1.Location = New System.Drawing.Point(90, 26)
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 0
        Me.Label17.Location = New System.Drawing.Point(6, 55)
        Me.Label17.Size = New System.Drawing.Size(80, 20)
        Me.Label17.Text = "Longitude"
        Me.TextBox2.Location = New System.Drawing.Point(90, 52)
        Me.TextBox2.Size = New System.Drawing.Size(120, 20)
        Me.TextBox2.TabIndex = 1
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.TextBox3)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.TextBox4)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(300, 50)
        Me.Panel5.Size = New System.Drawing.Size(280, 82)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(6, 4)
        Me.Label4.Size = New System.Drawing.Size(265, 18)
        Me.Label4.Text = "Point B"
        Me.Label27.Location = New System.Drawing.Point(6, 29)
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.Text = "Latitude"
        Me.TextBox3.Location = New System.Drawing.Point(90, 26)
        Me.TextBox3.Size = New System.Drawing.Size(120, 20)
        Me.TextBox3.TabIndex = 0
        Me.Label29.Location = New System.Drawing.Point(6, 55)
        Me.Label29.Size = New System.Drawing.Size(80, 20)
        Me.Label29.Text = "Longitude"
        Me.TextBox4.Location = New System.Drawing.Point(90, 52)
        Me.TextBox4.Size = New System.Drawing.Size(120, 20)
        Me.TextBox4.TabIndex = 1
        Me.Label2.Location = New System.Drawing.Point(8, 147)
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.Text = "Description"
        Me.TextBox5.Location = New System.Drawing.Point(98, 144)
        Me.TextBox5.Size = New System.Drawing.Size(482, 20)
        Me.TextBox5.TabIndex = 0
        Me.btnClearLine.Location = New System.Drawing.Point(8, 185)
        Me.btnClearLine.Size = New System.Drawing.Size(90, 28)
        Me.btnClearLine.TabIndex = 1
        Me.btnClearLine.Text = "Clear"
        Me.pbAdd2WP.Location = New System.Drawing.Point(108, 185)
        Me.pbAdd2WP.Size = New System.Drawing.Size(130, 28)
        Me.pbAdd2WP.TabIndex = 2
        Me.pbAdd2WP.Text = "Add Waypoint"
        Me.Label6.Location = New System.Drawing.Point(245, 190)
        Me.Label6.Size = New System.Drawing.Size(145, 18)
        Me.Label6.Text = "A:\newLine.txt"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(400, 185)
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Send Digline"
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Controls.Add(Me.DataGrid1)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.lblFileLocation)
        Me.Panel8.Controls.Add(Me.pbLoadDB)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(10, 320)
        Me.Panel8.Size = New System.Drawing.Size(600, 370)
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(8, 6)
        Me.Label19.Size = New System.Drawing.Size(110, 20)
        Me.Label19.Text = "Waypoints"
        Me.Label31.Location = New System.Drawing.Point(120, 8)
        Me.Label31.Size = New System.Drawing.Size(300, 18)
        Me.Label31.Text = "Click a row to pick a waypoint."
        Me.DataGrid1.Location = New System.Drawing.Point(8, 30)
        Me.DataGrid1.Size = New System.Drawing.Size(582, 290)
        Me.DataGrid1.TabIndex = 0
        Me.Label26.Location = New System.Drawing.Point(8, 336)
        Me.Label26.Size = New System.Drawing.Size(65, 18)
        Me.Label26.Text = "Database:"
        Me.lblFileLocation.Location = New System.Drawing.Point(75, 336)
        Me.lblFileLocation.Size = New System.Drawing.Size(300, 18)
        Me.lblFileLocation.Text = "C:\TerraRover\elmeDor.las"
        Me.pbLoadDB.Location = New System.Drawing.Point(490, 330)
        Me.pbLoadDB.Size = New System.Drawing.Size(100, 28)
        Me.pbLoadDB.TabIndex = 1
        Me.pbLoadDB.Text = "Load DB"
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.tb1)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.tb2)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.tb3)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.tb4)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.tb5)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.tb6)
        Me.Panel4.Controls.Add(Me.pbUpdate)
        Me.Panel4.Controls.Add(Me.pbDelete)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(620, 320)
        Me.Panel4.Size = New System.Drawing.Size(370, 370)
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(8, 6)
        Me.Label30.Size = New System.Drawing.Size(350, 20)
        Me.Label30.Text = "Selected Waypoint"
        Me.Label18.Location = New System.Drawing.Point(8, 28)
        Me.Label18.Size = New System.Drawing.Size(350, 18)
        Me.Label18.Text = "Edit the fields, then Update or Delete."
        Me.Label20.Location = New System.Drawing.Point(8, 61)
        Me.Label20.Size = New System.Drawing.Size(110, 20)
        Me.Label20.Text = "ptA Latitude"
        Me.tb1.Location = New System.Drawing.Point(125, 58)
        Me.tb1.Size = New System.Drawing.Size(235, 20)
        Me.tb1.TabIndex = 0
        Me.Label21.Location = New System.Drawing.Point(8, 91)
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.Text = "ptA Longitude"
        Me.tb2.Location = New System.Drawing.Point(125, 88)
        Me.tb2.Size = New System.Drawing.Size(235, 20)
        Me.tb2.TabIndex = 1
        Me.Label22.Location = New System.Drawing.Point(8, 121)
        Me.Label22.Size = New System.Drawing.Size(110, 20)
        Me.Label22.Text = "Description"
        Me.tb3.Location = New System.Drawing.Point(125, 118)
        Me.tb3.Size = New System.Drawing.Size(235, 20)
        Me.tb3.TabIndex = 2
        Me.Label23.Location = New System.Drawing.Point(8, 151)
        Me.Label23.Size = New System.Drawing.Size(110, 20)
        Me.Label23.Text = "ptB Latitude"
        Me.tb4.Location = New System.Drawing.Point(125, 148)
        Me.tb4.Size = New System.Drawing.Size(235, 20)
        Me.tb4.TabIndex = 3
        Me.Label24.Location = New System.Drawing.Point(8, 181)
        Me.Label24.Size = New System.Drawing.Size(110, 20)
        Me.Label24.Text = "ptB Longitude"
        Me.tb5.Location = New System.Drawing.Point(125, 178)
        Me.tb5.Size = New System.Drawing.Size(235, 20)
        Me.tb5.TabIndex = 4
        Me.Label25.Location = New System.Drawing.Point(8, 211)
        Me.Label25.Size = New System.Drawing.Size(110, 20)
        Me.Label25.Text = "Waypoint ID"
        Me.tb6.Location = New System.Drawing.Point(125, 208)
        Me.tb6.Size = New System.Drawing.Size(80, 20)
        Me.tb6.TabIndex = 5
        Me.pbUpdate.Location = New System.Drawing.Point(8, 250)
        Me.pbUpdate.Size = New System.Drawing.Size(100, 28)
        Me.pbUpdate.TabIndex = 6
        Me.pbUpdate.Text = "Update"
        Me.pbDelete.Location = New System.Drawing.Point(120, 250)
        Me.pbDelete.Size = New System.Drawing.Size(100, 28)
        Me.pbDelete.TabIndex = 7
        Me.pbDelete.Text = "Delete"
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel4)
        Me.Text = "LorvaVik"
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtDeg As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents convertPB As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents pbDelete As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents copyPB As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnClearLine As System.Windows.Forms.Button
    Friend WithEvents btnClearCalc As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents lblFileLocation As System.Windows.Forms.Label
    Friend WithEvents tb2 As System.Windows.Forms.TextBox
    Friend WithEvents tb3 As System.Windows.Forms.TextBox
    Friend WithEvents tb4 As System.Windows.Forms.TextBox
    Friend WithEvents tb5 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tb6 As System.Windows.Forms.TextBox
    Friend WithEvents pbUpdate As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents pbLoadDB As System.Windows.Forms.Button
    Friend WithEvents pbAdd2WP As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label

End Class
