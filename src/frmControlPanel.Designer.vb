<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPanel))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.grpPlatform = New System.Windows.Forms.GroupBox()
        Me.btnPlatformWA = New System.Windows.Forms.Button()
        Me.cmbPlatform = New System.Windows.Forms.ComboBox()
        Me.grpStatusMessage = New System.Windows.Forms.GroupBox()
        Me.lblTxtUpdate2 = New System.Windows.Forms.Label()
        Me.lblTxtUpdate1 = New System.Windows.Forms.Label()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.btnSubmit2 = New System.Windows.Forms.Button()
        Me.chkStatus2 = New System.Windows.Forms.CheckBox()
        Me.txtStatus2 = New System.Windows.Forms.TextBox()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.btnSubmit1 = New System.Windows.Forms.Button()
        Me.txtStatus1 = New System.Windows.Forms.TextBox()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.chkStatus1 = New System.Windows.Forms.CheckBox()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.grpNextService = New System.Windows.Forms.GroupBox()
        Me.btnViewStoppingPtn = New System.Windows.Forms.Button()
        Me.lblNextDeparting = New System.Windows.Forms.Label()
        Me.lblNextSch = New System.Windows.Forms.Label()
        Me.lblNextStype = New System.Windows.Forms.Label()
        Me.lblNextDest = New System.Windows.Forms.Label()
        Me.lblCurrentTime = New System.Windows.Forms.Label()
        Me.grpPlatform.SuspendLayout()
        Me.grpStatusMessage.SuspendLayout()
        Me.grpNextService.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Google Sans", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-5, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(334, 60)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Control Panel"
        '
        'grpPlatform
        '
        Me.grpPlatform.Controls.Add(Me.btnPlatformWA)
        Me.grpPlatform.Controls.Add(Me.cmbPlatform)
        Me.grpPlatform.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPlatform.Location = New System.Drawing.Point(12, 69)
        Me.grpPlatform.Name = "grpPlatform"
        Me.grpPlatform.Size = New System.Drawing.Size(776, 78)
        Me.grpPlatform.TabIndex = 2
        Me.grpPlatform.TabStop = False
        Me.grpPlatform.Text = "Platform"
        '
        'btnPlatformWA
        '
        Me.btnPlatformWA.BackColor = System.Drawing.Color.PaleTurquoise
        Me.btnPlatformWA.FlatAppearance.BorderSize = 0
        Me.btnPlatformWA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlatformWA.Font = New System.Drawing.Font("Google Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlatformWA.Location = New System.Drawing.Point(561, 22)
        Me.btnPlatformWA.Name = "btnPlatformWA"
        Me.btnPlatformWA.Size = New System.Drawing.Size(209, 50)
        Me.btnPlatformWA.TabIndex = 1
        Me.btnPlatformWA.Text = "Train Departing Warning Announcement"
        Me.btnPlatformWA.UseVisualStyleBackColor = False
        '
        'cmbPlatform
        '
        Me.cmbPlatform.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlatform.FormattingEnabled = True
        Me.cmbPlatform.Location = New System.Drawing.Point(6, 33)
        Me.cmbPlatform.Name = "cmbPlatform"
        Me.cmbPlatform.Size = New System.Drawing.Size(333, 31)
        Me.cmbPlatform.TabIndex = 0
        Me.cmbPlatform.Text = "Platform 9"
        '
        'grpStatusMessage
        '
        Me.grpStatusMessage.Controls.Add(Me.lblTxtUpdate2)
        Me.grpStatusMessage.Controls.Add(Me.lblTxtUpdate1)
        Me.grpStatusMessage.Controls.Add(Me.btnClear2)
        Me.grpStatusMessage.Controls.Add(Me.btnClear1)
        Me.grpStatusMessage.Controls.Add(Me.btnSubmit2)
        Me.grpStatusMessage.Controls.Add(Me.chkStatus2)
        Me.grpStatusMessage.Controls.Add(Me.txtStatus2)
        Me.grpStatusMessage.Controls.Add(Me.lblStatus2)
        Me.grpStatusMessage.Controls.Add(Me.btnSubmit1)
        Me.grpStatusMessage.Controls.Add(Me.txtStatus1)
        Me.grpStatusMessage.Controls.Add(Me.lblStatus1)
        Me.grpStatusMessage.Controls.Add(Me.chkStatus1)
        Me.grpStatusMessage.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStatusMessage.Location = New System.Drawing.Point(12, 297)
        Me.grpStatusMessage.Name = "grpStatusMessage"
        Me.grpStatusMessage.Size = New System.Drawing.Size(776, 249)
        Me.grpStatusMessage.TabIndex = 3
        Me.grpStatusMessage.TabStop = False
        Me.grpStatusMessage.Text = "Status Message"
        '
        'lblTxtUpdate2
        '
        Me.lblTxtUpdate2.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxtUpdate2.Location = New System.Drawing.Point(428, 163)
        Me.lblTxtUpdate2.Name = "lblTxtUpdate2"
        Me.lblTxtUpdate2.Size = New System.Drawing.Size(151, 37)
        Me.lblTxtUpdate2.TabIndex = 12
        Me.lblTxtUpdate2.Text = "Not updated"
        Me.lblTxtUpdate2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTxtUpdate1
        '
        Me.lblTxtUpdate1.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxtUpdate1.Location = New System.Drawing.Point(434, 57)
        Me.lblTxtUpdate1.Name = "lblTxtUpdate1"
        Me.lblTxtUpdate1.Size = New System.Drawing.Size(145, 37)
        Me.lblTxtUpdate1.TabIndex = 11
        Me.lblTxtUpdate1.Text = "Not updated"
        Me.lblTxtUpdate1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClear2
        '
        Me.btnClear2.BackColor = System.Drawing.Color.LightCoral
        Me.btnClear2.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.Location = New System.Drawing.Point(585, 163)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(31, 74)
        Me.btnClear2.TabIndex = 10
        Me.btnClear2.Text = "X"
        Me.btnClear2.UseVisualStyleBackColor = False
        '
        'btnClear1
        '
        Me.btnClear1.BackColor = System.Drawing.Color.LightCoral
        Me.btnClear1.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.Location = New System.Drawing.Point(585, 57)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(31, 74)
        Me.btnClear1.TabIndex = 9
        Me.btnClear1.Text = "X"
        Me.btnClear1.UseVisualStyleBackColor = False
        '
        'btnSubmit2
        '
        Me.btnSubmit2.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSubmit2.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit2.Location = New System.Drawing.Point(620, 163)
        Me.btnSubmit2.Name = "btnSubmit2"
        Me.btnSubmit2.Size = New System.Drawing.Size(147, 74)
        Me.btnSubmit2.TabIndex = 8
        Me.btnSubmit2.Text = "Submit Message"
        Me.btnSubmit2.UseVisualStyleBackColor = False
        '
        'chkStatus2
        '
        Me.chkStatus2.AutoSize = True
        Me.chkStatus2.BackColor = System.Drawing.Color.NavajoWhite
        Me.chkStatus2.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatus2.Location = New System.Drawing.Point(11, 163)
        Me.chkStatus2.Name = "chkStatus2"
        Me.chkStatus2.Size = New System.Drawing.Size(123, 34)
        Me.chkStatus2.TabIndex = 7
        Me.chkStatus2.Text = "Enabled"
        Me.chkStatus2.UseVisualStyleBackColor = False
        '
        'txtStatus2
        '
        Me.txtStatus2.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus2.Location = New System.Drawing.Point(5, 203)
        Me.txtStatus2.Name = "txtStatus2"
        Me.txtStatus2.Size = New System.Drawing.Size(574, 34)
        Me.txtStatus2.TabIndex = 6
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.Color.PowderBlue
        Me.lblStatus2.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.Location = New System.Drawing.Point(7, 134)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(762, 26)
        Me.lblStatus2.TabIndex = 4
        Me.lblStatus2.Text = "Status 2"
        '
        'btnSubmit1
        '
        Me.btnSubmit1.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSubmit1.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit1.Location = New System.Drawing.Point(622, 57)
        Me.btnSubmit1.Name = "btnSubmit1"
        Me.btnSubmit1.Size = New System.Drawing.Size(147, 74)
        Me.btnSubmit1.TabIndex = 3
        Me.btnSubmit1.Text = "Submit Message"
        Me.btnSubmit1.UseVisualStyleBackColor = False
        '
        'txtStatus1
        '
        Me.txtStatus1.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus1.Location = New System.Drawing.Point(7, 97)
        Me.txtStatus1.Name = "txtStatus1"
        Me.txtStatus1.Size = New System.Drawing.Size(572, 34)
        Me.txtStatus1.TabIndex = 2
        '
        'lblStatus1
        '
        Me.lblStatus1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblStatus1.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus1.Location = New System.Drawing.Point(7, 28)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(762, 26)
        Me.lblStatus1.TabIndex = 1
        Me.lblStatus1.Text = "Status 1"
        '
        'chkStatus1
        '
        Me.chkStatus1.AutoSize = True
        Me.chkStatus1.BackColor = System.Drawing.Color.NavajoWhite
        Me.chkStatus1.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatus1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkStatus1.Location = New System.Drawing.Point(11, 57)
        Me.chkStatus1.Name = "chkStatus1"
        Me.chkStatus1.Size = New System.Drawing.Size(123, 34)
        Me.chkStatus1.TabIndex = 0
        Me.chkStatus1.Text = "Enabled"
        Me.chkStatus1.UseVisualStyleBackColor = False
        '
        'tmrTick
        '
        Me.tmrTick.Enabled = True
        '
        'grpNextService
        '
        Me.grpNextService.Controls.Add(Me.btnViewStoppingPtn)
        Me.grpNextService.Controls.Add(Me.lblNextDeparting)
        Me.grpNextService.Controls.Add(Me.lblNextSch)
        Me.grpNextService.Controls.Add(Me.lblNextStype)
        Me.grpNextService.Controls.Add(Me.lblNextDest)
        Me.grpNextService.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNextService.Location = New System.Drawing.Point(12, 153)
        Me.grpNextService.Name = "grpNextService"
        Me.grpNextService.Size = New System.Drawing.Size(776, 138)
        Me.grpNextService.TabIndex = 4
        Me.grpNextService.TabStop = False
        Me.grpNextService.Text = "Next Service"
        '
        'btnViewStoppingPtn
        '
        Me.btnViewStoppingPtn.BackColor = System.Drawing.Color.PaleGreen
        Me.btnViewStoppingPtn.Font = New System.Drawing.Font("Google Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewStoppingPtn.Location = New System.Drawing.Point(588, 27)
        Me.btnViewStoppingPtn.Name = "btnViewStoppingPtn"
        Me.btnViewStoppingPtn.Size = New System.Drawing.Size(182, 37)
        Me.btnViewStoppingPtn.TabIndex = 13
        Me.btnViewStoppingPtn.Text = "View Stopping Pattern"
        Me.btnViewStoppingPtn.UseVisualStyleBackColor = False
        '
        'lblNextDeparting
        '
        Me.lblNextDeparting.BackColor = System.Drawing.Color.LightGray
        Me.lblNextDeparting.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDeparting.Location = New System.Drawing.Point(527, 30)
        Me.lblNextDeparting.Name = "lblNextDeparting"
        Me.lblNextDeparting.Size = New System.Drawing.Size(55, 34)
        Me.lblNextDeparting.TabIndex = 3
        Me.lblNextDeparting.Text = "..."
        Me.lblNextDeparting.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextSch
        '
        Me.lblNextSch.BackColor = System.Drawing.Color.LightGray
        Me.lblNextSch.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextSch.Location = New System.Drawing.Point(6, 30)
        Me.lblNextSch.Name = "lblNextSch"
        Me.lblNextSch.Size = New System.Drawing.Size(87, 34)
        Me.lblNextSch.TabIndex = 2
        Me.lblNextSch.Text = "--:--"
        Me.lblNextSch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextStype
        '
        Me.lblNextStype.BackColor = System.Drawing.Color.LightGray
        Me.lblNextStype.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextStype.Location = New System.Drawing.Point(295, 30)
        Me.lblNextStype.Name = "lblNextStype"
        Me.lblNextStype.Size = New System.Drawing.Size(226, 34)
        Me.lblNextStype.TabIndex = 1
        Me.lblNextStype.Text = "..."
        Me.lblNextStype.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextDest
        '
        Me.lblNextDest.BackColor = System.Drawing.Color.LightGray
        Me.lblNextDest.Font = New System.Drawing.Font("Google Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextDest.Location = New System.Drawing.Point(99, 30)
        Me.lblNextDest.Name = "lblNextDest"
        Me.lblNextDest.Size = New System.Drawing.Size(190, 34)
        Me.lblNextDest.TabIndex = 0
        Me.lblNextDest.Text = "..."
        '
        'lblCurrentTime
        '
        Me.lblCurrentTime.BackColor = System.Drawing.Color.Black
        Me.lblCurrentTime.Font = New System.Drawing.Font("Google Sans", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTime.ForeColor = System.Drawing.Color.White
        Me.lblCurrentTime.Location = New System.Drawing.Point(626, 9)
        Me.lblCurrentTime.Name = "lblCurrentTime"
        Me.lblCurrentTime.Size = New System.Drawing.Size(200, 57)
        Me.lblCurrentTime.TabIndex = 5
        Me.lblCurrentTime.Text = "12:30:00"
        Me.lblCurrentTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmControlPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 549)
        Me.Controls.Add(Me.lblCurrentTime)
        Me.Controls.Add(Me.grpNextService)
        Me.Controls.Add(Me.grpStatusMessage)
        Me.Controls.Add(Me.grpPlatform)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmControlPanel"
        Me.Text = "MetroSpec: Board Control Panel"
        Me.grpPlatform.ResumeLayout(False)
        Me.grpStatusMessage.ResumeLayout(False)
        Me.grpStatusMessage.PerformLayout()
        Me.grpNextService.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitle As Label
    Friend WithEvents grpPlatform As GroupBox
    Friend WithEvents cmbPlatform As ComboBox
    Friend WithEvents grpStatusMessage As GroupBox
    Friend WithEvents btnSubmit2 As Button
    Friend WithEvents chkStatus2 As CheckBox
    Friend WithEvents txtStatus2 As TextBox
    Friend WithEvents lblStatus2 As Label
    Friend WithEvents btnSubmit1 As Button
    Friend WithEvents txtStatus1 As TextBox
    Friend WithEvents lblStatus1 As Label
    Friend WithEvents chkStatus1 As CheckBox
    Friend WithEvents tmrTick As Timer
    Friend WithEvents btnClear2 As Button
    Friend WithEvents btnClear1 As Button
    Friend WithEvents lblTxtUpdate2 As Label
    Friend WithEvents lblTxtUpdate1 As Label
    Friend WithEvents grpNextService As GroupBox
    Friend WithEvents lblNextDeparting As Label
    Friend WithEvents lblNextSch As Label
    Friend WithEvents lblNextStype As Label
    Friend WithEvents lblNextDest As Label
    Friend WithEvents btnViewStoppingPtn As Button
    Friend WithEvents lblCurrentTime As Label
    Friend WithEvents btnPlatformWA As Button
End Class
