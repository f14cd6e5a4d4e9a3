<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBoard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBoard))
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.lblHeading2 = New System.Windows.Forms.Label()
        Me.lblHeading1 = New System.Windows.Forms.Label()
        Me.lblDeparting = New System.Windows.Forms.Label()
        Me.lblScheduled = New System.Windows.Forms.Label()
        Me.lblDividerTop = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.tmrCurrentTime = New System.Windows.Forms.Timer(Me.components)
        Me.lblDividerBottom = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblPtn1 = New System.Windows.Forms.Label()
        Me.lblPtn2 = New System.Windows.Forms.Label()
        Me.lblPtn3 = New System.Windows.Forms.Label()
        Me.lblPtn4 = New System.Windows.Forms.Label()
        Me.lblPtn5 = New System.Windows.Forms.Label()
        Me.lblPtn6 = New System.Windows.Forms.Label()
        Me.lblPtn7 = New System.Windows.Forms.Label()
        Me.lblPtn8 = New System.Windows.Forms.Label()
        Me.lblPtn9 = New System.Windows.Forms.Label()
        Me.lblPtn18 = New System.Windows.Forms.Label()
        Me.lblPtn17 = New System.Windows.Forms.Label()
        Me.lblPtn16 = New System.Windows.Forms.Label()
        Me.lblPtn15 = New System.Windows.Forms.Label()
        Me.lblPtn14 = New System.Windows.Forms.Label()
        Me.lblPtn13 = New System.Windows.Forms.Label()
        Me.lblPtn12 = New System.Windows.Forms.Label()
        Me.lblPtn11 = New System.Windows.Forms.Label()
        Me.lblPtn10 = New System.Windows.Forms.Label()
        Me.lblPtn27 = New System.Windows.Forms.Label()
        Me.lblPtn26 = New System.Windows.Forms.Label()
        Me.lblPtn25 = New System.Windows.Forms.Label()
        Me.lblPtn24 = New System.Windows.Forms.Label()
        Me.lblPtn23 = New System.Windows.Forms.Label()
        Me.lblPtn22 = New System.Windows.Forms.Label()
        Me.lblPtn21 = New System.Windows.Forms.Label()
        Me.lblPtn20 = New System.Windows.Forms.Label()
        Me.lblPtn19 = New System.Windows.Forms.Label()
        Me.lblServiceType = New System.Windows.Forms.Label()
        Me.lblDepartingTime = New System.Windows.Forms.Label()
        Me.lblNextTitle = New System.Windows.Forms.Label()
        Me.lblNextScheduled = New System.Windows.Forms.Label()
        Me.lblNextDest = New System.Windows.Forms.Label()
        Me.lblNextServiceType = New System.Windows.Forms.Label()
        Me.lblNextDepartingTime = New System.Windows.Forms.Label()
        Me.lblNextDeparting = New System.Windows.Forms.Label()
        Me.tmrMessageInterval = New System.Windows.Forms.Timer(Me.components)
        Me.lblNextDeparting2 = New System.Windows.Forms.Label()
        Me.lblNextDepartingTime2 = New System.Windows.Forms.Label()
        Me.lblNextServiceType2 = New System.Windows.Forms.Label()
        Me.lblNextDest2 = New System.Windows.Forms.Label()
        Me.lblNextScheduled2 = New System.Windows.Forms.Label()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.lblNoTrains = New System.Windows.Forms.Label()
        Me.lblPtn28 = New System.Windows.Forms.Label()
        Me.picIconNoTrains = New System.Windows.Forms.PictureBox()
        CType(Me.picIconNoTrains, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.Color.Black
        Me.lblDestination.Font = New System.Drawing.Font("Segoe UI", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestination.ForeColor = System.Drawing.Color.White
        Me.lblDestination.Location = New System.Drawing.Point(-17, -22)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(1906, 170)
        Me.lblDestination.TabIndex = 0
        Me.lblDestination.Text = "..."
        '
        'lblHeading2
        '
        Me.lblHeading2.BackColor = System.Drawing.Color.Black
        Me.lblHeading2.Font = New System.Drawing.Font("Segoe UI", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading2.ForeColor = System.Drawing.Color.White
        Me.lblHeading2.Location = New System.Drawing.Point(1550, -5)
        Me.lblHeading2.Name = "lblHeading2"
        Me.lblHeading2.Size = New System.Drawing.Size(205, 54)
        Me.lblHeading2.TabIndex = 1
        Me.lblHeading2.Text = "Departing"
        '
        'lblHeading1
        '
        Me.lblHeading1.BackColor = System.Drawing.Color.Black
        Me.lblHeading1.Font = New System.Drawing.Font("Segoe UI", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading1.ForeColor = System.Drawing.Color.White
        Me.lblHeading1.Location = New System.Drawing.Point(1221, -5)
        Me.lblHeading1.Name = "lblHeading1"
        Me.lblHeading1.Size = New System.Drawing.Size(220, 54)
        Me.lblHeading1.TabIndex = 2
        Me.lblHeading1.Text = "Scheduled"
        '
        'lblDeparting
        '
        Me.lblDeparting.BackColor = System.Drawing.Color.Black
        Me.lblDeparting.Font = New System.Drawing.Font("Google Sans", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeparting.ForeColor = System.Drawing.Color.White
        Me.lblDeparting.Location = New System.Drawing.Point(1662, 49)
        Me.lblDeparting.Name = "lblDeparting"
        Me.lblDeparting.Size = New System.Drawing.Size(275, 120)
        Me.lblDeparting.TabIndex = 3
        Me.lblDeparting.Text = "mins"
        '
        'lblScheduled
        '
        Me.lblScheduled.AutoSize = True
        Me.lblScheduled.BackColor = System.Drawing.Color.Black
        Me.lblScheduled.Font = New System.Drawing.Font("Google Sans", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduled.ForeColor = System.Drawing.Color.White
        Me.lblScheduled.Location = New System.Drawing.Point(1210, 49)
        Me.lblScheduled.Name = "lblScheduled"
        Me.lblScheduled.Size = New System.Drawing.Size(231, 120)
        Me.lblScheduled.TabIndex = 4
        Me.lblScheduled.Text = "--:--"
        '
        'lblDividerTop
        '
        Me.lblDividerTop.BackColor = System.Drawing.Color.White
        Me.lblDividerTop.Location = New System.Drawing.Point(-2, 169)
        Me.lblDividerTop.Name = "lblDividerTop"
        Me.lblDividerTop.Size = New System.Drawing.Size(1913, 2)
        Me.lblDividerTop.TabIndex = 5
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.Font = New System.Drawing.Font("Google Sans", 56.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(1517, 859)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(394, 148)
        Me.lblTime.TabIndex = 6
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDividerBottom
        '
        Me.lblDividerBottom.BackColor = System.Drawing.Color.White
        Me.lblDividerBottom.Location = New System.Drawing.Point(-25, 859)
        Me.lblDividerBottom.Name = "lblDividerBottom"
        Me.lblDividerBottom.Size = New System.Drawing.Size(1953, 2)
        Me.lblDividerBottom.TabIndex = 7
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Google Sans", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.White
        Me.lblStatus.Location = New System.Drawing.Point(12, 861)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(1477, 148)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "."
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.Visible = False
        '
        'lblPtn1
        '
        Me.lblPtn1.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn1.ForeColor = System.Drawing.Color.White
        Me.lblPtn1.Location = New System.Drawing.Point(12, 171)
        Me.lblPtn1.Name = "lblPtn1"
        Me.lblPtn1.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn1.TabIndex = 9
        Me.lblPtn1.Text = "..."
        Me.lblPtn1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn2
        '
        Me.lblPtn2.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn2.ForeColor = System.Drawing.Color.White
        Me.lblPtn2.Location = New System.Drawing.Point(12, 248)
        Me.lblPtn2.Name = "lblPtn2"
        Me.lblPtn2.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn2.TabIndex = 10
        Me.lblPtn2.Text = "..."
        Me.lblPtn2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn3
        '
        Me.lblPtn3.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn3.ForeColor = System.Drawing.Color.White
        Me.lblPtn3.Location = New System.Drawing.Point(12, 325)
        Me.lblPtn3.Name = "lblPtn3"
        Me.lblPtn3.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn3.TabIndex = 11
        Me.lblPtn3.Text = "..."
        Me.lblPtn3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn4
        '
        Me.lblPtn4.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn4.ForeColor = System.Drawing.Color.White
        Me.lblPtn4.Location = New System.Drawing.Point(12, 402)
        Me.lblPtn4.Name = "lblPtn4"
        Me.lblPtn4.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn4.TabIndex = 12
        Me.lblPtn4.Text = "..."
        Me.lblPtn4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn5
        '
        Me.lblPtn5.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn5.ForeColor = System.Drawing.Color.White
        Me.lblPtn5.Location = New System.Drawing.Point(12, 479)
        Me.lblPtn5.Name = "lblPtn5"
        Me.lblPtn5.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn5.TabIndex = 13
        Me.lblPtn5.Text = "..."
        Me.lblPtn5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn6
        '
        Me.lblPtn6.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn6.ForeColor = System.Drawing.Color.White
        Me.lblPtn6.Location = New System.Drawing.Point(12, 556)
        Me.lblPtn6.Name = "lblPtn6"
        Me.lblPtn6.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn6.TabIndex = 14
        Me.lblPtn6.Text = "..."
        Me.lblPtn6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn7
        '
        Me.lblPtn7.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn7.ForeColor = System.Drawing.Color.White
        Me.lblPtn7.Location = New System.Drawing.Point(12, 633)
        Me.lblPtn7.Name = "lblPtn7"
        Me.lblPtn7.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn7.TabIndex = 15
        Me.lblPtn7.Text = "..."
        Me.lblPtn7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn8
        '
        Me.lblPtn8.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn8.ForeColor = System.Drawing.Color.White
        Me.lblPtn8.Location = New System.Drawing.Point(12, 710)
        Me.lblPtn8.Name = "lblPtn8"
        Me.lblPtn8.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn8.TabIndex = 16
        Me.lblPtn8.Text = "..."
        Me.lblPtn8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn9
        '
        Me.lblPtn9.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn9.ForeColor = System.Drawing.Color.White
        Me.lblPtn9.Location = New System.Drawing.Point(11, 787)
        Me.lblPtn9.Name = "lblPtn9"
        Me.lblPtn9.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn9.TabIndex = 17
        Me.lblPtn9.Text = "..."
        Me.lblPtn9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn18
        '
        Me.lblPtn18.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn18.ForeColor = System.Drawing.Color.White
        Me.lblPtn18.Location = New System.Drawing.Point(638, 787)
        Me.lblPtn18.Name = "lblPtn18"
        Me.lblPtn18.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn18.TabIndex = 26
        Me.lblPtn18.Text = "..."
        Me.lblPtn18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn17
        '
        Me.lblPtn17.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn17.ForeColor = System.Drawing.Color.White
        Me.lblPtn17.Location = New System.Drawing.Point(638, 710)
        Me.lblPtn17.Name = "lblPtn17"
        Me.lblPtn17.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn17.TabIndex = 25
        Me.lblPtn17.Text = "..."
        Me.lblPtn17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn16
        '
        Me.lblPtn16.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn16.ForeColor = System.Drawing.Color.White
        Me.lblPtn16.Location = New System.Drawing.Point(638, 633)
        Me.lblPtn16.Name = "lblPtn16"
        Me.lblPtn16.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn16.TabIndex = 24
        Me.lblPtn16.Text = "..."
        Me.lblPtn16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn15
        '
        Me.lblPtn15.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn15.ForeColor = System.Drawing.Color.White
        Me.lblPtn15.Location = New System.Drawing.Point(638, 556)
        Me.lblPtn15.Name = "lblPtn15"
        Me.lblPtn15.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn15.TabIndex = 23
        Me.lblPtn15.Text = "..."
        Me.lblPtn15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn14
        '
        Me.lblPtn14.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn14.ForeColor = System.Drawing.Color.White
        Me.lblPtn14.Location = New System.Drawing.Point(638, 479)
        Me.lblPtn14.Name = "lblPtn14"
        Me.lblPtn14.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn14.TabIndex = 22
        Me.lblPtn14.Text = "..."
        Me.lblPtn14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn13
        '
        Me.lblPtn13.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn13.ForeColor = System.Drawing.Color.White
        Me.lblPtn13.Location = New System.Drawing.Point(638, 402)
        Me.lblPtn13.Name = "lblPtn13"
        Me.lblPtn13.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn13.TabIndex = 21
        Me.lblPtn13.Text = "..."
        Me.lblPtn13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn12
        '
        Me.lblPtn12.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn12.ForeColor = System.Drawing.Color.White
        Me.lblPtn12.Location = New System.Drawing.Point(638, 325)
        Me.lblPtn12.Name = "lblPtn12"
        Me.lblPtn12.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn12.TabIndex = 20
        Me.lblPtn12.Text = "..."
        Me.lblPtn12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn11
        '
        Me.lblPtn11.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn11.ForeColor = System.Drawing.Color.White
        Me.lblPtn11.Location = New System.Drawing.Point(638, 248)
        Me.lblPtn11.Name = "lblPtn11"
        Me.lblPtn11.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn11.TabIndex = 19
        Me.lblPtn11.Text = "..."
        Me.lblPtn11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn10
        '
        Me.lblPtn10.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn10.ForeColor = System.Drawing.Color.White
        Me.lblPtn10.Location = New System.Drawing.Point(638, 171)
        Me.lblPtn10.Name = "lblPtn10"
        Me.lblPtn10.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn10.TabIndex = 18
        Me.lblPtn10.Text = "..."
        Me.lblPtn10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn27
        '
        Me.lblPtn27.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn27.ForeColor = System.Drawing.Color.White
        Me.lblPtn27.Location = New System.Drawing.Point(1264, 787)
        Me.lblPtn27.Name = "lblPtn27"
        Me.lblPtn27.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn27.TabIndex = 36
        Me.lblPtn27.Text = "..."
        Me.lblPtn27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn26
        '
        Me.lblPtn26.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn26.ForeColor = System.Drawing.Color.White
        Me.lblPtn26.Location = New System.Drawing.Point(1264, 710)
        Me.lblPtn26.Name = "lblPtn26"
        Me.lblPtn26.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn26.TabIndex = 35
        Me.lblPtn26.Text = "..."
        Me.lblPtn26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn25
        '
        Me.lblPtn25.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn25.ForeColor = System.Drawing.Color.White
        Me.lblPtn25.Location = New System.Drawing.Point(1264, 633)
        Me.lblPtn25.Name = "lblPtn25"
        Me.lblPtn25.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn25.TabIndex = 34
        Me.lblPtn25.Text = "..."
        Me.lblPtn25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn24
        '
        Me.lblPtn24.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn24.ForeColor = System.Drawing.Color.White
        Me.lblPtn24.Location = New System.Drawing.Point(1264, 556)
        Me.lblPtn24.Name = "lblPtn24"
        Me.lblPtn24.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn24.TabIndex = 33
        Me.lblPtn24.Text = "..."
        Me.lblPtn24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn23
        '
        Me.lblPtn23.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn23.ForeColor = System.Drawing.Color.White
        Me.lblPtn23.Location = New System.Drawing.Point(1264, 479)
        Me.lblPtn23.Name = "lblPtn23"
        Me.lblPtn23.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn23.TabIndex = 32
        Me.lblPtn23.Text = "..."
        Me.lblPtn23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn22
        '
        Me.lblPtn22.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn22.ForeColor = System.Drawing.Color.White
        Me.lblPtn22.Location = New System.Drawing.Point(1264, 402)
        Me.lblPtn22.Name = "lblPtn22"
        Me.lblPtn22.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn22.TabIndex = 31
        Me.lblPtn22.Text = "..."
        Me.lblPtn22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn21
        '
        Me.lblPtn21.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn21.ForeColor = System.Drawing.Color.White
        Me.lblPtn21.Location = New System.Drawing.Point(1264, 325)
        Me.lblPtn21.Name = "lblPtn21"
        Me.lblPtn21.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn21.TabIndex = 30
        Me.lblPtn21.Text = "..."
        Me.lblPtn21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn20
        '
        Me.lblPtn20.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn20.ForeColor = System.Drawing.Color.White
        Me.lblPtn20.Location = New System.Drawing.Point(1264, 248)
        Me.lblPtn20.Name = "lblPtn20"
        Me.lblPtn20.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn20.TabIndex = 29
        Me.lblPtn20.Text = "..."
        Me.lblPtn20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPtn19
        '
        Me.lblPtn19.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn19.ForeColor = System.Drawing.Color.White
        Me.lblPtn19.Location = New System.Drawing.Point(1264, 171)
        Me.lblPtn19.Name = "lblPtn19"
        Me.lblPtn19.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn19.TabIndex = 28
        Me.lblPtn19.Text = "..."
        Me.lblPtn19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceType
        '
        Me.lblServiceType.BackColor = System.Drawing.Color.Transparent
        Me.lblServiceType.Font = New System.Drawing.Font("Bahnschrift SemiCondensed", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceType.ForeColor = System.Drawing.Color.Black
        Me.lblServiceType.Location = New System.Drawing.Point(1064, 108)
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Size = New System.Drawing.Size(140, 61)
        Me.lblServiceType.TabIndex = 37
        Me.lblServiceType.Text = "..."
        Me.lblServiceType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDepartingTime
        '
        Me.lblDepartingTime.BackColor = System.Drawing.Color.Black
        Me.lblDepartingTime.Font = New System.Drawing.Font("Google Sans", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepartingTime.ForeColor = System.Drawing.Color.White
        Me.lblDepartingTime.Location = New System.Drawing.Point(1499, 49)
        Me.lblDepartingTime.Name = "lblDepartingTime"
        Me.lblDepartingTime.Size = New System.Drawing.Size(186, 120)
        Me.lblDepartingTime.TabIndex = 38
        Me.lblDepartingTime.Text = "-"
        Me.lblDepartingTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextTitle
        '
        Me.lblNextTitle.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextTitle.ForeColor = System.Drawing.Color.White
        Me.lblNextTitle.Location = New System.Drawing.Point(-2, 861)
        Me.lblNextTitle.Name = "lblNextTitle"
        Me.lblNextTitle.Size = New System.Drawing.Size(165, 60)
        Me.lblNextTitle.TabIndex = 39
        Me.lblNextTitle.Text = "Next:"
        Me.lblNextTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextScheduled
        '
        Me.lblNextScheduled.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextScheduled.ForeColor = System.Drawing.Color.White
        Me.lblNextScheduled.Location = New System.Drawing.Point(143, 861)
        Me.lblNextScheduled.Name = "lblNextScheduled"
        Me.lblNextScheduled.Size = New System.Drawing.Size(157, 64)
        Me.lblNextScheduled.TabIndex = 40
        Me.lblNextScheduled.Text = "--:--"
        Me.lblNextScheduled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextDest
        '
        Me.lblNextDest.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDest.ForeColor = System.Drawing.Color.White
        Me.lblNextDest.Location = New System.Drawing.Point(306, 861)
        Me.lblNextDest.Name = "lblNextDest"
        Me.lblNextDest.Size = New System.Drawing.Size(422, 66)
        Me.lblNextDest.TabIndex = 41
        Me.lblNextDest.Text = "..."
        Me.lblNextDest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextServiceType
        '
        Me.lblNextServiceType.Font = New System.Drawing.Font("Google Sans", 33.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextServiceType.ForeColor = System.Drawing.Color.White
        Me.lblNextServiceType.Location = New System.Drawing.Point(734, 864)
        Me.lblNextServiceType.Name = "lblNextServiceType"
        Me.lblNextServiceType.Size = New System.Drawing.Size(558, 64)
        Me.lblNextServiceType.TabIndex = 42
        Me.lblNextServiceType.Text = "..."
        Me.lblNextServiceType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextDepartingTime
        '
        Me.lblNextDepartingTime.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDepartingTime.ForeColor = System.Drawing.Color.White
        Me.lblNextDepartingTime.Location = New System.Drawing.Point(1298, 861)
        Me.lblNextDepartingTime.Name = "lblNextDepartingTime"
        Me.lblNextDepartingTime.Size = New System.Drawing.Size(91, 64)
        Me.lblNextDepartingTime.TabIndex = 43
        Me.lblNextDepartingTime.Text = "-"
        Me.lblNextDepartingTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextDeparting
        '
        Me.lblNextDeparting.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDeparting.ForeColor = System.Drawing.Color.White
        Me.lblNextDeparting.Location = New System.Drawing.Point(1381, 861)
        Me.lblNextDeparting.Name = "lblNextDeparting"
        Me.lblNextDeparting.Size = New System.Drawing.Size(130, 64)
        Me.lblNextDeparting.TabIndex = 44
        Me.lblNextDeparting.Text = "mins"
        Me.lblNextDeparting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrMessageInterval
        '
        Me.tmrMessageInterval.Interval = 1000
        '
        'lblNextDeparting2
        '
        Me.lblNextDeparting2.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDeparting2.ForeColor = System.Drawing.Color.White
        Me.lblNextDeparting2.Location = New System.Drawing.Point(1381, 928)
        Me.lblNextDeparting2.Name = "lblNextDeparting2"
        Me.lblNextDeparting2.Size = New System.Drawing.Size(130, 64)
        Me.lblNextDeparting2.TabIndex = 51
        Me.lblNextDeparting2.Text = "mins"
        Me.lblNextDeparting2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextDepartingTime2
        '
        Me.lblNextDepartingTime2.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDepartingTime2.ForeColor = System.Drawing.Color.White
        Me.lblNextDepartingTime2.Location = New System.Drawing.Point(1298, 928)
        Me.lblNextDepartingTime2.Name = "lblNextDepartingTime2"
        Me.lblNextDepartingTime2.Size = New System.Drawing.Size(91, 64)
        Me.lblNextDepartingTime2.TabIndex = 50
        Me.lblNextDepartingTime2.Text = "-"
        Me.lblNextDepartingTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextServiceType2
        '
        Me.lblNextServiceType2.Font = New System.Drawing.Font("Google Sans", 33.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextServiceType2.ForeColor = System.Drawing.Color.White
        Me.lblNextServiceType2.Location = New System.Drawing.Point(734, 931)
        Me.lblNextServiceType2.Name = "lblNextServiceType2"
        Me.lblNextServiceType2.Size = New System.Drawing.Size(558, 64)
        Me.lblNextServiceType2.TabIndex = 49
        Me.lblNextServiceType2.Text = "..."
        Me.lblNextServiceType2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextDest2
        '
        Me.lblNextDest2.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDest2.ForeColor = System.Drawing.Color.White
        Me.lblNextDest2.Location = New System.Drawing.Point(306, 925)
        Me.lblNextDest2.Name = "lblNextDest2"
        Me.lblNextDest2.Size = New System.Drawing.Size(422, 66)
        Me.lblNextDest2.TabIndex = 48
        Me.lblNextDest2.Text = "..."
        Me.lblNextDest2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextScheduled2
        '
        Me.lblNextScheduled2.Font = New System.Drawing.Font("Google Sans", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextScheduled2.ForeColor = System.Drawing.Color.White
        Me.lblNextScheduled2.Location = New System.Drawing.Point(143, 928)
        Me.lblNextScheduled2.Name = "lblNextScheduled2"
        Me.lblNextScheduled2.Size = New System.Drawing.Size(157, 64)
        Me.lblNextScheduled2.TabIndex = 47
        Me.lblNextScheduled2.Text = "--:--"
        Me.lblNextScheduled2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrTick
        '
        Me.tmrTick.Enabled = True
        '
        'lblNoTrains
        '
        Me.lblNoTrains.AutoSize = True
        Me.lblNoTrains.Font = New System.Drawing.Font("Google Sans", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoTrains.ForeColor = System.Drawing.Color.White
        Me.lblNoTrains.Location = New System.Drawing.Point(390, 692)
        Me.lblNoTrains.Name = "lblNoTrains"
        Me.lblNoTrains.Size = New System.Drawing.Size(1198, 80)
        Me.lblNoTrains.TabIndex = 46
        Me.lblNoTrains.Text = "No trains departing from this platform"
        Me.lblNoTrains.Visible = False
        '
        'lblPtn28
        '
        Me.lblPtn28.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn28.ForeColor = System.Drawing.Color.White
        Me.lblPtn28.Location = New System.Drawing.Point(1440, 171)
        Me.lblPtn28.Name = "lblPtn28"
        Me.lblPtn28.Size = New System.Drawing.Size(620, 60)
        Me.lblPtn28.TabIndex = 52
        Me.lblPtn28.Text = "..."
        Me.lblPtn28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPtn28.Visible = False
        '
        'picIconNoTrains
        '
        Me.picIconNoTrains.Image = My.Resources.Resources.icon_notrains
        Me.picIconNoTrains.Location = New System.Drawing.Point(771, 237)
        Me.picIconNoTrains.Name = "picIconNoTrains"
        Me.picIconNoTrains.Size = New System.Drawing.Size(424, 410)
        Me.picIconNoTrains.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIconNoTrains.TabIndex = 45
        Me.picIconNoTrains.TabStop = False
        Me.picIconNoTrains.Visible = False
        '
        'frmBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1904, 1001)
        Me.Controls.Add(Me.lblPtn28)
        Me.Controls.Add(Me.lblNextDeparting2)
        Me.Controls.Add(Me.lblNextDepartingTime2)
        Me.Controls.Add(Me.lblNextServiceType2)
        Me.Controls.Add(Me.lblNextDest2)
        Me.Controls.Add(Me.lblNextScheduled2)
        Me.Controls.Add(Me.lblNoTrains)
        Me.Controls.Add(Me.picIconNoTrains)
        Me.Controls.Add(Me.lblNextDeparting)
        Me.Controls.Add(Me.lblNextDepartingTime)
        Me.Controls.Add(Me.lblNextServiceType)
        Me.Controls.Add(Me.lblNextDest)
        Me.Controls.Add(Me.lblNextScheduled)
        Me.Controls.Add(Me.lblNextTitle)
        Me.Controls.Add(Me.lblDepartingTime)
        Me.Controls.Add(Me.lblServiceType)
        Me.Controls.Add(Me.lblPtn27)
        Me.Controls.Add(Me.lblPtn26)
        Me.Controls.Add(Me.lblPtn25)
        Me.Controls.Add(Me.lblPtn24)
        Me.Controls.Add(Me.lblPtn23)
        Me.Controls.Add(Me.lblPtn22)
        Me.Controls.Add(Me.lblPtn21)
        Me.Controls.Add(Me.lblPtn20)
        Me.Controls.Add(Me.lblPtn19)
        Me.Controls.Add(Me.lblPtn18)
        Me.Controls.Add(Me.lblPtn17)
        Me.Controls.Add(Me.lblPtn16)
        Me.Controls.Add(Me.lblPtn15)
        Me.Controls.Add(Me.lblPtn14)
        Me.Controls.Add(Me.lblPtn13)
        Me.Controls.Add(Me.lblPtn12)
        Me.Controls.Add(Me.lblPtn11)
        Me.Controls.Add(Me.lblPtn10)
        Me.Controls.Add(Me.lblPtn9)
        Me.Controls.Add(Me.lblPtn8)
        Me.Controls.Add(Me.lblPtn7)
        Me.Controls.Add(Me.lblPtn6)
        Me.Controls.Add(Me.lblPtn5)
        Me.Controls.Add(Me.lblPtn4)
        Me.Controls.Add(Me.lblPtn3)
        Me.Controls.Add(Me.lblPtn2)
        Me.Controls.Add(Me.lblPtn1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblDividerBottom)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblDividerTop)
        Me.Controls.Add(Me.lblScheduled)
        Me.Controls.Add(Me.lblDeparting)
        Me.Controls.Add(Me.lblHeading1)
        Me.Controls.Add(Me.lblHeading2)
        Me.Controls.Add(Me.lblDestination)
        Me.Font = New System.Drawing.Font("Bahnschrift SemiLight", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBoard"
        Me.Text = "MetroSpec: Departure Board"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picIconNoTrains, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDestination As System.Windows.Forms.Label
    Friend WithEvents lblHeading2 As System.Windows.Forms.Label
    Friend WithEvents lblHeading1 As System.Windows.Forms.Label
    Friend WithEvents lblDeparting As System.Windows.Forms.Label
    Friend WithEvents lblScheduled As System.Windows.Forms.Label
    Friend WithEvents lblDividerTop As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tmrCurrentTime As System.Windows.Forms.Timer
    Friend WithEvents lblDividerBottom As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblPtn1 As System.Windows.Forms.Label
    Friend WithEvents lblPtn2 As System.Windows.Forms.Label
    Friend WithEvents lblPtn3 As System.Windows.Forms.Label
    Friend WithEvents lblPtn4 As System.Windows.Forms.Label
    Friend WithEvents lblPtn5 As System.Windows.Forms.Label
    Friend WithEvents lblPtn6 As System.Windows.Forms.Label
    Friend WithEvents lblPtn7 As System.Windows.Forms.Label
    Friend WithEvents lblPtn8 As System.Windows.Forms.Label
    Friend WithEvents lblPtn9 As System.Windows.Forms.Label
    Friend WithEvents lblPtn18 As System.Windows.Forms.Label
    Friend WithEvents lblPtn17 As System.Windows.Forms.Label
    Friend WithEvents lblPtn16 As System.Windows.Forms.Label
    Friend WithEvents lblPtn15 As System.Windows.Forms.Label
    Friend WithEvents lblPtn14 As System.Windows.Forms.Label
    Friend WithEvents lblPtn13 As System.Windows.Forms.Label
    Friend WithEvents lblPtn12 As System.Windows.Forms.Label
    Friend WithEvents lblPtn11 As System.Windows.Forms.Label
    Friend WithEvents lblPtn10 As System.Windows.Forms.Label
    Friend WithEvents lblPtn27 As System.Windows.Forms.Label
    Friend WithEvents lblPtn26 As System.Windows.Forms.Label
    Friend WithEvents lblPtn25 As System.Windows.Forms.Label
    Friend WithEvents lblPtn24 As System.Windows.Forms.Label
    Friend WithEvents lblPtn23 As System.Windows.Forms.Label
    Friend WithEvents lblPtn22 As System.Windows.Forms.Label
    Friend WithEvents lblPtn21 As System.Windows.Forms.Label
    Friend WithEvents lblPtn20 As System.Windows.Forms.Label
    Friend WithEvents lblPtn19 As System.Windows.Forms.Label
    Friend WithEvents lblServiceType As System.Windows.Forms.Label
    Friend WithEvents lblDepartingTime As System.Windows.Forms.Label
    Friend WithEvents lblNextTitle As System.Windows.Forms.Label
    Friend WithEvents lblNextScheduled As System.Windows.Forms.Label
    Friend WithEvents lblNextDest As System.Windows.Forms.Label
    Friend WithEvents lblNextServiceType As System.Windows.Forms.Label
    Friend WithEvents lblNextDepartingTime As System.Windows.Forms.Label
    Friend WithEvents lblNextDeparting As System.Windows.Forms.Label
    Friend WithEvents tmrMessageInterval As System.Windows.Forms.Timer
    Friend WithEvents picIconNoTrains As System.Windows.Forms.PictureBox
    Friend WithEvents lblNextDeparting2 As System.Windows.Forms.Label
    Friend WithEvents lblNextDepartingTime2 As System.Windows.Forms.Label
    Friend WithEvents lblNextServiceType2 As System.Windows.Forms.Label
    Friend WithEvents lblNextDest2 As System.Windows.Forms.Label
    Friend WithEvents lblNextScheduled2 As System.Windows.Forms.Label
    Friend WithEvents tmrTick As System.Windows.Forms.Timer
    Friend WithEvents lblNoTrains As System.Windows.Forms.Label
    Friend WithEvents lblPtn28 As System.Windows.Forms.Label
End Class
