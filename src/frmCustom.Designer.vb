<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCustom
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustom))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.grpCustomNextService = New System.Windows.Forms.GroupBox()
        Me.btnSetCSB = New System.Windows.Forms.Button()
        Me.chkCustomSB = New System.Windows.Forms.CheckBox()
        Me.btnCustomSPshow = New System.Windows.Forms.Button()
        Me.txtCustomDestination = New System.Windows.Forms.TextBox()
        Me.lblCustomServicePropHelp = New System.Windows.Forms.Label()
        Me.chkCustomService = New System.Windows.Forms.CheckBox()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.lblSubHeading5 = New System.Windows.Forms.Label()
        Me.dtpScheduledTime = New System.Windows.Forms.DateTimePicker()
        Me.numDepartingTime = New System.Windows.Forms.NumericUpDown()
        Me.lblSubHeading4 = New System.Windows.Forms.Label()
        Me.lblSubHeading3 = New System.Windows.Forms.Label()
        Me.cmbServiceType = New System.Windows.Forms.ComboBox()
        Me.lblSubHeading2 = New System.Windows.Forms.Label()
        Me.lblSubHeading1 = New System.Windows.Forms.Label()
        Me.cmbDestination = New System.Windows.Forms.ComboBox()
        Me.tmrTickCount = New System.Windows.Forms.Timer(Me.components)
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnOverrideEnable = New System.Windows.Forms.Button()
        Me.btnOverrideDisable = New System.Windows.Forms.Button()
        Me.lblHeading2 = New System.Windows.Forms.Label()
        Me.lblOverrideStatus = New System.Windows.Forms.Label()
        Me.grpCustomNextService.SuspendLayout()
        CType(Me.numDepartingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Google Sans", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-6, -3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(390, 60)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Custom Service"
        '
        'grpCustomNextService
        '
        Me.grpCustomNextService.Controls.Add(Me.btnSetCSB)
        Me.grpCustomNextService.Controls.Add(Me.chkCustomSB)
        Me.grpCustomNextService.Controls.Add(Me.btnCustomSPshow)
        Me.grpCustomNextService.Controls.Add(Me.txtCustomDestination)
        Me.grpCustomNextService.Controls.Add(Me.lblCustomServicePropHelp)
        Me.grpCustomNextService.Controls.Add(Me.chkCustomService)
        Me.grpCustomNextService.Controls.Add(Me.txtStatus)
        Me.grpCustomNextService.Controls.Add(Me.lblSubHeading5)
        Me.grpCustomNextService.Controls.Add(Me.dtpScheduledTime)
        Me.grpCustomNextService.Controls.Add(Me.numDepartingTime)
        Me.grpCustomNextService.Controls.Add(Me.lblSubHeading4)
        Me.grpCustomNextService.Controls.Add(Me.lblSubHeading3)
        Me.grpCustomNextService.Controls.Add(Me.cmbServiceType)
        Me.grpCustomNextService.Controls.Add(Me.lblSubHeading2)
        Me.grpCustomNextService.Controls.Add(Me.lblSubHeading1)
        Me.grpCustomNextService.Controls.Add(Me.cmbDestination)
        Me.grpCustomNextService.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCustomNextService.Location = New System.Drawing.Point(7, 110)
        Me.grpCustomNextService.Name = "grpCustomNextService"
        Me.grpCustomNextService.Size = New System.Drawing.Size(644, 391)
        Me.grpCustomNextService.TabIndex = 2
        Me.grpCustomNextService.TabStop = False
        Me.grpCustomNextService.Text = "Info"
        '
        'btnSetCSB
        '
        Me.btnSetCSB.BackColor = System.Drawing.Color.PaleTurquoise
        Me.btnSetCSB.Location = New System.Drawing.Point(11, 346)
        Me.btnSetCSB.Name = "btnSetCSB"
        Me.btnSetCSB.Size = New System.Drawing.Size(627, 39)
        Me.btnSetCSB.TabIndex = 18
        Me.btnSetCSB.Text = "Set"
        Me.btnSetCSB.UseVisualStyleBackColor = False
        Me.btnSetCSB.Visible = False
        '
        'chkCustomSB
        '
        Me.chkCustomSB.AutoSize = True
        Me.chkCustomSB.BackColor = System.Drawing.Color.PeachPuff
        Me.chkCustomSB.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCustomSB.Location = New System.Drawing.Point(366, 310)
        Me.chkCustomSB.Name = "chkCustomSB"
        Me.chkCustomSB.Size = New System.Drawing.Size(272, 34)
        Me.chkCustomSB.TabIndex = 17
        Me.chkCustomSB.Text = "Custom Services Bar"
        Me.chkCustomSB.UseVisualStyleBackColor = False
        '
        'btnCustomSPshow
        '
        Me.btnCustomSPshow.BackColor = System.Drawing.Color.Turquoise
        Me.btnCustomSPshow.FlatAppearance.BorderSize = 0
        Me.btnCustomSPshow.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomSPshow.Location = New System.Drawing.Point(353, 161)
        Me.btnCustomSPshow.Name = "btnCustomSPshow"
        Me.btnCustomSPshow.Size = New System.Drawing.Size(285, 34)
        Me.btnCustomSPshow.TabIndex = 16
        Me.btnCustomSPshow.Text = "Set"
        Me.btnCustomSPshow.UseVisualStyleBackColor = False
        Me.btnCustomSPshow.Visible = False
        '
        'txtCustomDestination
        '
        Me.txtCustomDestination.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomDestination.Location = New System.Drawing.Point(7, 113)
        Me.txtCustomDestination.Name = "txtCustomDestination"
        Me.txtCustomDestination.Size = New System.Drawing.Size(631, 37)
        Me.txtCustomDestination.TabIndex = 15
        Me.txtCustomDestination.Visible = False
        '
        'lblCustomServicePropHelp
        '
        Me.lblCustomServicePropHelp.AutoEllipsis = True
        Me.lblCustomServicePropHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomServicePropHelp.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomServicePropHelp.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblCustomServicePropHelp.Location = New System.Drawing.Point(388, 16)
        Me.lblCustomServicePropHelp.Name = "lblCustomServicePropHelp"
        Me.lblCustomServicePropHelp.Size = New System.Drawing.Size(250, 51)
        Me.lblCustomServicePropHelp.TabIndex = 14
        Me.lblCustomServicePropHelp.Text = "Enter a custom destination name and stopping pattern."
        Me.lblCustomServicePropHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCustomServicePropHelp.Visible = False
        '
        'chkCustomService
        '
        Me.chkCustomService.AutoSize = True
        Me.chkCustomService.Location = New System.Drawing.Point(6, 26)
        Me.chkCustomService.Name = "chkCustomService"
        Me.chkCustomService.Size = New System.Drawing.Size(342, 34)
        Me.chkCustomService.TabIndex = 13
        Me.chkCustomService.Text = "Custom Service Properties"
        Me.chkCustomService.UseVisualStyleBackColor = True
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(11, 347)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(627, 37)
        Me.txtStatus.TabIndex = 12
        Me.txtStatus.Text = "MetroSpec"
        '
        'lblSubHeading5
        '
        Me.lblSubHeading5.BackColor = System.Drawing.Color.Cornsilk
        Me.lblSubHeading5.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading5.Location = New System.Drawing.Point(6, 310)
        Me.lblSubHeading5.Name = "lblSubHeading5"
        Me.lblSubHeading5.Size = New System.Drawing.Size(354, 33)
        Me.lblSubHeading5.TabIndex = 11
        Me.lblSubHeading5.Text = "Status"
        Me.lblSubHeading5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpScheduledTime
        '
        Me.dtpScheduledTime.CustomFormat = "  hh:mm tt"
        Me.dtpScheduledTime.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpScheduledTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpScheduledTime.Location = New System.Drawing.Point(11, 252)
        Me.dtpScheduledTime.Name = "dtpScheduledTime"
        Me.dtpScheduledTime.ShowUpDown = True
        Me.dtpScheduledTime.Size = New System.Drawing.Size(306, 37)
        Me.dtpScheduledTime.TabIndex = 3
        '
        'numDepartingTime
        '
        Me.numDepartingTime.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numDepartingTime.Location = New System.Drawing.Point(332, 252)
        Me.numDepartingTime.Name = "numDepartingTime"
        Me.numDepartingTime.Size = New System.Drawing.Size(306, 37)
        Me.numDepartingTime.TabIndex = 10
        '
        'lblSubHeading4
        '
        Me.lblSubHeading4.BackColor = System.Drawing.Color.Bisque
        Me.lblSubHeading4.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading4.Location = New System.Drawing.Point(327, 216)
        Me.lblSubHeading4.Name = "lblSubHeading4"
        Me.lblSubHeading4.Size = New System.Drawing.Size(311, 33)
        Me.lblSubHeading4.TabIndex = 8
        Me.lblSubHeading4.Text = "Departing in"
        Me.lblSubHeading4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubHeading3
        '
        Me.lblSubHeading3.BackColor = System.Drawing.Color.Cornsilk
        Me.lblSubHeading3.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading3.Location = New System.Drawing.Point(6, 216)
        Me.lblSubHeading3.Name = "lblSubHeading3"
        Me.lblSubHeading3.Size = New System.Drawing.Size(311, 33)
        Me.lblSubHeading3.TabIndex = 7
        Me.lblSubHeading3.Text = "Scheduled Time"
        Me.lblSubHeading3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbServiceType
        '
        Me.cmbServiceType.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbServiceType.FormattingEnabled = True
        Me.cmbServiceType.Location = New System.Drawing.Point(353, 161)
        Me.cmbServiceType.Name = "cmbServiceType"
        Me.cmbServiceType.Size = New System.Drawing.Size(285, 34)
        Me.cmbServiceType.TabIndex = 6
        Me.cmbServiceType.Text = "Stopping All Stations"
        '
        'lblSubHeading2
        '
        Me.lblSubHeading2.BackColor = System.Drawing.Color.PaleGreen
        Me.lblSubHeading2.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading2.Location = New System.Drawing.Point(6, 160)
        Me.lblSubHeading2.Name = "lblSubHeading2"
        Me.lblSubHeading2.Size = New System.Drawing.Size(341, 33)
        Me.lblSubHeading2.TabIndex = 5
        Me.lblSubHeading2.Text = "Stopping Pattern"
        Me.lblSubHeading2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubHeading1
        '
        Me.lblSubHeading1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSubHeading1.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading1.Location = New System.Drawing.Point(6, 70)
        Me.lblSubHeading1.Name = "lblSubHeading1"
        Me.lblSubHeading1.Size = New System.Drawing.Size(632, 40)
        Me.lblSubHeading1.TabIndex = 4
        Me.lblSubHeading1.Text = "Destination"
        Me.lblSubHeading1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDestination
        '
        Me.cmbDestination.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDestination.FormattingEnabled = True
        Me.cmbDestination.Location = New System.Drawing.Point(6, 113)
        Me.cmbDestination.Name = "cmbDestination"
        Me.cmbDestination.Size = New System.Drawing.Size(632, 34)
        Me.cmbDestination.TabIndex = 3
        Me.cmbDestination.Text = "Belgrave"
        '
        'tmrTickCount
        '
        Me.tmrTickCount.Enabled = True
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSubmit.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(657, 126)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(125, 375)
        Me.btnSubmit.TabIndex = 3
        Me.btnSubmit.Text = "--> SUBMIT TO BOARD -->"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Black
        Me.lblTime.Font = New System.Drawing.Font("Google Sans", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(-5, 58)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(176, 53)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "--:--:--"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOverrideEnable
        '
        Me.btnOverrideEnable.BackColor = System.Drawing.Color.Azure
        Me.btnOverrideEnable.Font = New System.Drawing.Font("Google Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOverrideEnable.Location = New System.Drawing.Point(511, 4)
        Me.btnOverrideEnable.Name = "btnOverrideEnable"
        Me.btnOverrideEnable.Size = New System.Drawing.Size(134, 53)
        Me.btnOverrideEnable.TabIndex = 5
        Me.btnOverrideEnable.Text = "Enable Override"
        Me.btnOverrideEnable.UseVisualStyleBackColor = False
        '
        'btnOverrideDisable
        '
        Me.btnOverrideDisable.BackColor = System.Drawing.Color.MistyRose
        Me.btnOverrideDisable.Font = New System.Drawing.Font("Google Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOverrideDisable.Location = New System.Drawing.Point(651, 4)
        Me.btnOverrideDisable.Name = "btnOverrideDisable"
        Me.btnOverrideDisable.Size = New System.Drawing.Size(134, 53)
        Me.btnOverrideDisable.TabIndex = 6
        Me.btnOverrideDisable.Text = "Disable Override"
        Me.btnOverrideDisable.UseVisualStyleBackColor = False
        '
        'lblHeading2
        '
        Me.lblHeading2.AutoSize = True
        Me.lblHeading2.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading2.Location = New System.Drawing.Point(524, 71)
        Me.lblHeading2.Name = "lblHeading2"
        Me.lblHeading2.Size = New System.Drawing.Size(105, 34)
        Me.lblHeading2.TabIndex = 7
        Me.lblHeading2.Text = "Status:"
        '
        'lblOverrideStatus
        '
        Me.lblOverrideStatus.AutoSize = True
        Me.lblOverrideStatus.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverrideStatus.Location = New System.Drawing.Point(635, 71)
        Me.lblOverrideStatus.Name = "lblOverrideStatus"
        Me.lblOverrideStatus.Size = New System.Drawing.Size(33, 34)
        Me.lblOverrideStatus.TabIndex = 8
        Me.lblOverrideStatus.Text = "..."
        '
        'frmCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 515)
        Me.Controls.Add(Me.lblOverrideStatus)
        Me.Controls.Add(Me.lblHeading2)
        Me.Controls.Add(Me.btnOverrideDisable)
        Me.Controls.Add(Me.btnOverrideEnable)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.grpCustomNextService)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCustom"
        Me.Text = "MetroSpec: Custom Service"
        Me.grpCustomNextService.ResumeLayout(False)
        Me.grpCustomNextService.PerformLayout()
        CType(Me.numDepartingTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As Label
    Friend WithEvents grpCustomNextService As GroupBox
    Friend WithEvents cmbServiceType As ComboBox
    Friend WithEvents lblSubHeading2 As Label
    Friend WithEvents lblSubHeading1 As Label
    Friend WithEvents cmbDestination As ComboBox
    Friend WithEvents lblSubHeading4 As Label
    Friend WithEvents lblSubHeading3 As Label
    Friend WithEvents dtpScheduledTime As DateTimePicker
    Friend WithEvents numDepartingTime As NumericUpDown
    Friend WithEvents txtStatus As TextBox
    Friend WithEvents lblSubHeading5 As Label
    Friend WithEvents tmrTickCount As Timer
    Friend WithEvents btnSubmit As Button
    Friend WithEvents lblTime As Label
    Friend WithEvents btnOverrideEnable As Button
    Friend WithEvents btnOverrideDisable As Button
    Friend WithEvents lblHeading2 As Label
    Friend WithEvents lblOverrideStatus As Label
    Friend WithEvents lblCustomServicePropHelp As Label
    Friend WithEvents chkCustomService As CheckBox
    Friend WithEvents txtCustomDestination As TextBox
    Friend WithEvents btnCustomSPshow As Button
    Friend WithEvents btnSetCSB As Button
    Friend WithEvents chkCustomSB As CheckBox
End Class
