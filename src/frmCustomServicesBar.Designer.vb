<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomServicesBar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomServicesBar))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.grpCSBsettings = New System.Windows.Forms.GroupBox()
        Me.grpPreview = New System.Windows.Forms.GroupBox()
        Me.lblPreviewDepartingTime2 = New System.Windows.Forms.Label()
        Me.lblPreviewDeparting2 = New System.Windows.Forms.Label()
        Me.lblPreviewStype2 = New System.Windows.Forms.Label()
        Me.lblPreviewDestination2 = New System.Windows.Forms.Label()
        Me.lblPreviewScheduled2 = New System.Windows.Forms.Label()
        Me.lblPreviewDepartingTime1 = New System.Windows.Forms.Label()
        Me.lblPreviewDeparting1 = New System.Windows.Forms.Label()
        Me.lblPreviewStype1 = New System.Windows.Forms.Label()
        Me.lblPreviewDestination1 = New System.Windows.Forms.Label()
        Me.lblPreviewScheduled1 = New System.Windows.Forms.Label()
        Me.lblNextTitle = New System.Windows.Forms.Label()
        Me.grpFollowingService = New System.Windows.Forms.GroupBox()
        Me.txtStype2 = New System.Windows.Forms.TextBox()
        Me.lblDeparting2 = New System.Windows.Forms.Label()
        Me.lblStype2 = New System.Windows.Forms.Label()
        Me.lblScheduled2 = New System.Windows.Forms.Label()
        Me.txtDeparting2 = New System.Windows.Forms.TextBox()
        Me.txtScheduled2 = New System.Windows.Forms.TextBox()
        Me.lblDestination2 = New System.Windows.Forms.Label()
        Me.txtDestination2 = New System.Windows.Forms.TextBox()
        Me.grpNextService = New System.Windows.Forms.GroupBox()
        Me.txtStype1 = New System.Windows.Forms.TextBox()
        Me.lblStype1 = New System.Windows.Forms.Label()
        Me.txtDeparting1 = New System.Windows.Forms.TextBox()
        Me.lblDeparting1 = New System.Windows.Forms.Label()
        Me.txtDestination1 = New System.Windows.Forms.TextBox()
        Me.lblDestination1 = New System.Windows.Forms.Label()
        Me.txtScheduled1 = New System.Windows.Forms.TextBox()
        Me.lblScheduled1 = New System.Windows.Forms.Label()
        Me.grpSubmissionCmd = New System.Windows.Forms.GroupBox()
        Me.btnUpdateAll = New System.Windows.Forms.Button()
        Me.btnUpdate2 = New System.Windows.Forms.Button()
        Me.btnUpdate1 = New System.Windows.Forms.Button()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.lblDisabledWT = New System.Windows.Forms.Label()
        Me.grpCSBsettings.SuspendLayout()
        Me.grpPreview.SuspendLayout()
        Me.grpFollowingService.SuspendLayout()
        Me.grpNextService.SuspendLayout()
        Me.grpSubmissionCmd.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Google Sans", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-5, -2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(451, 54)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Custom Services Bar"
        '
        'grpCSBsettings
        '
        Me.grpCSBsettings.Controls.Add(Me.grpPreview)
        Me.grpCSBsettings.Controls.Add(Me.grpFollowingService)
        Me.grpCSBsettings.Controls.Add(Me.grpNextService)
        Me.grpCSBsettings.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCSBsettings.Location = New System.Drawing.Point(4, 55)
        Me.grpCSBsettings.Name = "grpCSBsettings"
        Me.grpCSBsettings.Size = New System.Drawing.Size(667, 456)
        Me.grpCSBsettings.TabIndex = 2
        Me.grpCSBsettings.TabStop = False
        Me.grpCSBsettings.Text = "Following Services Info"
        '
        'grpPreview
        '
        Me.grpPreview.BackColor = System.Drawing.Color.Black
        Me.grpPreview.Controls.Add(Me.lblPreviewDepartingTime2)
        Me.grpPreview.Controls.Add(Me.lblPreviewDeparting2)
        Me.grpPreview.Controls.Add(Me.lblPreviewStype2)
        Me.grpPreview.Controls.Add(Me.lblPreviewDestination2)
        Me.grpPreview.Controls.Add(Me.lblPreviewScheduled2)
        Me.grpPreview.Controls.Add(Me.lblPreviewDepartingTime1)
        Me.grpPreview.Controls.Add(Me.lblPreviewDeparting1)
        Me.grpPreview.Controls.Add(Me.lblPreviewStype1)
        Me.grpPreview.Controls.Add(Me.lblPreviewDestination1)
        Me.grpPreview.Controls.Add(Me.lblPreviewScheduled1)
        Me.grpPreview.Controls.Add(Me.lblNextTitle)
        Me.grpPreview.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPreview.ForeColor = System.Drawing.Color.White
        Me.grpPreview.Location = New System.Drawing.Point(8, 347)
        Me.grpPreview.Name = "grpPreview"
        Me.grpPreview.Size = New System.Drawing.Size(654, 101)
        Me.grpPreview.TabIndex = 2
        Me.grpPreview.TabStop = False
        Me.grpPreview.Text = "Preview"
        '
        'lblPreviewDepartingTime2
        '
        Me.lblPreviewDepartingTime2.Location = New System.Drawing.Point(524, 56)
        Me.lblPreviewDepartingTime2.Name = "lblPreviewDepartingTime2"
        Me.lblPreviewDepartingTime2.Size = New System.Drawing.Size(56, 26)
        Me.lblPreviewDepartingTime2.TabIndex = 10
        Me.lblPreviewDepartingTime2.Text = "-"
        Me.lblPreviewDepartingTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPreviewDeparting2
        '
        Me.lblPreviewDeparting2.AutoSize = True
        Me.lblPreviewDeparting2.Location = New System.Drawing.Point(586, 56)
        Me.lblPreviewDeparting2.Name = "lblPreviewDeparting2"
        Me.lblPreviewDeparting2.Size = New System.Drawing.Size(57, 26)
        Me.lblPreviewDeparting2.TabIndex = 9
        Me.lblPreviewDeparting2.Text = "mins"
        Me.lblPreviewDeparting2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewStype2
        '
        Me.lblPreviewStype2.Location = New System.Drawing.Point(292, 56)
        Me.lblPreviewStype2.Name = "lblPreviewStype2"
        Me.lblPreviewStype2.Size = New System.Drawing.Size(226, 26)
        Me.lblPreviewStype2.TabIndex = 8
        Me.lblPreviewStype2.Text = "..."
        Me.lblPreviewStype2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewDestination2
        '
        Me.lblPreviewDestination2.Location = New System.Drawing.Point(131, 56)
        Me.lblPreviewDestination2.Name = "lblPreviewDestination2"
        Me.lblPreviewDestination2.Size = New System.Drawing.Size(155, 26)
        Me.lblPreviewDestination2.TabIndex = 7
        Me.lblPreviewDestination2.Text = "..."
        Me.lblPreviewDestination2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewScheduled2
        '
        Me.lblPreviewScheduled2.Location = New System.Drawing.Point(58, 56)
        Me.lblPreviewScheduled2.Name = "lblPreviewScheduled2"
        Me.lblPreviewScheduled2.Size = New System.Drawing.Size(67, 26)
        Me.lblPreviewScheduled2.TabIndex = 6
        Me.lblPreviewScheduled2.Text = "--:--"
        Me.lblPreviewScheduled2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewDepartingTime1
        '
        Me.lblPreviewDepartingTime1.Location = New System.Drawing.Point(524, 30)
        Me.lblPreviewDepartingTime1.Name = "lblPreviewDepartingTime1"
        Me.lblPreviewDepartingTime1.Size = New System.Drawing.Size(56, 26)
        Me.lblPreviewDepartingTime1.TabIndex = 5
        Me.lblPreviewDepartingTime1.Text = "-"
        Me.lblPreviewDepartingTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPreviewDeparting1
        '
        Me.lblPreviewDeparting1.AutoSize = True
        Me.lblPreviewDeparting1.Location = New System.Drawing.Point(586, 30)
        Me.lblPreviewDeparting1.Name = "lblPreviewDeparting1"
        Me.lblPreviewDeparting1.Size = New System.Drawing.Size(57, 26)
        Me.lblPreviewDeparting1.TabIndex = 4
        Me.lblPreviewDeparting1.Text = "mins"
        Me.lblPreviewDeparting1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewStype1
        '
        Me.lblPreviewStype1.Location = New System.Drawing.Point(292, 30)
        Me.lblPreviewStype1.Name = "lblPreviewStype1"
        Me.lblPreviewStype1.Size = New System.Drawing.Size(226, 26)
        Me.lblPreviewStype1.TabIndex = 3
        Me.lblPreviewStype1.Text = "..."
        Me.lblPreviewStype1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewDestination1
        '
        Me.lblPreviewDestination1.Location = New System.Drawing.Point(131, 30)
        Me.lblPreviewDestination1.Name = "lblPreviewDestination1"
        Me.lblPreviewDestination1.Size = New System.Drawing.Size(155, 26)
        Me.lblPreviewDestination1.TabIndex = 2
        Me.lblPreviewDestination1.Text = "..."
        Me.lblPreviewDestination1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreviewScheduled1
        '
        Me.lblPreviewScheduled1.Location = New System.Drawing.Point(58, 30)
        Me.lblPreviewScheduled1.Name = "lblPreviewScheduled1"
        Me.lblPreviewScheduled1.Size = New System.Drawing.Size(67, 26)
        Me.lblPreviewScheduled1.TabIndex = 1
        Me.lblPreviewScheduled1.Text = "--:--"
        Me.lblPreviewScheduled1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextTitle
        '
        Me.lblNextTitle.AutoSize = True
        Me.lblNextTitle.Location = New System.Drawing.Point(0, 30)
        Me.lblNextTitle.Name = "lblNextTitle"
        Me.lblNextTitle.Size = New System.Drawing.Size(62, 26)
        Me.lblNextTitle.TabIndex = 0
        Me.lblNextTitle.Text = "Next:"
        Me.lblNextTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpFollowingService
        '
        Me.grpFollowingService.Controls.Add(Me.txtStype2)
        Me.grpFollowingService.Controls.Add(Me.lblDeparting2)
        Me.grpFollowingService.Controls.Add(Me.lblStype2)
        Me.grpFollowingService.Controls.Add(Me.lblScheduled2)
        Me.grpFollowingService.Controls.Add(Me.txtDeparting2)
        Me.grpFollowingService.Controls.Add(Me.txtScheduled2)
        Me.grpFollowingService.Controls.Add(Me.lblDestination2)
        Me.grpFollowingService.Controls.Add(Me.txtDestination2)
        Me.grpFollowingService.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFollowingService.Location = New System.Drawing.Point(6, 190)
        Me.grpFollowingService.Name = "grpFollowingService"
        Me.grpFollowingService.Size = New System.Drawing.Size(654, 151)
        Me.grpFollowingService.TabIndex = 1
        Me.grpFollowingService.TabStop = False
        Me.grpFollowingService.Text = "Following Service"
        '
        'txtStype2
        '
        Me.txtStype2.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStype2.Location = New System.Drawing.Point(225, 110)
        Me.txtStype2.Name = "txtStype2"
        Me.txtStype2.Size = New System.Drawing.Size(424, 33)
        Me.txtStype2.TabIndex = 15
        '
        'lblDeparting2
        '
        Me.lblDeparting2.BackColor = System.Drawing.Color.Beige
        Me.lblDeparting2.Location = New System.Drawing.Point(308, 30)
        Me.lblDeparting2.Name = "lblDeparting2"
        Me.lblDeparting2.Size = New System.Drawing.Size(212, 31)
        Me.lblDeparting2.TabIndex = 12
        Me.lblDeparting2.Text = "Departing in"
        Me.lblDeparting2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStype2
        '
        Me.lblStype2.BackColor = System.Drawing.Color.MistyRose
        Me.lblStype2.Location = New System.Drawing.Point(7, 112)
        Me.lblStype2.Name = "lblStype2"
        Me.lblStype2.Size = New System.Drawing.Size(212, 31)
        Me.lblStype2.TabIndex = 14
        Me.lblStype2.Text = "Service Type"
        Me.lblStype2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScheduled2
        '
        Me.lblScheduled2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblScheduled2.Location = New System.Drawing.Point(7, 30)
        Me.lblScheduled2.Name = "lblScheduled2"
        Me.lblScheduled2.Size = New System.Drawing.Size(212, 31)
        Me.lblScheduled2.TabIndex = 8
        Me.lblScheduled2.Text = "Scheduled"
        Me.lblScheduled2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDeparting2
        '
        Me.txtDeparting2.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeparting2.Location = New System.Drawing.Point(526, 30)
        Me.txtDeparting2.Name = "txtDeparting2"
        Me.txtDeparting2.Size = New System.Drawing.Size(123, 33)
        Me.txtDeparting2.TabIndex = 13
        '
        'txtScheduled2
        '
        Me.txtScheduled2.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScheduled2.Location = New System.Drawing.Point(225, 30)
        Me.txtScheduled2.Name = "txtScheduled2"
        Me.txtScheduled2.Size = New System.Drawing.Size(77, 33)
        Me.txtScheduled2.TabIndex = 9
        '
        'lblDestination2
        '
        Me.lblDestination2.BackColor = System.Drawing.Color.Aquamarine
        Me.lblDestination2.Location = New System.Drawing.Point(7, 70)
        Me.lblDestination2.Name = "lblDestination2"
        Me.lblDestination2.Size = New System.Drawing.Size(212, 31)
        Me.lblDestination2.TabIndex = 10
        Me.lblDestination2.Text = "Destination"
        Me.lblDestination2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDestination2
        '
        Me.txtDestination2.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestination2.Location = New System.Drawing.Point(225, 68)
        Me.txtDestination2.Name = "txtDestination2"
        Me.txtDestination2.Size = New System.Drawing.Size(424, 33)
        Me.txtDestination2.TabIndex = 11
        '
        'grpNextService
        '
        Me.grpNextService.Controls.Add(Me.txtStype1)
        Me.grpNextService.Controls.Add(Me.lblStype1)
        Me.grpNextService.Controls.Add(Me.txtDeparting1)
        Me.grpNextService.Controls.Add(Me.lblDeparting1)
        Me.grpNextService.Controls.Add(Me.txtDestination1)
        Me.grpNextService.Controls.Add(Me.lblDestination1)
        Me.grpNextService.Controls.Add(Me.txtScheduled1)
        Me.grpNextService.Controls.Add(Me.lblScheduled1)
        Me.grpNextService.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNextService.Location = New System.Drawing.Point(7, 34)
        Me.grpNextService.Name = "grpNextService"
        Me.grpNextService.Size = New System.Drawing.Size(654, 150)
        Me.grpNextService.TabIndex = 0
        Me.grpNextService.TabStop = False
        Me.grpNextService.Text = "Next Service"
        '
        'txtStype1
        '
        Me.txtStype1.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStype1.Location = New System.Drawing.Point(224, 110)
        Me.txtStype1.Name = "txtStype1"
        Me.txtStype1.Size = New System.Drawing.Size(424, 33)
        Me.txtStype1.TabIndex = 7
        '
        'lblStype1
        '
        Me.lblStype1.BackColor = System.Drawing.Color.MistyRose
        Me.lblStype1.Location = New System.Drawing.Point(6, 112)
        Me.lblStype1.Name = "lblStype1"
        Me.lblStype1.Size = New System.Drawing.Size(212, 31)
        Me.lblStype1.TabIndex = 6
        Me.lblStype1.Text = "Service Type"
        Me.lblStype1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDeparting1
        '
        Me.txtDeparting1.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeparting1.Location = New System.Drawing.Point(525, 30)
        Me.txtDeparting1.Name = "txtDeparting1"
        Me.txtDeparting1.Size = New System.Drawing.Size(123, 33)
        Me.txtDeparting1.TabIndex = 5
        '
        'lblDeparting1
        '
        Me.lblDeparting1.BackColor = System.Drawing.Color.Beige
        Me.lblDeparting1.Location = New System.Drawing.Point(307, 30)
        Me.lblDeparting1.Name = "lblDeparting1"
        Me.lblDeparting1.Size = New System.Drawing.Size(212, 31)
        Me.lblDeparting1.TabIndex = 4
        Me.lblDeparting1.Text = "Departing in"
        Me.lblDeparting1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDestination1
        '
        Me.txtDestination1.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestination1.Location = New System.Drawing.Point(224, 68)
        Me.txtDestination1.Name = "txtDestination1"
        Me.txtDestination1.Size = New System.Drawing.Size(424, 33)
        Me.txtDestination1.TabIndex = 3
        '
        'lblDestination1
        '
        Me.lblDestination1.BackColor = System.Drawing.Color.Aquamarine
        Me.lblDestination1.Location = New System.Drawing.Point(6, 70)
        Me.lblDestination1.Name = "lblDestination1"
        Me.lblDestination1.Size = New System.Drawing.Size(212, 31)
        Me.lblDestination1.TabIndex = 2
        Me.lblDestination1.Text = "Destination"
        Me.lblDestination1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtScheduled1
        '
        Me.txtScheduled1.Font = New System.Drawing.Font("Bahnschrift", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScheduled1.Location = New System.Drawing.Point(224, 30)
        Me.txtScheduled1.Name = "txtScheduled1"
        Me.txtScheduled1.Size = New System.Drawing.Size(77, 33)
        Me.txtScheduled1.TabIndex = 1
        '
        'lblScheduled1
        '
        Me.lblScheduled1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblScheduled1.Location = New System.Drawing.Point(6, 30)
        Me.lblScheduled1.Name = "lblScheduled1"
        Me.lblScheduled1.Size = New System.Drawing.Size(212, 31)
        Me.lblScheduled1.TabIndex = 0
        Me.lblScheduled1.Text = "Scheduled"
        Me.lblScheduled1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpSubmissionCmd
        '
        Me.grpSubmissionCmd.Controls.Add(Me.btnUpdateAll)
        Me.grpSubmissionCmd.Controls.Add(Me.btnUpdate2)
        Me.grpSubmissionCmd.Controls.Add(Me.btnUpdate1)
        Me.grpSubmissionCmd.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSubmissionCmd.Location = New System.Drawing.Point(678, 55)
        Me.grpSubmissionCmd.Name = "grpSubmissionCmd"
        Me.grpSubmissionCmd.Size = New System.Drawing.Size(110, 456)
        Me.grpSubmissionCmd.TabIndex = 3
        Me.grpSubmissionCmd.TabStop = False
        Me.grpSubmissionCmd.Text = "Submit"
        '
        'btnUpdateAll
        '
        Me.btnUpdateAll.BackColor = System.Drawing.Color.Aquamarine
        Me.btnUpdateAll.Location = New System.Drawing.Point(7, 347)
        Me.btnUpdateAll.Name = "btnUpdateAll"
        Me.btnUpdateAll.Size = New System.Drawing.Size(97, 103)
        Me.btnUpdateAll.TabIndex = 2
        Me.btnUpdateAll.Text = "Update All"
        Me.btnUpdateAll.UseVisualStyleBackColor = False
        '
        'btnUpdate2
        '
        Me.btnUpdate2.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUpdate2.Location = New System.Drawing.Point(7, 202)
        Me.btnUpdate2.Name = "btnUpdate2"
        Me.btnUpdate2.Size = New System.Drawing.Size(97, 139)
        Me.btnUpdate2.TabIndex = 1
        Me.btnUpdate2.Text = "Update -->"
        Me.btnUpdate2.UseVisualStyleBackColor = False
        '
        'btnUpdate1
        '
        Me.btnUpdate1.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUpdate1.Location = New System.Drawing.Point(7, 47)
        Me.btnUpdate1.Name = "btnUpdate1"
        Me.btnUpdate1.Size = New System.Drawing.Size(97, 137)
        Me.btnUpdate1.TabIndex = 0
        Me.btnUpdate1.Text = "Update -->"
        Me.btnUpdate1.UseVisualStyleBackColor = False
        '
        'tmrTick
        '
        Me.tmrTick.Enabled = True
        '
        'lblDisabledWT
        '
        Me.lblDisabledWT.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisabledWT.ForeColor = System.Drawing.Color.Red
        Me.lblDisabledWT.Location = New System.Drawing.Point(443, 6)
        Me.lblDisabledWT.Name = "lblDisabledWT"
        Me.lblDisabledWT.Size = New System.Drawing.Size(245, 54)
        Me.lblDisabledWT.TabIndex = 4
        Me.lblDisabledWT.Text = "Note: Custom Services Bar is not enabled."
        Me.lblDisabledWT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDisabledWT.Visible = False
        '
        'frmCustomServicesBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 513)
        Me.Controls.Add(Me.lblDisabledWT)
        Me.Controls.Add(Me.grpSubmissionCmd)
        Me.Controls.Add(Me.grpCSBsettings)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustomServicesBar"
        Me.Text = "MetroSpec: Custom Service - Custom Services Bar"
        Me.grpCSBsettings.ResumeLayout(False)
        Me.grpPreview.ResumeLayout(False)
        Me.grpPreview.PerformLayout()
        Me.grpFollowingService.ResumeLayout(False)
        Me.grpFollowingService.PerformLayout()
        Me.grpNextService.ResumeLayout(False)
        Me.grpNextService.PerformLayout()
        Me.grpSubmissionCmd.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitle As Label
    Friend WithEvents grpCSBsettings As GroupBox
    Friend WithEvents grpFollowingService As GroupBox
    Friend WithEvents grpNextService As GroupBox
    Friend WithEvents grpPreview As GroupBox
    Friend WithEvents grpSubmissionCmd As GroupBox
    Friend WithEvents txtDeparting1 As TextBox
    Friend WithEvents lblDeparting1 As Label
    Friend WithEvents txtDestination1 As TextBox
    Friend WithEvents lblDestination1 As Label
    Friend WithEvents txtScheduled1 As TextBox
    Friend WithEvents lblScheduled1 As Label
    Friend WithEvents txtStype1 As TextBox
    Friend WithEvents lblStype1 As Label
    Friend WithEvents txtStype2 As TextBox
    Friend WithEvents lblDeparting2 As Label
    Friend WithEvents lblStype2 As Label
    Friend WithEvents lblScheduled2 As Label
    Friend WithEvents txtDeparting2 As TextBox
    Friend WithEvents txtScheduled2 As TextBox
    Friend WithEvents lblDestination2 As Label
    Friend WithEvents txtDestination2 As TextBox
    Friend WithEvents btnUpdate2 As Button
    Friend WithEvents btnUpdate1 As Button
    Friend WithEvents lblPreviewDepartingTime2 As Label
    Friend WithEvents lblPreviewDeparting2 As Label
    Friend WithEvents lblPreviewStype2 As Label
    Friend WithEvents lblPreviewDestination2 As Label
    Friend WithEvents lblPreviewScheduled2 As Label
    Friend WithEvents lblPreviewDepartingTime1 As Label
    Friend WithEvents lblPreviewDeparting1 As Label
    Friend WithEvents lblPreviewStype1 As Label
    Friend WithEvents lblPreviewDestination1 As Label
    Friend WithEvents lblPreviewScheduled1 As Label
    Friend WithEvents lblNextTitle As Label
    Friend WithEvents tmrTick As Timer
    Friend WithEvents btnUpdateAll As Button
    Friend WithEvents lblDisabledWT As Label
End Class
